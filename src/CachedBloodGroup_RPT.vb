'''<summary>
'''CachedBloodGroup_RPT class.
'''</summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedBloodGroup_RPT
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport

#Region " Class Constructor "

    '''<summary>
    '''CachedBloodGroup_RPT constructor.
    '''</summary>
    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region " Cachability Properties "

    '''<summary>
    '''Indicates if the report should be cached.
    '''</summary>
    '''<value></value>
    ''' <remarks>Default Value: True</remarks>
    Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            'IsCacheable is always true
        End Set
    End Property

    '''<summary>
    '''Indicates if the report is shared or nonshared
    '''If nonshared, a new instance of the report is returned
    '''</summary>
    '''<value></value>
    ''' <remarks>Default Value: False</remarks>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            'ShareDBLogonInfo is always false
        End Set
    End Property

    '''<summary>
    '''Specifies how long the report can reside in the cache before it expires.
    '''</summary>
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As System.TimeSpan)
            'CacheTimeOut is always the default timeout
        End Set
    End Property

#End Region

#Region " Create Report "

    '''<summary>
    '''Creates an instance of the report content
    '''</summary>
    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As BloodGroup_RPT = New BloodGroup_RPT
        rpt.Site = Me.Site
        Return rpt
    End Function

#End Region

#Region " GetCustomizedCacheKey method "

    ''' <summary>
    ''' Returns the custom cache keyvalue generated based on the "name-value" collection passed the method.
    ''' </summary>
    ''' <param name="request">Name-Value collection of information from RequestContext class</param>
    ''' <returns>Cache Key Value</returns>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function

#End Region

End Class
