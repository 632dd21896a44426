''' <summary>
''' Shows one report in a viewer window. The menu's report links and the report windows open one
''' per click, each with a new report object, its parameter values and a title.
''' </summary>
Public Class ReportViewerForm

    Private ReadOnly _report As CrystalDecisions.CrystalReports.Engine.ReportDocument
    Private ReadOnly _parameters As Hashtable

    ''' <summary>
    ''' code names the report (its class name without "_Report") and is not kept; parameters holds
    ''' values keyed by parameter name, and the viewer asks for any parameter they leave out.
    ''' </summary>
    Public Sub New(ByVal code As String, ByVal report As CrystalDecisions.CrystalReports.Engine.ReportDocument, ByVal parameters As Hashtable, ByVal caption As String)
        InitializeComponent()
        Me.Text = caption
        _report = report
        _parameters = parameters
    End Sub

    ''' <summary>
    ''' Sets the given parameter values and the logon from Configuration, then hands the report to
    ''' the viewer, which asks for the missing values and shows it.
    ''' </summary>
    Private Sub ReportViewerForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If _parameters IsNot Nothing Then
            For Each entry As DictionaryEntry In _parameters
                _report.SetParameterValue(CStr(entry.Key), entry.Value)
            Next
        End If
        _report.SetDatabaseLogon(Configuration.CFUser, Configuration.CFPasswd, Configuration.CFDataSource, Configuration.CFDatabase)
        CrystalReportViewer1.ReportSource = _report
    End Sub

End Class
