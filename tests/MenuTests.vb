''' <summary>The menu's window links: open the window, grey the link, give it back on close.</summary>
Public Class MenuTests

    Private ReadOnly menu As NorriFen.MainMenu = NorriFen.My.MyProject.Forms.MainMenu

    Private Function Opened(Of T As Form)() As List(Of T)
        Return Application.OpenForms.OfType(Of T).ToList()
    End Function

    <Fact>
    Public Sub WindowLinkOpensWindowAndGreysUntilClosed()
        ' The link is clicked twice, but Assert.Single requires exactly one window, so the second
        ' click must not open another while the first is open.
        menu.NavPRP01.RaiseLinkClicked()
        menu.NavPRP01.RaiseLinkClicked()
        Dim window = Assert.Single(Opened(Of NorriFen.PRP01))
        Assert.Equal("PRP01", window.Text)
        Assert.False(menu.NavPRP01.Enabled)
        window.Close()
        ' Closing the window is what gives the link back.
        Assert.True(menu.NavPRP01.Enabled)
    End Sub

    <Fact>
    Public Sub SecondLinksOpenTheirWindows()
        menu.NavPRD03_2.RaiseLinkClicked()
        Assert.True(menu.NavPRD03.Enabled)
        Assert.True(menu.NavPRD03_2.Enabled)
        Assert.Single(Opened(Of NorriFen.PRD03)).Close()
    End Sub

End Class
