' Supplies a Crystal Reports cached report source as a designer component. Report viewers or
' caches call CreateReport to get a new rptSpecification report, which inherits this component's
' Site. The cache settings are fixed values: caching is on, database logon info is not shared, and
' the timeout is CachedReportConstants.DEFAULT_TIMEOUT. Setters discard whatever is assigned, so
' only a subclass override can change these values.
Option Strict On
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel


<ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")> Public Class CachedrptSpecification
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

#Region " ICachedReport Properties "

    ''' <summary>
    ''' The getter always returns True, so setting IsCacheable has no effect.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Assigning a timeout is ignored; the getter reads the shared constant on every call.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

#End Region

#Region " ICachedReport Methods "

    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport

        ' Each call builds a new report instance, and copying Site gives that instance this
        ' component's site.
        Dim rptDoc As rptSpecification = New rptSpecification
        rptDoc.Site = Site
        Return rptDoc

    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey

        ' Returning Nothing supplies no customized cache key for any request.
        Return Nothing

    End Function

#End Region

End Class
