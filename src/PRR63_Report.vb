''' <summary>
''' Typed wrapper for an embedded Crystal layout, with six section accessors and no group accessors.
''' It gives the engine the layout's resource names and maps the sections and one parameter to fixed
''' positions. The setters are empty, so the names and the flag cannot be changed. Each accessor
''' looks up ReportDefinition or DataDefinition again on every call.
''' </summary>
Public Class PRR63_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            ' This is the file name alone; FullResourceName adds the namespace prefix used to find
            ' the embedded resource.
            Return "PRR63_Report.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            ' The value is fixed at True, and writes are ignored.
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property FullResourceName() As String
        Get
            ' The embedded resource path is the namespace prefix plus the .rpt file name, which
            ' must match the embedded file exactly.
            Return "NorriFen.PRR63_Report.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

#Region " Report Sections "

    ''' <summary>
    ''' Like every accessor here, this is hidden from the property grid and from designer
    ''' serialization.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection10() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection7() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection9() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Compared with the eight-section classes, TSection9 moves to 3 and TSection11 to 4
            ' because no group sections sit between them. Indexes follow the .rpt order, not the
            ' names.
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection11() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property TSection8() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' This is the last index, 5, so the layout needs at least six sections.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property



#End Region

#Region " Report Parameters "

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_OUT_FLAG() As CrystalDecisions.Shared.IParameterField
        Get
            ' This is the only parameter mapped, at position 0.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property

#End Region

End Class
