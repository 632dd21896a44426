' Declares a typed Crystal Reports class for the embedded PRR51_Report.rpt layout and a cacheable
' wrapper component that builds it. The report class exposes the layout's sections and parameter
' fields through read-only properties that index the engine's collections by position, so they
' depend on the order in the .rpt file. The wrapper's CreateReport returns a new PRR51_Report on
' each call, and its other members report fixed caching settings.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

Public Class PRR51_Report
    Inherits ReportClass
    
    ''' <summary>
    ''' Names the embedded report resource that holds the layout; assignments are ignored, so the
    ''' name stays fixed.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "PRR51_Report.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Section properties are positional, and the number in a name is not its index: TSection10
    ''' reads Sections(0) and TSection2 reads Sections(1). Browsable(false) and Hidden keep them out
    ''' of the property grid and out of designer-generated code.
    ''' </summary>
    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property TSection10() As Section
        Get
            ' Adding, removing or reordering sections in the .rpt shifts these indices, so a
            ' property would then return a different section or fail once its index passes the end
            ' of the collection.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    
    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property TSection2() As Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    
    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property TSection7() As Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    
    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property PageHeaderSection2() As Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    
    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property TSection9() As Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    
    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property TSection11() As Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property
    
    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property TSection8() As Section
        Get
            ' Sections(6) is the last of the seven sections this class expects.
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property
    
    ''' <summary>
    ''' Parameters are positional too: BDATE is 0, EDATE is 1, BEGIN_DATE is 2 and BRANCH is 3,
    ''' matching the order of the parameter fields in the report's data definition.
    ''' </summary>
    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_BDATE() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property
    
    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_EDATE() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property
    
    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_BEGIN_DATE() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property
    
    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_BRANCH() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property
End Class

''' <summary>
''' Takes the toolbox icon from the report.bmp resource in the assembly that defines ExportOptions.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")>  _
Public Class CachedPRR51_Report
    Inherits Component
    Implements ICachedReport
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' The timeout comes from the shared CachedReportConstants.DEFAULT_TIMEOUT, so changing that
    ''' constant changes the timeout of any wrapper that returns it.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As PRR51_Report = New PRR51_Report
        rpt.Site = Site
        Return rpt
    End Function
    
    ''' <summary>
    ''' Returns Nothing for every request, so this wrapper produces no request-specific key.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class
