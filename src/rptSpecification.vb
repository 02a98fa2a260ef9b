Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The specification report that CachedrptSpecification creates. Its .rpt layout cannot be made
''' here, so the report is its data source, the rows of tb_Specification that frmReport gives it.
''' </summary>
Public Class rptSpecification
    Inherits ReportClass
End Class
