Imports CrystalDecisions.CrystalReports.Engine
Imports NorriFen

''' <summary>
''' Reports: the menu's report links, ReportViewerForm, the report classes with their layouts and
''' cache components, and the report windows. The viewer stand-in shows the report as text in its
''' own TextBox and asks for missing parameters in one modal dialog whose fields are TextBoxes named
''' after the parameters.
''' </summary>
Public Class ReportTests

    ''' <summary>
    ''' Tests take this list before and after an action and diff the two to find the viewer that
    ''' just opened.
    ''' </summary>
    Private Shared Function Viewers() As List(Of ReportViewerForm)
        Return Application.OpenForms.OfType(Of ReportViewerForm)().ToList()
    End Function

    ''' <summary>Answers the parameter dialog: types value into the field named name, then OK.</summary>
    Private Shared Function Typing(name As String, value As String) As Action(Of Form)
        ' Setting DialogResult ends the modal loop and closes the dialog, so the code that opened
        ' it carries on.
        Return Sub(f)
                   f.Controls.Find(name, True).Single().Text = value
                   f.DialogResult = DialogResult.OK
               End Sub
    End Function

    <Fact>
    Public Sub ReportLinkOpensViewerAskingForMissingParameter()
        ' Saves the connection settings so the Finally block can restore them for other tests; the
        ' viewer's text must show the values set here.
        Dim saved = {Configuration.CFDataSource, Configuration.CFDatabase}
        Configuration.CFDataSource = "reports-server"
        Configuration.CFDatabase = "REPORTS_DB"
        Try
            ' Uses a new MainMenu instead of the shared default instance and disposes it
            ' afterwards.
            Using menu As New MainMenu
                Dim before = Viewers()
                ' The only answer fills OUT_FLAG, and asked must hold exactly one dialog, so PRR63
                ' lacks just that one parameter.
                Dim asked = RunAnswering(Sub() menu.NavPRR63.RaiseLinkClicked(), Typing("OUT_FLAG", "Y"))
                Dim viewer = Viewers().Except(before).Single()
                Try
                    Assert.Single(asked)
                    ' The viewer takes its title from the link caption.
                    Assert.Equal(menu.NavPRR63.Caption, viewer.Text)
                    Dim report = Assert.IsType(Of PRR63_Report)(viewer.CrystalReportViewer1.ReportSource)
                    Assert.Equal("Y", DirectCast(report.Parameter_OUT_FLAG, ParameterFieldDefinition).CurrentValue)
                    Dim shown = viewer.CrystalReportViewer1.Controls.OfType(Of TextBox)().Single().Text
                    Assert.Contains("reports-server", shown)
                    Assert.Contains("REPORTS_DB", shown)
                    ' Unlike the window links, a report link stays enabled while its viewer is
                    ' open.
                    Assert.True(menu.NavPRR63.Enabled)
                Finally
                    viewer.Close()
                End Try
            End Using
        Finally
            Configuration.CFDataSource = saved(0)
            Configuration.CFDatabase = saved(1)
        End Try
    End Sub

    <Fact>
    Public Sub CachedReportCreatesNewReportEachCall()
        ' Substring(6) removes the six letters of Cached, so a component named CachedX must create
        ' a report of type X.
        For Each type In GetType(MainMenu).Assembly.GetTypes().Where(Function(t) t.Name.StartsWith("Cached"))
            Dim component = DirectCast(Activator.CreateInstance(type), CrystalDecisions.ReportSource.ICachedReport)
            Assert.Equal(type.Name.Substring(6), component.CreateReport().GetType().Name)
            ' Two calls must return distinct objects, so each call builds a fresh report.
            Assert.NotSame(component.CreateReport(), component.CreateReport())
        Next
    End Sub

    <Fact>
    Public Sub ReportPropertiesReadTheirLayout()
        Dim prr37 As New PRR37_Report
        Assert.Equal("YEAR", prr37.Parameter_YEAR.Name)
        Assert.Equal("POS_DATE", prr37.Parameter_POS_DATE.Name)
        ' There are six sections and the last one (index 5) is TSection8, so a section property's
        ' number is not its position.
        Assert.Equal(6, prr37.ReportDefinition.Sections.Count)
        Assert.Same(prr37.ReportDefinition.Sections(5), prr37.TSection8)
        ' Every report class loads its own layout, and each section or parameter property gives the
        ' one of its own name.
        Dim classes = GetType(MainMenu).Assembly.GetTypes().Where(Function(t) t.IsSubclassOf(GetType(ReportClass))).ToList()
        ' A fixed count of report classes; adding or removing one must change this number.
        Assert.Equal(36, classes.Count)
        For Each type In classes
            Dim report = DirectCast(Activator.CreateInstance(type), ReportDocument)
            Assert.Equal(type.Name, report.Name)
            ' Parameter_ is stripped before the comparison, so Parameter_YEAR must return the
            ' field named YEAR; CallByName reads Name late bound because Section and
            ' IParameterField do not share a common type.
            For Each p In type.GetProperties().Where(Function(x) x.PropertyType Is GetType(Section) OrElse x.PropertyType Is GetType(CrystalDecisions.Shared.IParameterField))
                Assert.Equal(p.Name.Replace("Parameter_", ""), CallByName(p.GetValue(report), "Name", CallType.Get))
            Next
        Next
    End Sub

    <Fact>
    Public Sub ReportWindowPassesTypedValuesToViewer()
        Dim menu = NorriFen.My.MyProject.Forms.MainMenu
        RunAnswering(Sub() menu.NavPRR37.RaiseLinkClicked())
        Dim window = Application.OpenForms.OfType(Of PRR37)().Single()
        Try
            Assert.False(menu.NavPRR37.Enabled)
            Assert.Equal("PRR37", window.Text)
            ' Keys must come in this exact order as well as with these names.
            Assert.Equal({"YEAR", "BPCODE", "EPCODE", "L_OPTION", "MD_NAME", "OPTION1", "PAY_DATE", "POS_DATE"}, window.Fields.Keys)
            For Each field In window.Fields
                ' Each field gets its own key in lower case, so each value that reaches the report
                ' shows where it came from; YEAR is then replaced with a numeric year.
                field.Value.Text = field.Key.ToLower()
            Next
            window.Fields("YEAR").Text = "2024"
            Dim before = Viewers()
            ' No dialog may open, because every parameter is already supplied by the window.
            Assert.Empty(RunAnswering(Sub() window.BtnView.PerformClick()))
            Dim viewer = Viewers().Except(before).Single()
            Dim report = DirectCast(viewer.CrystalReportViewer1.ReportSource, PRR37_Report)
            Assert.Equal("PRR37", viewer.Text)
            Assert.Equal("2024", DirectCast(report.Parameter_YEAR, ParameterFieldDefinition).CurrentValue)
            ' POS_DATE reaches the report as the typed text, unchanged.
            Assert.Equal("pos_date", DirectCast(report.Parameter_POS_DATE, ParameterFieldDefinition).CurrentValue)
            viewer.Close()
        Finally
            window.Close()
        End Try
        ' The link comes back only after the report window itself has closed.
        Assert.True(menu.NavPRR37.Enabled)
    End Sub

End Class
