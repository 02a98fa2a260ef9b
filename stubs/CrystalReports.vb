' STAND-IN for the report engine's runtime (CrystalDecisions.*), which no registry serves here.
' It is not the engine: it holds only the members that the project calls, a report is the rows
' of its data source, and the viewer shows those rows as a grid. No .rpt layout is drawn.

Namespace Global.CrystalDecisions.Shared
    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class
End Namespace

Namespace Global.CrystalDecisions.CrystalReports.Engine
    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private reportData As Object

        Public Sub SetDataSource(ByVal dataSource As Object)
            reportData = dataSource
        End Sub

        Friend ReadOnly Property DataSource() As Object
            Get
                Return reportData
            End Get
        End Property
    End Class

    ' The base class of the report classes generated from .rpt files.
    Public Class ReportClass
        Inherits ReportDocument
    End Class
End Namespace

Namespace Global.CrystalDecisions.ReportSource
    Public Interface ICachedReport
        Property IsCacheable() As Boolean
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As System.TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public NotInheritable Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As System.TimeSpan = System.TimeSpan.FromHours(6)
    End Class
End Namespace

Namespace Global.CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly grid As New System.Windows.Forms.DataGridView()
        Private source As Object

        Public Sub New()
            grid.Dock = System.Windows.Forms.DockStyle.Fill
            grid.ReadOnly = True
            grid.AllowUserToAddRows = False
            Controls.Add(grid)
        End Sub

        Public Property ReportSource() As Object
            Get
                Return source
            End Get
            Set(ByVal value As Object)
                source = value
                grid.DataSource = CType(value, CrystalDecisions.CrystalReports.Engine.ReportDocument).DataSource
            End Set
        End Property
    End Class
End Namespace
