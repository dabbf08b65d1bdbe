Imports System.ComponentModel
Imports System.Drawing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared


''' <summary>
''' Derives from Component so the cache wrapper can be placed on a designer surface. The toolbox
''' icon is the "report.bmp" resource from the assembly that holds ExportOptions.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedWeightReport
    Inherits System.ComponentModel.Component
    Implements ICachedReport

    ''' <summary>
    ''' Builds a fresh WeightReport on every call, and the report source cache decides whether an
    ''' instance is reused. The component's Site is passed on so the report sits in the same
    ''' container context.
    ''' </summary>
    Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim _report As ReportDocument

        _report = New WeightReport
        _report.Site = Site
        Return _report
    End Function

    Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String _
        Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String
        ' The GetCustomizedCacheKey method is called by the Report Page Viewer
        ' while attempting to locate a cached report instance.
        ' This method will be called, only if, a) The report object's
        ' IsCacheable property returns true and, b) The report has not been 
        ' explicitly added to the ReportCourceCache.
        '
        ' If this method is un-implemented (or) returns a null reference, the
        ' report page viewer uses the report's ReportResourceName as the
        ' key to search for a cached instance in the ReportSourceCache.
        '
        ' For reports with parameters such as sub-reports and drill-down, the
        ' viewer looks for a cached sub-report instance in the ReportSourceCache
        ' using a key that is a concatenation of
        '  (a) the report's ReportResourceName and
        '  (b) a canonical representation for the current parameter field 
        '      values.
        '
        ' EXAMPLE: For a report whose ResourceName is "XYZReport.rpt" with a
        ' single parameter field called City whose value is LasVegas, the key
        ' is "XYZ.rpt?City=LasVegas"
        '
        ' When implementing this function, care should be taken to ensure that
        ' you use the same key used when the report instance is added to the 
        ' cache. An easy way to generate a key that matches the one auto-generated 
        ' by the ReportSourceCache is to call the static TryGetKey method on the
        ' ReportSourceCache.
        key = Nothing
        Return key
    End Function

    ''' <summary>
    ''' Defaults: cacheable, kept for CachedReportConstants.DEFAULT_TIMEOUT, and each cached
    ''' instance keeps its own database logon instead of sharing one.
    ''' </summary>
    Dim _cacheTimeOut As System.TimeSpan = CachedReportConstants.DEFAULT_TIMEOUT
    Dim _shareDBLogonInfo As Boolean = False
    Dim _isCacheable As Boolean = True

    Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return Me._isCacheable
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return Me._shareDBLogonInfo
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return Me._cacheTimeOut
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property
End Class

''' <summary>
''' WeightReport1's wrapper over WeightReport.rpt, the report CachedWeightReport creates; only the
''' resource names differ.
''' </summary>
Public Class WeightReport
    Inherits WeightReport1

    Public Overrides Property ResourceName() As String
        Get
            Return "WeightReport.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            Return "Weight_Manege.WeightReport.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property
End Class

''' <summary>
''' Strongly typed wrapper over an embedded report file. The engine finds the embedded .rpt through
''' these resource names, so renaming the file or the Weight_Manege namespace means changing both
''' strings to match.
''' </summary>
Public Class WeightReport1
    Inherits ReportClass

    Public Sub New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "WeightReport1.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' Namespace plus file name. This must equal the manifest resource name of the embedded
            ' report.
            Return "Weight_Manege.WeightReport1.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Section1 to Section5 map by position to ReportDefinition.Sections(0) through Sections(4).
    ''' Adding, removing or reordering sections in the .rpt shifts what each property returns. With
    ''' fewer than five sections, the higher ones throw on access. They are hidden from the property
    ''' grid and from designer serialization because they come from the loaded definition.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
End Class


''' <summary>
''' Same cache wrapper as CachedWeightReport, but for WeightReport1, with the same defaults and
''' behaviour.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedWeightReport1
    Inherits System.ComponentModel.Component
    Implements ICachedReport

    Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim _report As ReportDocument

        ' A new WeightReport1 per call, sited like the report in CachedWeightReport.
        _report = New WeightReport1
        _report.Site = Site
        Return _report
    End Function

    Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String _
        Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String
        ' The GetCustomizedCacheKey method is called by the Report Page Viewer
        ' while attempting to locate a cached report instance.
        ' This method will be called, only if, a) The report object's
        ' IsCacheable property returns true and, b) The report has not been 
        ' explicitly added to the ReportCourceCache.
        '
        ' If this method is un-implemented (or) returns a null reference, the
        ' report page viewer uses the report's ReportResourceName as the
        ' key to search for a cached instance in the ReportSourceCache.
        '
        ' For reports with parameters such as sub-reports and drill-down, the
        ' viewer looks for a cached sub-report instance in the ReportSourceCache
        ' using a key that is a concatenation of
        '  (a) the report's ReportResourceName and
        '  (b) a canonical representation for the current parameter field 
        '      values.
        '
        ' EXAMPLE: For a report whose ResourceName is "XYZReport.rpt" with a
        ' single parameter field called City whose value is LasVegas, the key
        ' is "XYZ.rpt?City=LasVegas"
        '
        ' When implementing this function, care should be taken to ensure that
        ' you use the same key used when the report instance is added to the 
        ' cache. An easy way to generate a key that matches the one auto-generated 
        ' by the ReportSourceCache is to call the static TryGetKey method on the
        ' ReportSourceCache.
        key = Nothing
        Return key
    End Function

    ''' <summary>
    ''' Cacheable, DEFAULT_TIMEOUT lifetime, logon info not shared between cached instances.
    ''' </summary>
    Dim _cacheTimeOut As System.TimeSpan = CachedReportConstants.DEFAULT_TIMEOUT
    Dim _shareDBLogonInfo As Boolean = False
    Dim _isCacheable As Boolean = True

    Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return Me._isCacheable
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return Me._shareDBLogonInfo
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return Me._cacheTimeOut
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property
End Class
