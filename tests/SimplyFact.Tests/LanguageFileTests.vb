Imports System.Windows.Forms
Imports SimplyFactClasses
Imports Xunit

''' <summary>
''' The "registry" collection runs this class one test at a time with the other classes in it, since
''' InstallDir.Create rewrites the shared InstallPath value, and KeepsInstallValues puts that value
''' back afterwards.
''' </summary>
<Collection("registry"), KeepsInstallValues>
Public Class LanguageFileTests

    <Fact>
    Public Sub TranslatesEntriesAndCaptionsFromTheLanguageFile()
        Dim dir As String = InstallDir.Create()
        ' The file holds a comment line, an empty line and "<Invoice>" twice; the asserts expect
        ' "Factuur", so the first of a duplicate entry is the one that counts.
        InstallDir.WriteLanguageFile(dir, "Dutch", "Dutch.txt",
            "# captions", "", "<Invoice>;Factuur", "<File>;Bestand", "<Invoice>;Rekening", "<Save>;Opslaan")

        Dim lang As New pLanguageFile("", "Dutch")
        Assert.Equal("Factuur", lang.translateEntry("<Invoice>"))
        ' A tag with no entry in the file comes back unchanged.
        Assert.Equal("<Unknown>", lang.translateEntry("<Unknown>"))

        Using frm As New Form()
            frm.Tag = "<Invoice>"
            Dim strip As New MenuStrip()
            Dim fileItem As New ToolStripMenuItem() With {.Tag = "<File>"}
            Dim saveItem As New ToolStripMenuItem() With {.Tag = "<Save>"}
            fileItem.DropDownItems.Add(saveItem)
            strip.Items.Add(fileItem)
            frm.Controls.Add(strip)
            frm.MainMenuStrip = strip
            ' A control tagged "<ignore>" must keep its own text after LoadCaptions.
            Dim skipped As New Button() With {.Tag = "<ignore>", .Text = "keep"}
            frm.Controls.Add(skipped)

            lang.LoadCaptions(frm)

            Assert.Equal("Factuur", frm.Text)
            Assert.Equal("Bestand", fileItem.Text)
            Assert.Equal("Opslaan", saveItem.Text)
            Assert.Equal("keep", skipped.Text)
        End Using
    End Sub

End Class
