Partial Class MainMenu
	Inherits System.Windows.Forms.Form

    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblCurrentConnection As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblLoginUser As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents NavBarControl6 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup5 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPERIOD As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP01 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRD02 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRD03 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR01 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarControl2 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup3 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPRP05 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRD03_2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR06 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR07 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR11 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR32_2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarGroup2 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarItem6 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem7 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem8 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem9 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarItem10 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR11D As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl3 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup4 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPRP13 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRD05 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR38 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR39 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR40 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR41 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavSWR02 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavSWR03 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR03 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR04A As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR03A As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR46 As DevExpress.XtraNavBar.NavBarItem

End Class
