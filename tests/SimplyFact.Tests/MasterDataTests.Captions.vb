Imports System.Windows.Forms
Imports Xunit

Partial Public Class MasterDataTests

    <Fact> Public Sub ListsAndFormsShowTheirCaptionsNotTheirTags()
        RunJob(NameOf(CaptionsJob))
    End Sub

    Private Shared Sub CaptionsJob()
        ' Customers > Current and Products > Current: each column header its text, no "<tag>"
        For Each list As Form In {FromMenu("current_CustomersToolStripMenuItem1", "f_CurrentCustomers"), FromMenu("current_ProductsToolStripMenuItem", "f_AllProducts")}
            Dim grid As DataGridView = CType(Ctl(list, "DataGridView1"), DataGridView)
            Assert.All(grid.Columns.Cast(Of DataGridViewColumn), Sub(column) Assert.DoesNotContain("<", column.HeaderText))
        Next
        ' Products > Stock > on a date, Admin > DataView, Reports > Invoices > Outgoing: titles, not class names
        Assert.Equal("View in stock on date", FromMenu("StockOnDateToolStripMenuItem", "f_StockHistory").Text)
        Assert.Equal("DataView In-Out Products", FromMenu("DataViewInOutProductsToolStripMenuItem", "f_DataView").Text)
        Assert.Equal("Outgoing invoices", FromMenu("OutgoingToolStripMenuItem", "ReportForm").Text)
    End Sub

End Class
