Imports Xunit

' The settings saved at the exit are read at the next start (the program's own
' config file declares them, as SimplyFact.exe runs with it).
Partial Public Class StartTests

    <Fact>
    Public Sub DemoDataQuestionIsNotAskedAgainAtTheNextStart()
        WriteInstallValues(firstRun:=True)
        RunSimplyFact()
        ' started again: the first start is noted in the settings saved at its exit
        WriteInstallValues(firstRun:=True)
        Dim seen As Dictionary(Of String, String) = RunSimplyFact()

        Assert.Equal("Main", seen("form"))
        Assert.DoesNotContain("first time you launch SimplyFact", seen("messages"))
    End Sub

End Class
