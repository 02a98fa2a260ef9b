''' <summary>
''' Checks the report window, whose viewer holds a grid of specifications: it lists each stored row,
''' stays empty with no message when there are none, and reports an error when the table is missing.
''' Grid opens the report from the menu and takes the single grid from the viewer's controls.
''' </summary>
Public Class ReportTests
    Inherits FormTest

    Private Shared Function Grid(ByVal main As frmMisaVia) As DataGridView
        main.ReportsToolStripMenuItem.PerformClick()
        Return main.MdiChildren.OfType(Of frmReport)().Single().CrystalReportViewer1.Controls.OfType(Of DataGridView)().Single()
    End Function

    <Fact>
    Public Sub ShowsEverySpecification()
        Execute("INSERT INTO tb_Specification (f_SpecificationID, f_SN, f_Date) VALUES ('A1520261', 'AB123', '2026-12-01'), ('B1520262', 'BC456', '2026-12-02')")

        Dim rows As DataGridViewRow() = Grid(LogIn()).Rows.Cast(Of DataGridViewRow)().ToArray()

        Assert.Equal({"A1520261 AB123", "B1520262 BC456"}, rows.Select(Function(row) row.Cells("f_SpecificationID").Value & " " & row.Cells("f_SN").Value))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub AFailedReadSaysSo()
        ' Dropping the table makes the read fail, so the grid stays empty and exactly one message
        ' starting with "Error: " appears.
        Execute("DROP TABLE tb_Specification")

        Assert.Equal(0, Grid(LogIn()).Rows.Count)
        Assert.Equal("Error: ", Messages.Single().Substring(0, 7))
    End Sub

    <Fact>
    Public Sub OpensEmptyWithoutAnError()
        Assert.Equal(0, Grid(LogIn()).Rows.Count)
        Assert.Empty(Messages)
    End Sub

End Class
