Imports CrystalDecisions.CrystalReports.Engine

Public Class frmReport

    ''' <summary>
    ''' The specification report is made by CachedrptSpecification and shows the rows of
    ''' tb_Specification as they stand when the form opens.
    ''' </summary>
    Private Sub frmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            prConnection.ConnectionString = My.Settings.dpdb_con
            prDataSet.Reset()
            prDataAdapter.SelectCommand.CommandText = "SELECT * FROM tb_Specification"
            prDataAdapter.Fill(prDataSet)

            Dim report As ReportDocument = New CachedrptSpecification().CreateReport()
            report.SetDataSource(prDataSet.Tables(0))
            CrystalReportViewer1.ReportSource = report
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

End Class
