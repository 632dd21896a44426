' Declares a typed Crystal Reports class for the PRR52A_Report.rpt layout, plus a cacheable
' wrapper that creates it on demand. Unlike the other report classes here, this one also overrides
' NewGenerator and gives a namespace-qualified FullResourceName. Its eleven section properties and
' single parameter property index the engine's collections by position, so they stay correct only
' while the .rpt keeps the same section and parameter order.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

Public Class PRR52A_Report
    Inherits ReportClass
    
    ''' <summary>
    ''' The setter discards any value, so the resource name can't be redirected at run time.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "PRR52A_Report.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Fixed at true; like the other overrides in this class, it drops whatever is assigned.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Namespace-qualified resource name. It must change along with the NorriFen namespace or the
    ''' ResourceName above.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "NorriFen.PRR52A_Report.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' The number in a name is not the index: TSection10 is Sections(0) and TSection2 is
    ''' Sections(1). Browsable(false) and Hidden keep these accessors out of the property grid and
    ''' out of designer serialization.
    ''' </summary>
    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property TSection10() As Section
        Get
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
    Public ReadOnly Property GroupHeaderSection1() As Section
        Get
            ' Group sections sit between the page header and TSection9. Header 1 is at index 4 and
            ' header 2 at 5, then after TSection9 come footer 2 at 7 and footer 1 at 8, so the
            ' footers run in the reverse order of the headers.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    
    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property GroupHeaderSection2() As Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property
    
    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property TSection9() As Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property
    
    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property GroupFooterSection2() As Section
        Get
            ' Picking GroupFooterSection1 or GroupFooterSection2 by its number alone would return
            ' the wrong footer; each follows its index, not its number.
            Return Me.ReportDefinition.Sections(7)
        End Get
    End Property
    
    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property GroupFooterSection1() As Section
        Get
            Return Me.ReportDefinition.Sections(8)
        End Get
    End Property
    
    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property TSection11() As Section
        Get
            ' Any section added before these in the .rpt moves their indices, and Sections(10)
            ' would then no longer be the last section.
            Return Me.ReportDefinition.Sections(9)
        End Get
    End Property
    
    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property TSection8() As Section
        Get
            Return Me.ReportDefinition.Sections(10)
        End Get
    End Property
    
    ''' <summary>
    ''' The only parameter, read from ParameterFields(0); a parameter placed ahead of it in the .rpt
    ''' would take that slot.
    ''' </summary>
    <Browsable(false)>  _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_YEAR() As IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property
End Class

''' <summary>
''' The toolbox icon is the report.bmp resource taken from the assembly that defines ExportOptions.
''' </summary>
<ToolboxBitmap(GetType(ExportOptions), "report.bmp")>  _
Public Class CachedPRR52A_Report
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
    
    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Builds a new PRR52A_Report on every call and gives it this component's Site, so the report
    ''' joins the same container.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As PRR52A_Report = New PRR52A_Report
        rpt.Site = Site
        Return rpt
    End Function
    
    ''' <summary>
    ''' No customized key: Nothing is returned whatever the request contains.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class
