Imports DevExpress.LookAndFeel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Globalization
Imports System.Threading
Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

#Region "Form Main"

    ''' <summary>
    ''' The main menu hides itself, runs the login dialog, and then either shows itself or ends the
    ''' process. Each navigation link either opens a working window and disables that link, or opens
    ''' a new report viewer and leaves the link enabled.
    ''' </summary>
    Private Sub MainMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This sets only the current thread's formatting culture, so dates, numbers and parsing on
        ' this thread follow en-US whatever the Windows regional settings are. The UI culture is
        ' not changed. It is set before the login dialog so that every form opened from here
        ' formats values the same way.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        ' The DefaultLookAndFeel component is created here and never stored. Its skin name is what
        ' the DevExpress controls that use the default look and feel pick up.
        Dim changeSkins As New DevExpress.LookAndFeel.DefaultLookAndFeel
        ' The skin is chosen by a plain string, so a misspelt name is not caught when the project
        ' builds. It is set here, before Me.Hide and FormLogin.ShowDialog, so the login dialog and
        ' every window opened from the links are created after the skin choice is made.
        changeSkins.LookAndFeel.SkinName = "iMaginary"

        ' Hiding the menu here keeps it from showing behind the login dialog. After this point it
        ' only becomes visible through the Me.Show on the OK branch.
        Me.Hide()

        '-- สั่ง -show form login
        If (FormLogin.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            ' The login user is read only on the OK path. On any other result the process ends
            ' before the label is set.
            LblLoginUser.Text = Configuration.LoginUser
            '--ถ้าผู้ใช้งานกรอก password ถูกต้อง ให้แสดงหน้าเว็บ main 
            Me.Show()

        Else
            '--ถ้าผู้ใช้งานกรอก password ไม่ถูกต้อง -ปิดโปรแกรม
            End
        End If

    End Sub

#End Region

#Region "โปรแกรม P"

    ''' <summary>
    ''' Every handler that opens a window follows this order. It creates the window, disables the
    ''' link, and then shows the window without waiting for it to close. Disabling the link stops
    ''' further clicks from opening a second PERIOD window. Nothing in this file enables the link
    ''' again.
    ''' </summary>
    Private Sub NavPERIOD_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPERIOD.LinkClicked
        ' New PERIOD runs the window's constructor first. If that throws, the handler exits before
        ' NavPERIOD is disabled, so the link stays clickable and nothing is shown.
        Dim W As New PERIOD
        NavPERIOD.Enabled = False
        ' Show is modeless, so the menu stays usable while this window is open.
        W.Show()
    End Sub

    ''' <summary>
    ''' The link is disabled before Show, so NavPRP01 is already greyed out while PRP01 raises its
    ''' Load event inside Show. Any click handled during that Load finds the link disabled instead
    ''' of opening a second PRP01.
    ''' </summary>
    Private Sub NavPRP01_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP01.LinkClicked
        Dim W As New PRP01
        NavPRP01.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' NavPRD02.Enabled is the only guard against a second PRD02. No list of open forms is
    ''' searched, so once anything enables the link again, the next click opens another PRD02 even
    ''' if one is still up.
    ''' </summary>
    Private Sub NavPRD02_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRD02.LinkClicked
        Dim W As New PRD02
        NavPRD02.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' A greyed NavPRD03 only records that this link was used. NavPRD03_2 builds PRD03 as well, so
    ''' the link's state tells nothing about how many PRD03 windows are open.
    ''' </summary>
    Private Sub NavPRD03_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRD03.LinkClicked
        Dim W As New PRD03
        NavPRD03.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' W is local to this handler. After Show returns, Windows Forms keeps the window open on its
    ''' own and the menu holds no reference to it, so nothing here can later reach or close that
    ''' PRR01.
    ''' </summary>
    Private Sub NavPRR01_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR01.LinkClicked
        Dim W As New PRR01
        NavPRR01.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' NavPED_LOCK has its own Enabled flag. Opening PED_LOCK leaves NavPED01, which builds PED01,
    ''' untouched, and NavPED01's handler likewise leaves this link alone.
    ''' </summary>
    Private Sub NavPED_LOCK_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPED_LOCK.LinkClicked
        Dim W As New PED_LOCK
        NavPED_LOCK.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' If PRP02's constructor succeeds but W.Show throws, NavPRP02 is already disabled and no
    ''' window is on screen, because the Enabled change sits between the two calls.
    ''' </summary>
    Private Sub NavPRP02_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP02.LinkClicked
        Dim W As New PRP02
        NavPRP02.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' PRP03A, PRP03B, PRP03C and PRP03D are built by four handlers with four links, and each
    ''' handler disables only its own. One of each can therefore be open at the same time through
    ''' these links.
    ''' </summary>
    Private Sub NavPRP03A_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP03A.LinkClicked
        Dim W As New PRP03A
        NavPRP03A.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' Where a handler sits in this file has no effect on wiring. The Handles clause alone ties
    ''' NavPRP04.LinkClicked to this method, and the link named inside the body decides which link
    ''' is greyed out.
    ''' </summary>
    Private Sub NavPRP04_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP04.LinkClicked
        Dim W As New PRP04
        NavPRP04.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' NavPRR05A and NavPRR05 guard different classes. Disabling one leaves the other enabled, so a
    ''' PRR05A window and a PRR05 window can be open together.
    ''' </summary>
    Private Sub NavPRR05A_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR05A.LinkClicked
        Dim W As New PRR05A
        NavPRR05A.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' NavPRP06 here and NavPRP06_LOCK below open different classes and each disables only itself,
    ''' so a PRP06 window and a PRP06_LOCK window can be up at once.
    ''' </summary>
    Private Sub NavPRP06_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP06.LinkClicked
        Dim W As New PRP06
        NavPRP06.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRP06_LOCK_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP06_LOCK.LinkClicked
        Dim W As New PRP06_LOCK
        NavPRP06_LOCK.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' PRP46 here and PRR46 further down are different classes on different links, and neither
    ''' handler writes the other's Enabled flag.
    ''' </summary>
    Private Sub NavPRP46_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP46.LinkClicked
        Dim W As New PRP46
        NavPRP46.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR05_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR05.LinkClicked
        Dim W As New PRR05
        NavPRR05.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' Window handlers pass nothing to the new form: no name, no caption and no Hashtable, unlike
    ''' the viewer handlers. Only the type in the New expression decides what opens.
    ''' </summary>
    Private Sub NavPRR02_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR02.LinkClicked
        Dim W As New PRR02
        NavPRR02.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' PRR03 and PRR03A open windows and disable their links, while PRR03B and PRR03C below go
    ''' straight to a viewer and stay enabled. In this group, only the first two are held to one
    ''' copy each through their links.
    ''' </summary>
    Private Sub NavPRR03_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR03.LinkClicked
        Dim W As New PRR03
        NavPRR03.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR03A_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR03A.LinkClicked
        Dim W As New PRR03A
        NavPRR03A.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' Every report link follows this pattern. It builds a new report object and an empty Hashtable
    ''' each time and passes the link caption along. The first argument matches the report class
    ''' name without its "_Report" suffix. Unlike the window links, the link is not disabled, so
    ''' each click opens one more viewer.
    ''' </summary>
    Private Sub NavPRR03B_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR03B.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR03B_Report
        ' The Hashtable passed here is always empty. No entries are added before the viewer is
        ' created.
        f = New ReportViewerForm("PRR03B", r, parameterCollection, NavPRR03B.Caption)
        ' Show returns at once. f goes out of scope when the handler ends, but the viewer stays
        ' open until the user closes it.
        f.Show()
    End Sub

    Private Sub NavPRR03C_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR03C.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR03C_Report
        ' NavPRR03C.Caption is read at click time, so if the caption is changed at run time, the
        ' new text is what this viewer receives.
        f = New ReportViewerForm("PRR03C", r, parameterCollection, NavPRR03C.Caption)
        f.Show()
    End Sub

    ''' <summary>
    ''' PRR04A opens as a window, not through ReportViewerForm, even though PRR03B and PRR03C just
    ''' above are viewers. Being a window is what puts it under the disable-on-open rule.
    ''' </summary>
    Private Sub NavPRR04A_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR04A.LinkClicked
        Dim W As New PRR04A
        NavPRR04A.Enabled = False
        W.Show()
    End Sub


    ''' <summary>
    ''' NavPRR46 is disabled here, but NavPRR46A below builds a viewer and stays enabled. The two
    ''' links share no state, so a PRR46 window and PRR46A viewers can be open together.
    ''' </summary>
    Private Sub NavPRR46_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR46.LinkClicked
        Dim W As New PRR46
        NavPRR46.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR46A_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR46A.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR46A_Report
        ' Each viewer handler creates its Hashtable, report and viewer in that order. The report
        ' must exist before the viewer's constructor runs, since it is passed as the second
        ' argument.
        f = New ReportViewerForm("PRR46A", r, parameterCollection, NavPRR46A.Caption)
        f.Show()
    End Sub

    ''' <summary>
    ''' This handler runs on the UI thread, whose CurrentCulture was set to en-US in MainMenu_Load,
    ''' so PRR10 is created with en-US formatting for dates and numbers on that thread.
    ''' ThDate2DBDate formats with InvariantCulture, so its output does not depend on this setting.
    ''' </summary>
    Private Sub NavPRR10_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR10.LinkClicked
        Dim W As New PRR10
        NavPRR10.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' PRR17 here and PRR17A below are separate classes behind separate links, and each handler
    ''' disables only its own link.
    ''' </summary>
    Private Sub NavPRR17_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR17.LinkClicked
        Dim W As New PRR17
        NavPRR17.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR17A_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR17A.LinkClicked
        Dim W As New PRR17A
        NavPRR17A.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' Two handlers write this flag: this one and NavPRR32_2's. Once either has run, this method
    ''' cannot be reached by clicking until something outside this file enables NavPRR32 again.
    ''' </summary>
    Private Sub NavPRR32_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR32.LinkClicked
        Dim W As New PRR32
        NavPRR32.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' GL01HO's FormClosed handler sets MainMenu.NavGL01HO.Enabled back to True, so closing that
    ''' window is what makes this link clickable again.
    ''' </summary>
    Private Sub NavGL01HO_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavGL01HO.LinkClicked
        Dim W As New GL01HO
        NavGL01HO.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' The disable here pairs with GL02BR_FormClosed, which enables NavGL02BR again. Together they
    ''' keep this link to one GL02BR at a time.
    ''' </summary>
    Private Sub NavGL02BR_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavGL02BR.LinkClicked
        Dim W As New GL02BR
        NavGL02BR.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' GL03NN re-enables NavGL03NN from its FormClosed handler, so closing the window is what
    ''' brings this link back.
    ''' </summary>
    Private Sub NavGL03NN_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavGL03NN.LinkClicked
        Dim W As New GL03NN
        NavGL03NN.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' This ledger report goes through the same viewer path as the payroll reports. It gets an
    ''' empty Hashtable and the link caption, and the link is left enabled.
    ''' </summary>
    Private Sub NavGL04SRI_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavGL04SRI.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        ' GL04SRI_Report's ResourceName always returns "GL04SRI_Report.rpt" and its setter drops
        ' any value, so the layout this viewer gets cannot be switched through that property.
        Dim r As New GL04SRI_Report
        f = New ReportViewerForm("GL04SRI", r, parameterCollection, NavGL04SRI.Caption)
        f.Show()
    End Sub

    ''' <summary>
    ''' GLDATA opens as a window rather than a report viewer, so its link is disabled while the menu
    ''' stays open.
    ''' </summary>
    Private Sub NavGLDATA_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavGLDATA.LinkClicked
        Dim W As New GLDATA
        NavGLDATA.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' Configuration.LoginUser is already set by the time this or any other link can be clicked.
    ''' The menu is only shown on the OK branch of the login dialog, and any other result ends the
    ''' process.
    ''' </summary>
    Private Sub NavPRD10_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRD10.LinkClicked
        Dim W As New PRD10
        NavPRD10.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' The handlers for PER01, PER05, PER06, PER15, PER55 and PER60 each disable only the link that
    ''' raised them, so all six windows can be open at once through these links.
    ''' </summary>
    Private Sub NavPER60_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER60.LinkClicked
        Dim W As New PER60
        NavPER60.Enabled = False
        W.Show()
    End Sub
    ''' <summary>
    ''' PRR50 and PRR51 open windows and disable their links, while PRR53 to PRR58 open viewers and
    ''' do not.
    ''' </summary>
    Private Sub NavPRR50_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR50.LinkClicked
        Dim W As New PRR50
        NavPRR50.Enabled = False
        W.Show()
    End Sub


    ''' <summary>
    ''' Reports PRR65 to PRR76 each build their own report object on every click. Viewers opened
    ''' earlier keep their own report instances.
    ''' </summary>
    Private Sub NavPRR65_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR65.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR65_Report
        f = New ReportViewerForm("PRR65", r, parameterCollection, NavPRR65.Caption)
        f.Show()
    End Sub

    ''' <summary>
    ''' PRR71 to PRR76 differ only in the report class, the name literal and the link. Each one
    ''' takes the same path through a new ReportViewerForm.
    ''' </summary>
    Private Sub NavPRR71_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR71.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR71_Report
        f = New ReportViewerForm("PRR71", r, parameterCollection, NavPRR71.Caption)
        f.Show()
    End Sub
    ''' <summary>
    ''' Nothing here closes or reuses a viewer opened earlier, so each click adds one more open
    ''' PRR72 viewer.
    ''' </summary>
    Private Sub NavPRR72_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR72.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR72_Report
        f = New ReportViewerForm("PRR72", r, parameterCollection, NavPRR72.Caption)
        f.Show()
    End Sub

    Private Sub NavPRR73_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR73.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR73_Report
        f = New ReportViewerForm("PRR73", r, parameterCollection, NavPRR73.Caption)
        f.Show()
    End Sub

    Private Sub NavPRR74_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR74.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR74_Report
        f = New ReportViewerForm("PRR74", r, parameterCollection, NavPRR74.Caption)
        f.Show()
    End Sub

    Private Sub NavPRR75_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR75.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR75_Report
        f = New ReportViewerForm("PRR75", r, parameterCollection, NavPRR75.Caption)
        f.Show()
    End Sub

    Private Sub NavPRR76_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR76.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR76_Report
        f = New ReportViewerForm("PRR76", r, parameterCollection, NavPRR76.Caption)
        f.Show()
    End Sub

    Private Sub NavPRR51_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR51.LinkClicked
        Dim W As New PRR51
        NavPRR51.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' PRR47, PRR47_1 and PRR47A are three classes behind three links. Each handler disables only
    ''' its own link, so all three windows can be open together.
    ''' </summary>
    Private Sub NavPRR47_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR47.LinkClicked
        Dim W As New PRR47
        NavPRR47.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR47_1_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR47_1.LinkClicked
        Dim W As New PRR47_1
        NavPRR47_1.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR47A_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR47A.LinkClicked
        Dim W As New PRR47A
        NavPRR47A.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' This second link opens another PRD03 window. It disables neither itself nor NavPRD03, so
    ''' each click here opens one more PRD03, even while a PRD03 opened from NavPRD03 is up.
    ''' </summary>
    Private Sub NavPRD03_2_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRD03_2.LinkClicked
        Dim W As New PRD03
        W.Show()
    End Sub

    ''' <summary>
    ''' PRD02, PRD03, PRD05, PRD09 and PRD10 each have a handler that disables its own link. Only
    ''' PRD03 is also built by a second link that disables nothing.
    ''' </summary>
    Private Sub NavPRD05_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRD05.LinkClicked
        Dim W As New PRD05
        NavPRD05.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRP05_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP05.LinkClicked
        Dim W As New PRP05
        NavPRP05.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRP13_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP13.LinkClicked
        Dim W As New PRP13
        NavPRP13.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR11D_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR11D.LinkClicked
        Dim W As New PRR11D
        NavPRR11D.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRD09_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRD09.LinkClicked
        Dim W As New PRD09
        NavPRD09.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR06_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR06.LinkClicked
        Dim W As New PRR06
        NavPRR06.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR07_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR07.LinkClicked
        Dim W As New PRR07
        NavPRR07.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' PRR11, PRR11C and PRR11D each have their own link and flag, so disabling NavPRR11 leaves the
    ''' other two clickable.
    ''' </summary>
    Private Sub NavPRR11_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR11.LinkClicked
        Dim W As New PRR11
        NavPRR11.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR11C_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR11C.LinkClicked
        Dim W As New PRR11C
        NavPRR11C.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' This handler disables NavPRR32, not NavPRR32_2. The link clicked here stays enabled and
    ''' opens one more PRR32 window on each click, while the NavPRR32 link is greyed out.
    ''' </summary>
    Private Sub NavPRR32_2_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR32_2.LinkClicked
        ' This builds the same PRR32 class that NavPRR32 builds, so a PRR32 window carries no sign
        ' of which link opened it.
        Dim W As New PRR32
        ' After this runs, NavPRR32 stays disabled even if it was never clicked itself.
        NavPRR32.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' After PRR38 is shown, control returns to the message loop and the menu stays usable. The
    ''' Enabled flag of NavPRR38 is the only menu state this handler changes.
    ''' </summary>
    Private Sub NavPRR38_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR38.LinkClicked
        Dim W As New PRR38
        NavPRR38.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR39_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR39.LinkClicked
        Dim W As New PRR39
        NavPRR39.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR40_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR40.LinkClicked
        Dim W As New PRR40
        NavPRR40.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR41_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR41.LinkClicked
        Dim W As New PRR41
        NavPRR41.Enabled = False
        W.Show()

    End Sub

    ''' <summary>
    ''' This report has no window of its own. It goes straight to the viewer with an empty
    ''' Hashtable.
    ''' </summary>
    Private Sub NavPRR61_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR61.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR61_Report
        f = New ReportViewerForm("PRR61", r, parameterCollection, NavPRR61.Caption)
        f.Show()
    End Sub


    '--------------รายงานอัตโนมัติ-----------
    Private Sub NavSWR02_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavSWR02.LinkClicked
        ' The SWR links mix both patterns. SWR02, SWR03 and SWR05 open windows and disable their
        ' links, while SWR04 opens a viewer and leaves its link enabled.
        Dim W As New SWR02
        NavSWR02.Enabled = False
        W.Show()
    End Sub

    Private Sub NavSWR03_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavSWR03.LinkClicked
        Dim W As New SWR03
        NavSWR03.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' This one opens in the report viewer, so repeated clicks open separate viewers for SWR04.
    ''' </summary>
    Private Sub NavSWR04_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavSWR04.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New SWR04_Report
        f = New ReportViewerForm("SWR04", r, parameterCollection, NavSWR04.Caption)
        f.Show()
    End Sub

    Private Sub NavSWR05_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavSWR05.LinkClicked
        Dim W As New SWR05
        NavSWR05.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRP03B_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP03B.LinkClicked
        Dim W As New PRP03B
        NavPRP03B.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRP03C_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP03C.LinkClicked
        Dim W As New PRP03C
        NavPRP03C.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRP03D_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP03D.LinkClicked
        Dim W As New PRP03D
        NavPRP03D.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRP07_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP07.LinkClicked
        Dim W As New PRP07
        NavPRP07.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRP08_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP08.LinkClicked
        Dim W As New PRP08
        NavPRP08.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRP09_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP09.LinkClicked
        Dim W As New PRP09
        NavPRP09.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRP16_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP16.LinkClicked
        Dim W As New PRP16
        NavPRP16.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' PRR20 to PRR25 sit under neighbouring handlers but share nothing, and each disables only its
    ''' own link.
    ''' </summary>
    Private Sub NavPRR20_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR20.LinkClicked
        Dim W As New PRR20
        NavPRR20.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR21_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR21.LinkClicked
        Dim W As New PRR21
        NavPRR21.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR29B_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR29B.LinkClicked
        Dim W As New PRR29B
        NavPRR29B.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR22_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR22.LinkClicked
        Dim W As New PRR22
        NavPRR22.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR23_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR23.LinkClicked
        Dim W As New PRR23
        NavPRR23.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR24_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR24.LinkClicked
        Dim W As New PRR24
        NavPRR24.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR25_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR25.LinkClicked
        Dim W As New PRR25
        NavPRR25.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' LEK01_FormClosed turns MainMenu.NavLEK01 back on, so this link is greyed only while LEK01 is
    ''' open.
    ''' </summary>
    Private Sub NavLEK01_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavLEK01.LinkClicked
        Dim W As New LEK01
        NavLEK01.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' The matching LEK03_FormClosed enables NavLEK03 again. If LEK03's constructor throws, neither
    ''' step happens and the link simply stays enabled.
    ''' </summary>
    Private Sub NavLEK03_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavLEK03.LinkClicked
        Dim W As New LEK03
        NavLEK03.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' LEK04 enables NavLEK04 again when it closes, so disabling here limits this link to one LEK04
    ''' at a time, not one for the whole session.
    ''' </summary>
    Private Sub NavLEK04_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavLEK04.LinkClicked
        Dim W As New LEK04
        NavLEK04.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' Closing LEK10 re-enables NavLEK10 through its FormClosed handler, which reaches the link by
    ''' the name MainMenu.
    ''' </summary>
    Private Sub NavLEK10_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavLEK10.LinkClicked
        Dim W As New LEK10
        NavLEK10.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRP11_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP11.LinkClicked
        Dim W As New PRP11
        NavPRP11.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' PRP15, PRP15B and PRP15C are separate classes, so disabling NavPRP15 leaves NavPRP15B and
    ''' NavPRP15C clickable.
    ''' </summary>
    Private Sub NavPRP15_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP15.LinkClicked
        Dim W As New PRP15
        NavPRP15.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRP15B_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP15B.LinkClicked
        Dim W As New PRP15B
        NavPRP15B.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRP15C_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP15C.LinkClicked
        Dim W As New PRP15C
        NavPRP15C.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRP18_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP18.LinkClicked
        Dim W As New PRP18
        NavPRP18.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' PEP01 and PEP15 are different classes from PER01 and PER15 further down. Each sits behind
    ''' its own link with its own Enabled flag.
    ''' </summary>
    Private Sub NavPEP01_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPEP01.LinkClicked
        Dim W As New PEP01
        NavPEP01.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPED01_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPED01.LinkClicked
        Dim W As New PED01
        NavPED01.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPEP15_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPEP15.LinkClicked
        Dim W As New PEP15
        NavPEP15.Enabled = False
        W.Show()
    End Sub


    ''' <summary>
    ''' PRP47 here and PRR47 earlier are separate classes, and each handler disables only its own
    ''' link.
    ''' </summary>
    Private Sub NavPRP47_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRP47.LinkClicked
        Dim W As New PRP47
        NavPRP47.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' The tax windows follow the window pattern. Each TAX link is disabled once its window is
    ''' shown.
    ''' </summary>
    Private Sub NavTAX91_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavTAX91.LinkClicked
        Dim W As New TAX91
        NavTAX91.Enabled = False
        W.Show()
    End Sub
    Private Sub NavTAX92_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavTAX92.LinkClicked
        Dim W As New TAX92
        NavTAX92.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR18_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR18.LinkClicked
        Dim W As New PRR18
        NavPRR18.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR19_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR19.LinkClicked
        Dim W As New PRR19
        NavPRR19.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' PRR59 and PRR60 open viewers directly, while neighbouring PRR links open windows. Whether a
    ''' link can be clicked again depends on which pattern its handler uses.
    ''' </summary>
    Private Sub NavPRR59_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR59.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR59_Report
        f = New ReportViewerForm("PRR59", r, parameterCollection, NavPRR59.Caption)
        f.Show()
    End Sub

    Private Sub NavPRR60_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR60.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR60_Report
        f = New ReportViewerForm("PRR60", r, parameterCollection, NavPRR60.Caption)
        f.Show()
    End Sub

    ''' <summary>
    ''' NavPRR29 here and NavPRR29B further up open different classes, PRR29 and PRR29B, and neither
    ''' disables the other.
    ''' </summary>
    Private Sub NavPRR29_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR29.LinkClicked
        Dim W As New PRR29
        NavPRR29.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR30D_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR30D.LinkClicked
        Dim W As New PRR30D
        NavPRR30D.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' PRR37, PRR37B and PRR37E each disable only their own link, so one of each can be open
    ''' through these links at once.
    ''' </summary>
    Private Sub NavPRR37_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR37.LinkClicked
        Dim W As New PRR37
        NavPRR37.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR37B_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR37B.LinkClicked
        Dim W As New PRR37B
        NavPRR37B.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR37E_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR37E.LinkClicked
        Dim W As New PRR37E
        NavPRR37E.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPER01_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER01.LinkClicked
        Dim W As New PER01
        NavPER01.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPER05_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER05.LinkClicked
        Dim W As New PER05
        NavPER05.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPER06_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER06.LinkClicked
        Dim W As New PER06
        NavPER06.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPER15_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER15.LinkClicked
        Dim W As New PER15
        NavPER15.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' The Handles clause wires this method to NavPER55 and it opens PER55. The method name plays
    ''' no part in which link triggers it.
    ''' </summary>
    Private Sub NavPER16_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPER55.LinkClicked
        Dim W As New PER55
        ' This disables NavPER55, the link that raised the event, so PER55 cannot be opened twice
        ' from here.
        NavPER55.Enabled = False
        W.Show()
    End Sub

    Private Sub NavPRR52_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR52.LinkClicked
        Dim W As New PRR52
        NavPRR52.Enabled = False
        W.Show()
    End Sub

    ''' <summary>
    ''' PRR52A opens a viewer, while NavPRR52 above opens a PRR52 window and disables its link. The
    ''' two links are independent, so disabling one has no effect on the other.
    ''' </summary>
    Private Sub NavPRR52A_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR52A.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR52A_Report
        f = New ReportViewerForm("PRR52A", r, parameterCollection, NavPRR52A.Caption)
        f.Show()
    End Sub

    ''' <summary>
    ''' PRR53 to PRR58 each pass their own link's Caption, so each viewer receives the caption of
    ''' the link that opened it.
    ''' </summary>
    Private Sub NavPRR53_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR53.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR53_Report
        f = New ReportViewerForm("PRR53", r, parameterCollection, NavPRR53.Caption)
        f.Show()
    End Sub

    Private Sub NavPRR54_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR54.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR54_Report
        f = New ReportViewerForm("PRR54", r, parameterCollection, NavPRR54.Caption)
        f.Show()
    End Sub

    Private Sub NavPRR55_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR55.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR55_Report
        f = New ReportViewerForm("PRR55", r, parameterCollection, NavPRR55.Caption)
        f.Show()
    End Sub

    Private Sub NavPRR56_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR56.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR56_Report
        f = New ReportViewerForm("PRR56", r, parameterCollection, NavPRR56.Caption)
        f.Show()
    End Sub

    Private Sub NavPRR57_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR57.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR57_Report
        f = New ReportViewerForm("PRR57", r, parameterCollection, NavPRR57.Caption)
        f.Show()
    End Sub

    ''' <summary>
    ''' If PRR58_Report's constructor throws, no viewer is created. No link is disabled in this
    ''' pattern, so there is nothing to undo.
    ''' </summary>
    Private Sub NavPRR58_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR58.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR58_Report
        f = New ReportViewerForm("PRR58", r, parameterCollection, NavPRR58.Caption)
        f.Show()
    End Sub


    ''' <summary>
    ''' Like the other viewer links, this one never disables NavPRR62. Any number of PRR62 viewers
    ''' can be open at once.
    ''' </summary>
    Private Sub NavPRR62_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR62.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR62_Report
        f = New ReportViewerForm("PRR62", r, parameterCollection, NavPRR62.Caption)
        f.Show()
    End Sub


    ''' <summary>
    ''' PRR62 and PRR63 both go through ReportViewerForm with separate report classes, so a PRR62
    ''' viewer and a PRR63 viewer never share a report object.
    ''' </summary>
    Private Sub NavPRR63_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR63.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim f As ReportViewerForm
        Dim r As New PRR63_Report
        f = New ReportViewerForm("PRR63", r, parameterCollection, NavPRR63.Caption)
        f.Show()
    End Sub

#End Region

End Class
