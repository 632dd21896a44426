Partial Class MainMenu
    Inherits System.Windows.Forms.Form

    Friend WithEvents NavPRR53 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR54 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR55 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR56 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR57 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR58 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavSWR04 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR46A As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavGL04SRI As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR03B As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR59 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl13 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavPND91_Edit2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavSWR03_EDIT As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarGroup14 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarControl14 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup15 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPRR60 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR61 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl15 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup16 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPRR62 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR63 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR64 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRD10 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl16 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup17 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPED_LOCK As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR47A As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR52A As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl17 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup18 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPRR65 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl18 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup19 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPRR71 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR72 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR73 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR74 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR75 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR76 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRR03C As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavSWR05 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPRP46 As DevExpress.XtraNavBar.NavBarItem
End Class
