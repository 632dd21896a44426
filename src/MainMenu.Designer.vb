Partial Class MainMenu
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.NavBarControl16 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup17 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavPED_LOCK = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarControl6 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup5 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavPERIOD = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRP01 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRD02 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRD03 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR01 = New DevExpress.XtraNavBar.NavBarItem()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.NavBarControl13 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup14 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavPND91_Edit2 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavSWR03_EDIT = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarControl11 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup12 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavPRR53 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR54 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR55 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR56 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR57 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR58 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarControl4 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup6 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavPRP06 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRP06_LOCK = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR05A = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR05 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRP02 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR02 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRP03A = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRP04 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRP17 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRP46 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarControl1 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup1 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavPRR03 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR03B = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR03C = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR04A = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR03A = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR46 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR46A = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR10 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR17 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR17A = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR32 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR36 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavGLDATA = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavGL01HO = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavGL02BR = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavGL03NN = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavGL04SRI = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPER60 = New DevExpress.XtraNavBar.NavBarItem()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.NavBarControl3 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup4 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavPRP13 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRD05 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR38 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR39 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR40 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR41 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR61 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavSWR02 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavSWR03 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavSWR04 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavSWR05 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarControl2 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup3 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavPRP05 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRD03_2 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR06 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR07 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR11 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR11C = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR32_2 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR11D = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRD09 = New DevExpress.XtraNavBar.NavBarItem()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.NavBarControl18 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup19 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavPRR71 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR72 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR73 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR74 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR75 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR76 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarControl17 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup18 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavPRR65 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarControl7 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup8 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavPRR20 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR29B = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR50 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR51 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR47 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR47_1 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRP03C = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRP03D = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR22 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR23 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR24 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR25 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR47A = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRP09B = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarControl5 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup7 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavPRP07 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRP16 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRP08 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRP09 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRP03B = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR21 = New DevExpress.XtraNavBar.NavBarItem()
        Me.XtraTabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.NavBarControl15 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup16 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavPRR62 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR63 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR64 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRD10 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarControl14 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup15 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavPRR60 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarControl12 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup13 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavTAX91 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavTAX92 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR52 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR52A = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarControl10 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup11 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavLEK01 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavLEK10 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavLEK03 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavLEK05 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavLEK04 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavLEK02 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarControl9 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup10 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavPEP01 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPED01 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPER01 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPER05 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPER06 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRP15 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRP15B = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRP15C = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPER15 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPEP15 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPER55 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRP18 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRP47 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarControl8 = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGroup9 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavPRR18 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR19 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR59 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR29 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR30D = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRP11 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR37 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR37B = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavPRR37E = New DevExpress.XtraNavBar.NavBarItem()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LblCurrentConnection = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LblLoginUser = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.NavBarGroup2 = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarItem6 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem7 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem8 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem9 = New DevExpress.XtraNavBar.NavBarItem()
        Me.NavBarItem10 = New DevExpress.XtraNavBar.NavBarItem()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.NavBarControl16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.NavBarControl13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.NavBarControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.NavBarControl18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage5.SuspendLayout()
        CType(Me.NavBarControl15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavBarControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.AppearancePage.Header.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabControl1.AppearancePage.Header.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.Header.Options.UseTextOptions = True
        Me.XtraTabControl1.AppearancePage.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 55)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(854, 550)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage4, Me.XtraTabPage5})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.NavBarControl16)
        Me.XtraTabPage1.Controls.Add(Me.NavBarControl6)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(845, 514)
        Me.XtraTabPage1.Text = "Master Data"
        '
        'NavBarControl16
        '
        Me.NavBarControl16.ActiveGroup = Me.NavBarGroup17
        Me.NavBarControl16.Appearance.GroupHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl16.Appearance.GroupHeader.Options.UseFont = True
        Me.NavBarControl16.Appearance.Item.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl16.Appearance.Item.Options.UseFont = True
        Me.NavBarControl16.Appearance.ItemHotTracked.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl16.Appearance.ItemHotTracked.Options.UseFont = True
        Me.NavBarControl16.Appearance.ItemPressed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl16.Appearance.ItemPressed.Options.UseFont = True
        Me.NavBarControl16.Appearance.NavigationPaneHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl16.Appearance.NavigationPaneHeader.Options.UseFont = True
        Me.NavBarControl16.DragDropFlags = CType(0, DevExpress.XtraNavBar.NavBarDragDrop)
        Me.NavBarControl16.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup17})
        Me.NavBarControl16.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPED_LOCK})
        Me.NavBarControl16.Location = New System.Drawing.Point(450, 20)
        Me.NavBarControl16.Name = "NavBarControl16"
        Me.NavBarControl16.Size = New System.Drawing.Size(363, 143)
        Me.NavBarControl16.TabIndex = 2
        Me.NavBarControl16.Text = "NavBarControl1"
        '
        'NavBarGroup17
        '
        Me.NavBarGroup17.Caption = "LOCK/UNLOCK SALARY [MONTH/YEAR]"
        Me.NavBarGroup17.Expanded = True
        Me.NavBarGroup17.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPED_LOCK)})
        Me.NavBarGroup17.Name = "NavBarGroup17"
        '
        'NavPED_LOCK
        '
        Me.NavPED_LOCK.Caption = "[PED_LOCK] SALARY LOCK MONTH YEAR"
        Me.NavPED_LOCK.Name = "NavPED_LOCK"
        '
        'NavBarControl6
        '
        Me.NavBarControl6.ActiveGroup = Me.NavBarGroup5
        Me.NavBarControl6.Appearance.GroupHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl6.Appearance.GroupHeader.Options.UseFont = True
        Me.NavBarControl6.Appearance.Item.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl6.Appearance.Item.Options.UseFont = True
        Me.NavBarControl6.Appearance.ItemHotTracked.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl6.Appearance.ItemHotTracked.Options.UseFont = True
        Me.NavBarControl6.Appearance.ItemPressed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl6.Appearance.ItemPressed.Options.UseFont = True
        Me.NavBarControl6.Appearance.NavigationPaneHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl6.Appearance.NavigationPaneHeader.Options.UseFont = True
        Me.NavBarControl6.DragDropFlags = CType(0, DevExpress.XtraNavBar.NavBarDragDrop)
        Me.NavBarControl6.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup5})
        Me.NavBarControl6.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPERIOD, Me.NavPRP01, Me.NavPRD02, Me.NavPRD03, Me.NavPRR01})
        Me.NavBarControl6.Location = New System.Drawing.Point(70, 20)
        Me.NavBarControl6.Name = "NavBarControl6"
        Me.NavBarControl6.Size = New System.Drawing.Size(363, 143)
        Me.NavBarControl6.TabIndex = 1
        Me.NavBarControl6.Text = "NavBarControl1"
        '
        'NavBarGroup5
        '
        Me.NavBarGroup5.Caption = "ปรับปรุงแฟ้มพิมพ์ตรวจสอบ"
        Me.NavBarGroup5.Expanded = True
        Me.NavBarGroup5.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPERIOD), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP01), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRD02), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRD03), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR01)})
        Me.NavBarGroup5.Name = "NavBarGroup5"
        '
        'NavPERIOD
        '
        Me.NavPERIOD.Caption = "[PERIOD] กำหนดวันที่ประจำงวดทั้งปี"
        Me.NavPERIOD.Name = "NavPERIOD"
        '
        'NavPRP01
        '
        Me.NavPRP01.Caption = "[PRP01] ปรับปรุงแฟ้มลดหย่อนภาษี"
        Me.NavPRP01.Name = "NavPRP01"
        '
        'NavPRD02
        '
        Me.NavPRD02.Caption = "[PRD02] ปรับปรุงแฟ้มการจ่ายค่าแรง ปจง."
        Me.NavPRD02.Name = "NavPRD02"
        '
        'NavPRD03
        '
        Me.NavPRD03.Caption = "[PRD03] ปรับปรุงแฟ้มเงินสะสม ปจด."
        Me.NavPRD03.Name = "NavPRD03"
        '
        'NavPRR01
        '
        Me.NavPRR01.Caption = "[PRR01] พิมพ์ตรวจสอบแฟ้มลดหย่อน"
        Me.NavPRR01.Name = "NavPRR01"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.NavBarControl13)
        Me.XtraTabPage2.Controls.Add(Me.NavBarControl11)
        Me.XtraTabPage2.Controls.Add(Me.NavBarControl4)
        Me.XtraTabPage2.Controls.Add(Me.NavBarControl1)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(845, 514)
        Me.XtraTabPage2.Text = "Salary"
        '
        'NavBarControl13
        '
        Me.NavBarControl13.ActiveGroup = Me.NavBarGroup14
        Me.NavBarControl13.Appearance.Item.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl13.Appearance.Item.Options.UseFont = True
        Me.NavBarControl13.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup14})
        Me.NavBarControl13.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPND91_Edit2, Me.NavSWR03_EDIT})
        Me.NavBarControl13.Location = New System.Drawing.Point(440, 378)
        Me.NavBarControl13.Name = "NavBarControl13"
        Me.NavBarControl13.Size = New System.Drawing.Size(363, 123)
        Me.NavBarControl13.TabIndex = 5
        Me.NavBarControl13.Text = "เอกสาร VISA"
        '
        'NavBarGroup14
        '
        Me.NavBarGroup14.Caption = "เอกสาร VISA"
        Me.NavBarGroup14.Expanded = True
        Me.NavBarGroup14.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPND91_Edit2), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavSWR03_EDIT)})
        Me.NavBarGroup14.Name = "NavBarGroup14"
        '
        'NavPND91_Edit2
        '
        Me.NavPND91_Edit2.Caption = "[PND91_EDIT2]  ภงด.91 สำหรับขอวีซ่า"
        Me.NavPND91_Edit2.Name = "NavPND91_Edit2"
        '
        'NavSWR03_EDIT
        '
        Me.NavSWR03_EDIT.Caption = "[SWR03_EDIT]  เอกสารประกันสังคมสำหรับขอวีซ่ า"
        Me.NavSWR03_EDIT.Name = "NavSWR03_EDIT"
        '
        'NavBarControl11
        '
        Me.NavBarControl11.ActiveGroup = Nothing
        Me.NavBarControl11.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup12})
        Me.NavBarControl11.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPRR53, Me.NavPRR54, Me.NavPRR55, Me.NavPRR56, Me.NavPRR57, Me.NavPRR58})
        Me.NavBarControl11.Location = New System.Drawing.Point(59, 327)
        Me.NavBarControl11.Name = "NavBarControl11"
        Me.NavBarControl11.Size = New System.Drawing.Size(363, 104)
        Me.NavBarControl11.TabIndex = 4
        Me.NavBarControl11.Text = "NavBarControl11"
        '
        'NavBarGroup12
        '
        Me.NavBarGroup12.Caption = "รายงานตรวจสอบ"
        Me.NavBarGroup12.Expanded = True
        Me.NavBarGroup12.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR53), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR54), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR55), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR56), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR57), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR58)})
        Me.NavBarGroup12.Name = "NavBarGroup12"
        Me.NavBarGroup12.Visible = False
        '
        'NavPRR53
        '
        Me.NavPRR53.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavPRR53.Appearance.Options.UseFont = True
        Me.NavPRR53.Caption = "PRR53 CHECK RESIGN EMPLOYEE"
        Me.NavPRR53.Name = "NavPRR53"
        '
        'NavPRR54
        '
        Me.NavPRR54.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavPRR54.Appearance.Options.UseFont = True
        Me.NavPRR54.Caption = "PRR54 CHECK PROVIDENT-SALARY"
        Me.NavPRR54.Name = "NavPRR54"
        '
        'NavPRR55
        '
        Me.NavPRR55.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavPRR55.Appearance.Options.UseFont = True
        Me.NavPRR55.Caption = "PRR55 CHECK OTHER EXP"
        Me.NavPRR55.Name = "NavPRR55"
        '
        'NavPRR56
        '
        Me.NavPRR56.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavPRR56.Appearance.Options.UseFont = True
        Me.NavPRR56.Caption = "PRR56 CHECK NEW EMPLOYEE"
        Me.NavPRR56.Name = "NavPRR56"
        '
        'NavPRR57
        '
        Me.NavPRR57.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavPRR57.Appearance.Options.UseFont = True
        Me.NavPRR57.Caption = "PRR57 CHECK EXTRA INCOME"
        Me.NavPRR57.Name = "NavPRR57"
        '
        'NavPRR58
        '
        Me.NavPRR58.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavPRR58.Appearance.Options.UseFont = True
        Me.NavPRR58.Caption = "PRR58 CHECK DAMAGE EXP"
        Me.NavPRR58.Name = "NavPRR58"
        '
        'NavBarControl4
        '
        Me.NavBarControl4.ActiveGroup = Me.NavBarGroup6
        Me.NavBarControl4.Appearance.GroupHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl4.Appearance.GroupHeader.Options.UseFont = True
        Me.NavBarControl4.Appearance.Item.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl4.Appearance.Item.Options.UseFont = True
        Me.NavBarControl4.Appearance.ItemHotTracked.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl4.Appearance.ItemHotTracked.Options.UseFont = True
        Me.NavBarControl4.Appearance.ItemPressed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl4.Appearance.ItemPressed.Options.UseFont = True
        Me.NavBarControl4.Appearance.NavigationPaneHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl4.Appearance.NavigationPaneHeader.Options.UseFont = True
        Me.NavBarControl4.DragDropFlags = CType(0, DevExpress.XtraNavBar.NavBarDragDrop)
        Me.NavBarControl4.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup6})
        Me.NavBarControl4.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPRP06, Me.NavPRR05A, Me.NavPRR05, Me.NavPRP02, Me.NavPRR02, Me.NavPRP03A, Me.NavPRP04, Me.NavPRP06_LOCK, Me.NavPRP17, Me.NavPRP46})
        Me.NavBarControl4.Location = New System.Drawing.Point(59, 20)
        Me.NavBarControl4.Name = "NavBarControl4"
        Me.NavBarControl4.Size = New System.Drawing.Size(363, 301)
        Me.NavBarControl4.TabIndex = 3
        Me.NavBarControl4.Text = "NavBarControl1"
        '
        'NavBarGroup6
        '
        Me.NavBarGroup6.Caption = "การทำงานประจำงวด"
        Me.NavBarGroup6.Expanded = True
        Me.NavBarGroup6.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP06), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP06_LOCK), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR05A), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR05), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP02), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR02), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP03A), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP04), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP17), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP46)})
        Me.NavBarGroup6.Name = "NavBarGroup6"
        '
        'NavPRP06
        '
        Me.NavPRP06.Caption = "[PRP06] โอนข้อมูลบุคคล->บัญชี"
        Me.NavPRP06.Name = "NavPRP06"
        '
        'NavPRP06_LOCK
        '
        Me.NavPRP06_LOCK.Caption = "[PRP06_LOCK] Payroll Lock"
        Me.NavPRP06_LOCK.Name = "NavPRP06_LOCK"
        '
        'NavPRR05A
        '
        Me.NavPRR05A.Caption = "[PRR05A] บันทึกข้อมูลลง Diskette (ATM)"
        Me.NavPRR05A.Name = "NavPRR05A"
        '
        'NavPRR05
        '
        Me.NavPRR05.Caption = "[PRR05] พิมพ์รายงานการนำเงินเข้า ATM"
        Me.NavPRR05.Name = "NavPRR05"
        '
        'NavPRP02
        '
        Me.NavPRP02.Caption = "[PRP02] กรอกลาหยุด ล่วงเวลา เงินหัก"
        Me.NavPRP02.Name = "NavPRP02"
        '
        'NavPRR02
        '
        Me.NavPRR02.Caption = "[PRR02] พิมพ์ตรวจสอบการกรอก PRD02"
        Me.NavPRR02.Name = "NavPRR02"
        '
        'NavPRP03A
        '
        Me.NavPRP03A.Caption = "[PRP03A] คำนวณค่าแรง ภาษี ประจำงวด"
        Me.NavPRP03A.Name = "NavPRP03A"
        '
        'NavPRP04
        '
        Me.NavPRP04.Caption = "[PRP04] แก้ไขข้อมูลค่าแรง หลังคำนวณ"
        Me.NavPRP04.Name = "NavPRP04"
        '
        'NavPRP17
        '
        Me.NavPRP17.Caption = "[PRP17] คำนวณ ภาษีหลังการแก้ไข"
        Me.NavPRP17.Name = "NavPRP17"
        '
        'NavPRP46
        '
        Me.NavPRP46.Caption = "[PRP46] บันทึกข้อมูลภงด.1 สำหรับส่ง E-Filing"
        Me.NavPRP46.Name = "NavPRP46"
        '
        'NavBarControl1
        '
        Me.NavBarControl1.ActiveGroup = Me.NavBarGroup1
        Me.NavBarControl1.Appearance.GroupHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl1.Appearance.GroupHeader.Options.UseFont = True
        Me.NavBarControl1.Appearance.Item.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl1.Appearance.Item.Options.UseFont = True
        Me.NavBarControl1.Appearance.ItemHotTracked.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl1.Appearance.ItemHotTracked.Options.UseFont = True
        Me.NavBarControl1.Appearance.ItemPressed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl1.Appearance.ItemPressed.Options.UseFont = True
        Me.NavBarControl1.Appearance.NavigationPaneHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl1.Appearance.NavigationPaneHeader.Options.UseFont = True
        Me.NavBarControl1.DragDropFlags = CType(0, DevExpress.XtraNavBar.NavBarDragDrop)
        Me.NavBarControl1.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup1})
        Me.NavBarControl1.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPRR03, Me.NavPRR04A, Me.NavPRR03A, Me.NavPRR46, Me.NavPRR10, Me.NavPRR17, Me.NavPRR17A, Me.NavPRR32, Me.NavPRR36, Me.NavGL01HO, Me.NavGL02BR, Me.NavGL03NN, Me.NavGLDATA, Me.NavPER60, Me.NavPRR46A, Me.NavGL04SRI, Me.NavPRR03B, Me.NavPRR03C})
        Me.NavBarControl1.Location = New System.Drawing.Point(440, 20)
        Me.NavBarControl1.Name = "NavBarControl1"
        Me.NavBarControl1.Size = New System.Drawing.Size(363, 352)
        Me.NavBarControl1.TabIndex = 2
        Me.NavBarControl1.Text = "NavBarControl1"
        '
        'NavBarGroup1
        '
        Me.NavBarGroup1.Caption = "รายงานต่างๆ"
        Me.NavBarGroup1.Expanded = True
        Me.NavBarGroup1.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR03), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR03B), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR03C), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR04A), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR03A), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR46), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR46A), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR10), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR17), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR17A), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR32), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR36), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavGLDATA), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavGL01HO), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavGL02BR), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavGL03NN), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavGL04SRI), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPER60)})
        Me.NavBarGroup1.Name = "NavBarGroup1"
        '
        'NavPRR03
        '
        Me.NavPRR03.Caption = "[PRR03] พิมพ์รายงานค่าแรงประจำงวด"
        Me.NavPRR03.Name = "NavPRR03"
        '
        'NavPRR03B
        '
        Me.NavPRR03B.Caption = "[PRR03B] พิมพ์รายงานค่าแรงประจำงวด ENG"
        Me.NavPRR03B.Name = "NavPRR03B"
        '
        'NavPRR03C
        '
        Me.NavPRR03C.Caption = "[PRR03C] รายงานตรวจสอบเลขที่บัญชีธนาคารและจำนวนชั่วโมง OT "
        Me.NavPRR03C.Name = "NavPRR03C"
        '
        'NavPRR04A
        '
        Me.NavPRR04A.Caption = "[PRR04A] พิมพ์ใบจ่ายค่าแรงประจำงวด"
        Me.NavPRR04A.Name = "NavPRR04A"
        '
        'NavPRR03A
        '
        Me.NavPRR03A.Caption = "[PRR03A] SALARY & WAGE REPORT"
        Me.NavPRR03A.Name = "NavPRR03A"
        '
        'NavPRR46
        '
        Me.NavPRR46.Caption = "[PRR46] พิมพ์รายงาน ภงด.1, ภงด.1ก"
        Me.NavPRR46.Name = "NavPRR46"
        '
        'NavPRR46A
        '
        Me.NavPRR46A.Caption = "[PRR46A] พิมพ์รายงาน ภงด.1 ภงด.1ก (ย้อนหลัง)"
        Me.NavPRR46A.Name = "NavPRR46A"
        '
        'NavPRR10
        '
        Me.NavPRR10.Caption = "[PRR10] พิมพ์ยอดจ่ายตามหน่วยงานต่างๆ"
        Me.NavPRR10.Name = "NavPRR10"
        '
        'NavPRR17
        '
        Me.NavPRR17.Caption = "[PRR17] พิมพ์รายได้พนักงานประจำปี"
        Me.NavPRR17.Name = "NavPRR17"
        '
        'NavPRR17A
        '
        Me.NavPRR17A.Caption = "[PRR17A] พิมพ์การคำนวณภาษีงวดต้องการ"
        Me.NavPRR17A.Name = "NavPRR17A"
        '
        'NavPRR32
        '
        Me.NavPRR32.Caption = "[PRR32] พิมพ์รายละเอียดเงินสะสม"
        Me.NavPRR32.Name = "NavPRR32"
        '
        'NavPRR36
        '
        Me.NavPRR36.Caption = "[PRR36] ตรวจสอบรายงาน ภงด.1"
        Me.NavPRR36.Name = "NavPRR36"
        '
        'NavGLDATA
        '
        Me.NavGLDATA.Caption = "[GLDATA] ข้อมูลสำหรับบัญชีเงินเดือน  GL"
        Me.NavGLDATA.Name = "NavGLDATA"
        '
        'NavGL01HO
        '
        Me.NavGL01HO.Caption = "[GL01HO] บัญชีเงินเดือน GL สำโรง"
        Me.NavGL01HO.Name = "NavGL01HO"
        Me.NavGL01HO.Visible = False
        '
        'NavGL02BR
        '
        Me.NavGL02BR.Caption = "[GL02BR] บัญชีเงินเดือน GL เวลโกรว์"
        Me.NavGL02BR.Name = "NavGL02BR"
        Me.NavGL02BR.Visible = False
        '
        'NavGL03NN
        '
        Me.NavGL03NN.Caption = "[GL03NN] บัญชีเงินเดือน GL นวนคร"
        Me.NavGL03NN.Name = "NavGL03NN"
        Me.NavGL03NN.Visible = False
        '
        'NavGL04SRI
        '
        Me.NavGL04SRI.Caption = "[GL04SRI] บัญชีเงินเดือน GL (ศรีราชา)"
        Me.NavGL04SRI.Name = "NavGL04SRI"
        Me.NavGL04SRI.Visible = False
        '
        'NavPER60
        '
        Me.NavPER60.Caption = "[PER60] รายละเอียดการหักลดหย่อนภาษีประจำปี"
        Me.NavPER60.Name = "NavPER60"
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.NavBarControl3)
        Me.XtraTabPage3.Controls.Add(Me.NavBarControl2)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(845, 514)
        Me.XtraTabPage3.Text = "Fund && SSO"
        '
        'NavBarControl3
        '
        Me.NavBarControl3.ActiveGroup = Me.NavBarGroup4
        Me.NavBarControl3.Appearance.GroupHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl3.Appearance.GroupHeader.Options.UseFont = True
        Me.NavBarControl3.Appearance.Item.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl3.Appearance.Item.Options.UseFont = True
        Me.NavBarControl3.Appearance.ItemHotTracked.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl3.Appearance.ItemHotTracked.Options.UseFont = True
        Me.NavBarControl3.Appearance.ItemPressed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl3.Appearance.ItemPressed.Options.UseFont = True
        Me.NavBarControl3.Appearance.NavigationPaneHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl3.Appearance.NavigationPaneHeader.Options.UseFont = True
        Me.NavBarControl3.DragDropFlags = CType(0, DevExpress.XtraNavBar.NavBarDragDrop)
        Me.NavBarControl3.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup4})
        Me.NavBarControl3.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPRP13, Me.NavPRD05, Me.NavPRR38, Me.NavPRR39, Me.NavPRR40, Me.NavPRR41, Me.NavSWR02, Me.NavSWR03, Me.NavSWR04, Me.NavPRR61, Me.NavSWR05})
        Me.NavBarControl3.Location = New System.Drawing.Point(428, 20)
        Me.NavBarControl3.Name = "NavBarControl3"
        Me.NavBarControl3.Size = New System.Drawing.Size(363, 273)
        Me.NavBarControl3.TabIndex = 2
        Me.NavBarControl3.Text = "NavBarControl1"
        '
        'NavBarGroup4
        '
        Me.NavBarGroup4.Caption = "เงินประกันสังคม"
        Me.NavBarGroup4.Expanded = True
        Me.NavBarGroup4.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP13), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRD05), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR38), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR39), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR40), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR41), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR61), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavSWR02), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavSWR03), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavSWR04), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavSWR05)})
        Me.NavBarGroup4.Name = "NavBarGroup4"
        '
        'NavPRP13
        '
        Me.NavPRP13.Caption = "[PRP13] ประมวลผลเงินประกันสังคม ปจด."
        Me.NavPRP13.Name = "NavPRP13"
        '
        'NavPRD05
        '
        Me.NavPRD05.Caption = "[PRD05] ปรับปรุงแฟ้มเงินประกันสังคม"
        Me.NavPRD05.Name = "NavPRD05"
        '
        'NavPRR38
        '
        Me.NavPRR38.Caption = "[PRR38] พิมพ์รายการแสดงการส่งเงินสมทบ"
        Me.NavPRR38.Name = "NavPRR38"
        '
        'NavPRR39
        '
        Me.NavPRR39.Caption = "[PRR39] หนังสือรับรองการหักเงินสมทบ"
        Me.NavPRR39.Name = "NavPRR39"
        '
        'NavPRR40
        '
        Me.NavPRR40.Caption = "[PRR40] LIST ข้อมูลเงินประกันสังคม"
        Me.NavPRR40.Name = "NavPRR40"
        '
        'NavPRR41
        '
        Me.NavPRR41.Caption = "[PRR41] หนังสือรับรองการหัก(คนลาออก)"
        Me.NavPRR41.Name = "NavPRR41"
        '
        'NavPRR61
        '
        Me.NavPRR61.Caption = "[PRR61] SSO REPORT2"
        Me.NavPRR61.Name = "NavPRR61"
        '
        'NavSWR02
        '
        Me.NavSWR02.Caption = "[SWR02] บันทึกข้อมูลลง Diskette ส่ง สปส."
        Me.NavSWR02.Name = "NavSWR02"
        '
        'NavSWR03
        '
        Me.NavSWR03.Caption = "[SWR03] พิมพ์ตรวจสอบข้อมูล สปส."
        Me.NavSWR03.Name = "NavSWR03"
        '
        'NavSWR04
        '
        Me.NavSWR04.Caption = "[SWR04] พิมพ์สรุปเงินเดือนเกิน 20000 ส่งประกันสังคม"
        Me.NavSWR04.Name = "NavSWR04"
        '
        'NavSWR05
        '
        Me.NavSWR05.Caption = "[SWR05] บันทึกข้อมูลประกันสังคม E-Filing"
        Me.NavSWR05.Name = "NavSWR05"
        '
        'NavBarControl2
        '
        Me.NavBarControl2.ActiveGroup = Me.NavBarGroup3
        Me.NavBarControl2.Appearance.GroupHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl2.Appearance.GroupHeader.Options.UseFont = True
        Me.NavBarControl2.Appearance.Item.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl2.Appearance.Item.Options.UseFont = True
        Me.NavBarControl2.Appearance.ItemHotTracked.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl2.Appearance.ItemHotTracked.Options.UseFont = True
        Me.NavBarControl2.Appearance.ItemPressed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl2.Appearance.ItemPressed.Options.UseFont = True
        Me.NavBarControl2.Appearance.NavigationPaneHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl2.Appearance.NavigationPaneHeader.Options.UseFont = True
        Me.NavBarControl2.DragDropFlags = CType(0, DevExpress.XtraNavBar.NavBarDragDrop)
        Me.NavBarControl2.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup3})
        Me.NavBarControl2.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPRP05, Me.NavPRD03_2, Me.NavPRR06, Me.NavPRR07, Me.NavPRR11, Me.NavPRR32_2, Me.NavPRR11D, Me.NavPRR11C, Me.NavPRD09})
        Me.NavBarControl2.Location = New System.Drawing.Point(40, 20)
        Me.NavBarControl2.Name = "NavBarControl2"
        Me.NavBarControl2.Size = New System.Drawing.Size(363, 227)
        Me.NavBarControl2.TabIndex = 2
        Me.NavBarControl2.Text = "NavBarControl1"
        '
        'NavBarGroup3
        '
        Me.NavBarGroup3.Caption = "เงินสะสม"
        Me.NavBarGroup3.Expanded = True
        Me.NavBarGroup3.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP05), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRD03_2), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR06), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR07), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR11), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR11C), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR32_2), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR11D), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRD09)})
        Me.NavBarGroup3.Name = "NavBarGroup3"
        '
        'NavPRP05
        '
        Me.NavPRP05.Caption = "[PRP05] เก็บข้อมูลเข้าแฟ้มสะสม"
        Me.NavPRP05.Name = "NavPRP05"
        '
        'NavPRD03_2
        '
        Me.NavPRD03_2.Caption = "[PRD03] ปรับปรุงแฟ้มเงินสะสม"
        Me.NavPRD03_2.Name = "NavPRD03_2"
        '
        'NavPRR06
        '
        Me.NavPRR06.Caption = "[PRR06] พิมพ์เงินสะสมสมทบประจำเดือน"
        Me.NavPRR06.Name = "NavPRR06"
        '
        'NavPRR07
        '
        Me.NavPRR07.Caption = "[PRR07] พิมพ์เงินสะสมสมทบผู้เข้า"
        Me.NavPRR07.Name = "NavPRR07"
        '
        'NavPRR11
        '
        Me.NavPRR11.Caption = "[PRR11] พิมพ์รายงานส่งภัทรฯ"
        Me.NavPRR11.Name = "NavPRR11"
        '
        'NavPRR11C
        '
        Me.NavPRR11C.Caption = "[PRR11C] พิมพ์รายงานส่งภัทรฯ"
        Me.NavPRR11C.Name = "NavPRR11C"
        '
        'NavPRR32_2
        '
        Me.NavPRR32_2.Caption = "[PRR32] พิมพ์รายละเอียดเงินสะสม"
        Me.NavPRR32_2.Name = "NavPRR32_2"
        '
        'NavPRR11D
        '
        Me.NavPRR11D.Caption = "[PRR11D] เก็บข้อมูลลง Diskette ส่งภัทรฯ"
        Me.NavPRR11D.Name = "NavPRR11D"
        '
        'NavPRD09
        '
        Me.NavPRD09.Caption = "[PRD09] ยกยอดข้อมูลเงินสะสมขึ้นปีใหม่"
        Me.NavPRD09.Name = "NavPRD09"
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.NavBarControl18)
        Me.XtraTabPage4.Controls.Add(Me.NavBarControl17)
        Me.XtraTabPage4.Controls.Add(Me.NavBarControl7)
        Me.XtraTabPage4.Controls.Add(Me.NavBarControl5)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(845, 514)
        Me.XtraTabPage4.Text = "Bonus"
        '
        'NavBarControl18
        '
        Me.NavBarControl18.ActiveGroup = Me.NavBarGroup19
        Me.NavBarControl18.Appearance.GroupHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl18.Appearance.GroupHeader.Options.UseFont = True
        Me.NavBarControl18.Appearance.Item.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl18.Appearance.Item.Options.UseFont = True
        Me.NavBarControl18.Appearance.ItemHotTracked.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl18.Appearance.ItemHotTracked.Options.UseFont = True
        Me.NavBarControl18.Appearance.ItemPressed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl18.Appearance.ItemPressed.Options.UseFont = True
        Me.NavBarControl18.Appearance.NavigationPaneHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl18.Appearance.NavigationPaneHeader.Options.UseFont = True
        Me.NavBarControl18.DragDropFlags = CType(0, DevExpress.XtraNavBar.NavBarDragDrop)
        Me.NavBarControl18.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup19})
        Me.NavBarControl18.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPRR71, Me.NavPRR72, Me.NavPRR73, Me.NavPRR74, Me.NavPRR75, Me.NavPRR76})
        Me.NavBarControl18.Location = New System.Drawing.Point(45, 234)
        Me.NavBarControl18.Name = "NavBarControl18"
        Me.NavBarControl18.Size = New System.Drawing.Size(363, 163)
        Me.NavBarControl18.TabIndex = 4
        Me.NavBarControl18.Text = "NavBarControl1"
        '
        'NavBarGroup19
        '
        Me.NavBarGroup19.Caption = "Grade History"
        Me.NavBarGroup19.Expanded = True
        Me.NavBarGroup19.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR71), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR72), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR73), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR74), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR75), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR76)})
        Me.NavBarGroup19.Name = "NavBarGroup19"
        '
        'NavPRR71
        '
        Me.NavPRR71.Caption = "[PRR71] ADMIN GRADE HISTORY"
        Me.NavPRR71.Name = "NavPRR71"
        '
        'NavPRR72
        '
        Me.NavPRR72.Caption = "[PRR72] BUSINESS GRADE HISTORY"
        Me.NavPRR72.Name = "NavPRR72"
        '
        'NavPRR73
        '
        Me.NavPRR73.Caption = "[PRR73] ENGINEER GRADE HISTORY"
        Me.NavPRR73.Name = "NavPRR73"
        '
        'NavPRR74
        '
        Me.NavPRR74.Caption = "[PRR74] SAFETY GRADE HISTORY"
        Me.NavPRR74.Name = "NavPRR74"
        '
        'NavPRR75
        '
        Me.NavPRR75.Caption = "[PRR75] UNIVERSITY GRADE HISTORY"
        Me.NavPRR75.Name = "NavPRR75"
        '
        'NavPRR76
        '
        Me.NavPRR76.Caption = "[PRR76] CHIEF GRADE HISTORY"
        Me.NavPRR76.Name = "NavPRR76"
        '
        'NavBarControl17
        '
        Me.NavBarControl17.ActiveGroup = Me.NavBarGroup18
        Me.NavBarControl17.Appearance.GroupHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl17.Appearance.GroupHeader.Options.UseFont = True
        Me.NavBarControl17.Appearance.Item.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl17.Appearance.Item.Options.UseFont = True
        Me.NavBarControl17.Appearance.ItemHotTracked.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl17.Appearance.ItemHotTracked.Options.UseFont = True
        Me.NavBarControl17.Appearance.ItemPressed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl17.Appearance.ItemPressed.Options.UseFont = True
        Me.NavBarControl17.Appearance.NavigationPaneHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl17.Appearance.NavigationPaneHeader.Options.UseFont = True
        Me.NavBarControl17.DragDropFlags = CType(0, DevExpress.XtraNavBar.NavBarDragDrop)
        Me.NavBarControl17.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup18})
        Me.NavBarControl17.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPRR65})
        Me.NavBarControl17.Location = New System.Drawing.Point(45, 169)
        Me.NavBarControl17.Name = "NavBarControl17"
        Me.NavBarControl17.Size = New System.Drawing.Size(363, 59)
        Me.NavBarControl17.TabIndex = 3
        Me.NavBarControl17.Text = "NavBarControl1"
        '
        'NavBarGroup18
        '
        Me.NavBarGroup18.Caption = "รายงานสรุปวันหยุด"
        Me.NavBarGroup18.Expanded = True
        Me.NavBarGroup18.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR65)})
        Me.NavBarGroup18.Name = "NavBarGroup18"
        '
        'NavPRR65
        '
        Me.NavPRR65.Caption = "[PRR65] TOTAL ABSENT FOR BONUS"
        Me.NavPRR65.Name = "NavPRR65"
        '
        'NavBarControl7
        '
        Me.NavBarControl7.ActiveGroup = Me.NavBarGroup8
        Me.NavBarControl7.Appearance.GroupHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl7.Appearance.GroupHeader.Options.UseFont = True
        Me.NavBarControl7.Appearance.Item.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl7.Appearance.Item.Options.UseFont = True
        Me.NavBarControl7.Appearance.ItemHotTracked.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl7.Appearance.ItemHotTracked.Options.UseFont = True
        Me.NavBarControl7.Appearance.ItemPressed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl7.Appearance.ItemPressed.Options.UseFont = True
        Me.NavBarControl7.Appearance.NavigationPaneHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl7.Appearance.NavigationPaneHeader.Options.UseFont = True
        Me.NavBarControl7.DragDropFlags = CType(0, DevExpress.XtraNavBar.NavBarDragDrop)
        Me.NavBarControl7.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup8})
        Me.NavBarControl7.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPRP09B, Me.NavPRP03C, Me.NavPRP03D, Me.NavPRR22, Me.NavPRR23, Me.NavPRR24, Me.NavPRR25, Me.NavPRR20, Me.NavPRR29B, Me.NavPRR50, Me.NavPRR47, Me.NavPRR51, Me.NavPRR47_1, Me.NavPRR47A})
        Me.NavBarControl7.Location = New System.Drawing.Point(430, 20)
        Me.NavBarControl7.Name = "NavBarControl7"
        Me.NavBarControl7.Size = New System.Drawing.Size(384, 208)
        Me.NavBarControl7.TabIndex = 2
        Me.NavBarControl7.Text = "NavBarControl1"
        '
        'NavBarGroup8
        '
        Me.NavBarGroup8.Caption = "เงินพิเศษ, เงินรางวัลประจำปี"
        Me.NavBarGroup8.Expanded = True
        Me.NavBarGroup8.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR20), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR29B), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR50), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR51), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR47), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR47_1), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP03C), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP03D), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR22), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR23), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR24), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR25), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR47A)})
        Me.NavBarGroup8.Name = "NavBarGroup8"
        '
        'NavPRR20
        '
        Me.NavPRR20.Caption = "[PRR20] รายงานผู้ได้รับเงินโบนัส เงินรางวัล เงินพิเศษ"
        Me.NavPRR20.Name = "NavPRR20"
        '
        'NavPRR29B
        '
        Me.NavPRR29B.Caption = "[PRR29B] รายงานเงินโบนัส เงินรางวัล เงินพิเศษ ตามแผนก"
        Me.NavPRR29B.Name = "NavPRR29B"
        '
        'NavPRR50
        '
        Me.NavPRR50.Caption = "[PRR50] TOTAL ABSENT FOR BONUS PERIOD"
        Me.NavPRR50.Name = "NavPRR50"
        '
        'NavPRR51
        '
        Me.NavPRR51.Caption = "[PRR51] TOTAL ABSENT FOR BONUS PERIOD 2"
        Me.NavPRR51.Name = "NavPRR51"
        '
        'NavPRR47
        '
        Me.NavPRR47.Caption = "[PRR47] หนังสือรับรองการหักภาษี ณ ที่จ่าย"
        Me.NavPRR47.Name = "NavPRR47"
        '
        'NavPRR47_1
        '
        Me.NavPRR47_1.Caption = "[PRR47] หนังสือรับรองการหักภาษี ณ ที่จ่าย พิมพ์ครั้งละฉบับ"
        Me.NavPRR47_1.Name = "NavPRR47_1"
        '
        'NavPRP03C
        '
        Me.NavPRP03C.Caption = "[PRP03C] คำนวณภาษีเงินรางวัลประจำปี"
        Me.NavPRP03C.Name = "NavPRP03C"
        Me.NavPRP03C.Visible = False
        '
        'NavPRP03D
        '
        Me.NavPRP03D.Caption = "[PRP03D] คำนวณภาษีเงินพิเศษประจำปี"
        Me.NavPRP03D.Name = "NavPRP03D"
        Me.NavPRP03D.Visible = False
        '
        'NavPRR22
        '
        Me.NavPRR22.Caption = "[PRR22] รายงานผู้ได้รับเงินรางวัล"
        Me.NavPRR22.Name = "NavPRR22"
        Me.NavPRR22.Visible = False
        '
        'NavPRR23
        '
        Me.NavPRR23.Caption = "[PRR23] รายงานผู้ได้รับเงินพิเศษ"
        Me.NavPRR23.Name = "NavPRR23"
        Me.NavPRR23.Visible = False
        '
        'NavPRR24
        '
        Me.NavPRR24.Caption = "[PRR24] พิมพ์ SLIP เงินรางวัล"
        Me.NavPRR24.Name = "NavPRR24"
        Me.NavPRR24.Visible = False
        '
        'NavPRR25
        '
        Me.NavPRR25.Caption = "[PRR25] พิมพ์ SLIP เงินพิเศษ"
        Me.NavPRR25.Name = "NavPRR25"
        Me.NavPRR25.Visible = False
        '
        'NavPRR47A
        '
        Me.NavPRR47A.Caption = "[PRR47A] ประมวลผลการหักภาษี ณ  ที่จ่าย"
        Me.NavPRR47A.Name = "NavPRR47A"
        '
        'NavPRP09B
        '
        Me.NavPRP09B.Caption = "[PRP09B] แก้ไขเงินรางวัล/เงินพิเศษ"
        Me.NavPRP09B.Name = "NavPRP09B"
        '
        'NavBarControl5
        '
        Me.NavBarControl5.ActiveGroup = Me.NavBarGroup7
        Me.NavBarControl5.Appearance.GroupHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl5.Appearance.GroupHeader.Options.UseFont = True
        Me.NavBarControl5.Appearance.Item.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl5.Appearance.Item.Options.UseFont = True
        Me.NavBarControl5.Appearance.ItemHotTracked.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl5.Appearance.ItemHotTracked.Options.UseFont = True
        Me.NavBarControl5.Appearance.ItemPressed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl5.Appearance.ItemPressed.Options.UseFont = True
        Me.NavBarControl5.Appearance.NavigationPaneHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl5.Appearance.NavigationPaneHeader.Options.UseFont = True
        Me.NavBarControl5.DragDropFlags = CType(0, DevExpress.XtraNavBar.NavBarDragDrop)
        Me.NavBarControl5.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup7})
        Me.NavBarControl5.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPRP07, Me.NavPRP08, Me.NavPRP09, Me.NavPRP03B, Me.NavPRR21, Me.NavPRP16})
        Me.NavBarControl5.Location = New System.Drawing.Point(45, 20)
        Me.NavBarControl5.Name = "NavBarControl5"
        Me.NavBarControl5.Size = New System.Drawing.Size(363, 143)
        Me.NavBarControl5.TabIndex = 2
        Me.NavBarControl5.Text = "NavBarControl1"
        '
        'NavBarGroup7
        '
        Me.NavBarGroup7.Caption = "เงินโบนัส เงินรางวัล เงินพิเศษ"
        Me.NavBarGroup7.Expanded = True
        Me.NavBarGroup7.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP07), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP16), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP08), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP09), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP03B), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR21)})
        Me.NavBarGroup7.Name = "NavBarGroup7"
        '
        'NavPRP07
        '
        Me.NavPRP07.Caption = "[PRP07] กำหนดอัตราเงินโบนัสเงินรางวัล"
        Me.NavPRP07.Name = "NavPRP07"
        '
        'NavPRP16
        '
        Me.NavPRP16.Caption = "[PRP16] กำหนดอัตรเงินพิเศษประจำปี "
        Me.NavPRP16.Name = "NavPRP16"
        '
        'NavPRP08
        '
        Me.NavPRP08.Caption = "[PRP08] โอนเงินสะสมเข้าแฟ้มลดหย่อน"
        Me.NavPRP08.Name = "NavPRP08"
        Me.NavPRP08.Visible = False
        '
        'NavPRP09
        '
        Me.NavPRP09.Caption = "[PRP09] กรอกแก้ไขข้อมูลเงินโบนัส/เงินรางวัล/เงินพิเศษ"
        Me.NavPRP09.Name = "NavPRP09"
        '
        'NavPRP03B
        '
        Me.NavPRP03B.Caption = "[PRP03B] คำนวณภาษี เงินโบนัส เงินรางวัล เงินพิเศษ"
        Me.NavPRP03B.Name = "NavPRP03B"
        '
        'NavPRR21
        '
        Me.NavPRR21.Caption = "[PRR21] พิมพ์ SLIP เงินโบนัส เงินรางวัล เงินพิเศษ"
        Me.NavPRR21.Name = "NavPRR21"
        '
        'XtraTabPage5
        '
        Me.XtraTabPage5.Controls.Add(Me.NavBarControl15)
        Me.XtraTabPage5.Controls.Add(Me.NavBarControl14)
        Me.XtraTabPage5.Controls.Add(Me.NavBarControl12)
        Me.XtraTabPage5.Controls.Add(Me.NavBarControl10)
        Me.XtraTabPage5.Controls.Add(Me.NavBarControl9)
        Me.XtraTabPage5.Controls.Add(Me.NavBarControl8)
        Me.XtraTabPage5.Name = "XtraTabPage5"
        Me.XtraTabPage5.Size = New System.Drawing.Size(845, 514)
        Me.XtraTabPage5.Text = "Human Resource"
        '
        'NavBarControl15
        '
        Me.NavBarControl15.ActiveGroup = Me.NavBarGroup16
        Me.NavBarControl15.Appearance.GroupHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl15.Appearance.GroupHeader.Options.UseFont = True
        Me.NavBarControl15.Appearance.Item.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl15.Appearance.Item.Options.UseFont = True
        Me.NavBarControl15.Appearance.ItemHotTracked.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl15.Appearance.ItemHotTracked.Options.UseFont = True
        Me.NavBarControl15.Appearance.ItemPressed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl15.Appearance.ItemPressed.Options.UseFont = True
        Me.NavBarControl15.Appearance.NavigationPaneHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl15.Appearance.NavigationPaneHeader.Options.UseFont = True
        Me.NavBarControl15.DragDropFlags = CType(0, DevExpress.XtraNavBar.NavBarDragDrop)
        Me.NavBarControl15.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup16})
        Me.NavBarControl15.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPRR62, Me.NavPRR63, Me.NavPRR64, Me.NavPRD10})
        Me.NavBarControl15.Location = New System.Drawing.Point(427, 351)
        Me.NavBarControl15.Name = "NavBarControl15"
        Me.NavBarControl15.Size = New System.Drawing.Size(400, 99)
        Me.NavBarControl15.TabIndex = 6
        Me.NavBarControl15.Text = "NavBarControl1"
        '
        'NavBarGroup16
        '
        Me.NavBarGroup16.Caption = "Score and Level"
        Me.NavBarGroup16.Expanded = True
        Me.NavBarGroup16.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR62), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR63), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR64), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRD10)})
        Me.NavBarGroup16.Name = "NavBarGroup16"
        '
        'NavPRR62
        '
        Me.NavPRR62.Caption = "[PRR62] SCORE REPORT BY DEPARTMENT"
        Me.NavPRR62.Name = "NavPRR62"
        '
        'NavPRR63
        '
        Me.NavPRR63.Caption = "[PRR63] SCORE REPORT BY EMPLOYEE"
        Me.NavPRR63.Name = "NavPRR63"
        '
        'NavPRR64
        '
        Me.NavPRR64.Caption = "[PRR64] SCORE HISTORY REPORT"
        Me.NavPRR64.Name = "NavPRR64"
        '
        'NavPRD10
        '
        Me.NavPRD10.Caption = "[PRD10] SCORE MASTER DATA"
        Me.NavPRD10.Name = "NavPRD10"
        '
        'NavBarControl14
        '
        Me.NavBarControl14.ActiveGroup = Me.NavBarGroup15
        Me.NavBarControl14.Appearance.GroupHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl14.Appearance.GroupHeader.Options.UseFont = True
        Me.NavBarControl14.Appearance.Item.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl14.Appearance.Item.Options.UseFont = True
        Me.NavBarControl14.Appearance.ItemHotTracked.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl14.Appearance.ItemHotTracked.Options.UseFont = True
        Me.NavBarControl14.Appearance.ItemPressed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl14.Appearance.ItemPressed.Options.UseFont = True
        Me.NavBarControl14.Appearance.NavigationPaneHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl14.Appearance.NavigationPaneHeader.Options.UseFont = True
        Me.NavBarControl14.DragDropFlags = CType(0, DevExpress.XtraNavBar.NavBarDragDrop)
        Me.NavBarControl14.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup15})
        Me.NavBarControl14.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPRR60})
        Me.NavBarControl14.Location = New System.Drawing.Point(427, 289)
        Me.NavBarControl14.Name = "NavBarControl14"
        Me.NavBarControl14.Size = New System.Drawing.Size(400, 62)
        Me.NavBarControl14.TabIndex = 5
        Me.NavBarControl14.Text = "NavBarControl1"
        '
        'NavBarGroup15
        '
        Me.NavBarGroup15.Caption = "งานบุคคล2"
        Me.NavBarGroup15.Expanded = True
        Me.NavBarGroup15.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR60)})
        Me.NavBarGroup15.Name = "NavBarGroup15"
        '
        'NavPRR60
        '
        Me.NavPRR60.Caption = "PRR60 หนังสือรับรองเงินเดือน"
        Me.NavPRR60.Name = "NavPRR60"
        '
        'NavBarControl12
        '
        Me.NavBarControl12.ActiveGroup = Me.NavBarGroup13
        Me.NavBarControl12.Appearance.GroupHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl12.Appearance.GroupHeader.Options.UseFont = True
        Me.NavBarControl12.Appearance.Item.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl12.Appearance.Item.Options.UseFont = True
        Me.NavBarControl12.Appearance.ItemHotTracked.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl12.Appearance.ItemHotTracked.Options.UseFont = True
        Me.NavBarControl12.Appearance.ItemPressed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl12.Appearance.ItemPressed.Options.UseFont = True
        Me.NavBarControl12.Appearance.NavigationPaneHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl12.Appearance.NavigationPaneHeader.Options.UseFont = True
        Me.NavBarControl12.DragDropFlags = CType(0, DevExpress.XtraNavBar.NavBarDragDrop)
        Me.NavBarControl12.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup13})
        Me.NavBarControl12.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavTAX91, Me.NavPRR52, Me.NavTAX92, Me.NavPRR52A})
        Me.NavBarControl12.Location = New System.Drawing.Point(427, 168)
        Me.NavBarControl12.Name = "NavBarControl12"
        Me.NavBarControl12.Size = New System.Drawing.Size(400, 124)
        Me.NavBarControl12.TabIndex = 4
        Me.NavBarControl12.Text = "NavBarControl1"
        '
        'NavBarGroup13
        '
        Me.NavBarGroup13.Caption = "การทำงานพิเศษ"
        Me.NavBarGroup13.Expanded = True
        Me.NavBarGroup13.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavTAX91), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavTAX92), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR52), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR52A)})
        Me.NavBarGroup13.Name = "NavBarGroup13"
        '
        'NavTAX91
        '
        Me.NavTAX91.Caption = "[TAX91] เขียน Text File สำหรับยื่นแบบ ภ.ง.ด.91 ส่งสรรพากร"
        Me.NavTAX91.Name = "NavTAX91"
        '
        'NavTAX92
        '
        Me.NavTAX92.Caption = "[TAX92] เขียน Text File สำหรับยื่นแบบ ภ.ง.ด.92 ส่งสรรพากร"
        Me.NavTAX92.Name = "NavTAX92"
        '
        'NavPRR52
        '
        Me.NavPRR52.Caption = "[PRR52] Reserved Retirement Benefit Report"
        Me.NavPRR52.Name = "NavPRR52"
        '
        'NavPRR52A
        '
        Me.NavPRR52A.Caption = "[PRR52A] Reserved Retirement Benefit Report (New Method)"
        Me.NavPRR52A.Name = "NavPRR52A"
        '
        'NavBarControl10
        '
        Me.NavBarControl10.ActiveGroup = Me.NavBarGroup11
        Me.NavBarControl10.Appearance.GroupHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl10.Appearance.GroupHeader.Options.UseFont = True
        Me.NavBarControl10.Appearance.Item.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl10.Appearance.Item.Options.UseFont = True
        Me.NavBarControl10.Appearance.ItemHotTracked.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl10.Appearance.ItemHotTracked.Options.UseFont = True
        Me.NavBarControl10.Appearance.ItemPressed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl10.Appearance.ItemPressed.Options.UseFont = True
        Me.NavBarControl10.Appearance.NavigationPaneHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl10.Appearance.NavigationPaneHeader.Options.UseFont = True
        Me.NavBarControl10.DragDropFlags = CType(0, DevExpress.XtraNavBar.NavBarDragDrop)
        Me.NavBarControl10.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup11})
        Me.NavBarControl10.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavLEK01, Me.NavLEK10, Me.NavLEK03, Me.NavLEK05, Me.NavLEK04, Me.NavLEK02})
        Me.NavBarControl10.Location = New System.Drawing.Point(427, 5)
        Me.NavBarControl10.Name = "NavBarControl10"
        Me.NavBarControl10.Size = New System.Drawing.Size(400, 175)
        Me.NavBarControl10.TabIndex = 2
        Me.NavBarControl10.Text = "NavBarControl1"
        '
        'NavBarGroup11
        '
        Me.NavBarGroup11.Caption = "การทำงานพิเศษ"
        Me.NavBarGroup11.Expanded = True
        Me.NavBarGroup11.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavLEK01), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavLEK10), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavLEK03), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavLEK05), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavLEK04), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavLEK02)})
        Me.NavBarGroup11.Name = "NavBarGroup11"
        '
        'NavLEK01
        '
        Me.NavLEK01.Caption = "[LEK01] กรอกแก้ไขแฟ้มประวัติ งด."
        Me.NavLEK01.Name = "NavLEK01"
        '
        'NavLEK10
        '
        Me.NavLEK10.Caption = "[LEK10] โอนข้อมูลการขึ้น งด. บุคคล->บช."
        Me.NavLEK10.Name = "NavLEK10"
        '
        'NavLEK03
        '
        Me.NavLEK03.Caption = "[LEK03] กรอก, แก้ไข การขึ้นเงินเดือน"
        Me.NavLEK03.Name = "NavLEK03"
        '
        'NavLEK05
        '
        Me.NavLEK05.Caption = "[LEK05] พิมพ์ข้อมูลการขึ้นประจำปี"
        Me.NavLEK05.Name = "NavLEK05"
        '
        'NavLEK04
        '
        Me.NavLEK04.Caption = "[LEK04] ยกยอดปีก่อนมาปีนี้"
        Me.NavLEK04.Name = "NavLEK04"
        '
        'NavLEK02
        '
        Me.NavLEK02.Caption = "[LEK02] พิมพ์ประวัติการขึ้นเงินเดือน"
        Me.NavLEK02.Name = "NavLEK02"
        '
        'NavBarControl9
        '
        Me.NavBarControl9.ActiveGroup = Me.NavBarGroup10
        Me.NavBarControl9.Appearance.GroupHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl9.Appearance.GroupHeader.Options.UseFont = True
        Me.NavBarControl9.Appearance.Item.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl9.Appearance.Item.Options.UseFont = True
        Me.NavBarControl9.Appearance.ItemHotTracked.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl9.Appearance.ItemHotTracked.Options.UseFont = True
        Me.NavBarControl9.Appearance.ItemPressed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl9.Appearance.ItemPressed.Options.UseFont = True
        Me.NavBarControl9.Appearance.NavigationPaneHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl9.Appearance.NavigationPaneHeader.Options.UseFont = True
        Me.NavBarControl9.DragDropFlags = CType(0, DevExpress.XtraNavBar.NavBarDragDrop)
        Me.NavBarControl9.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup10})
        Me.NavBarControl9.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPEP01, Me.NavPER01, Me.NavPER05, Me.NavPER06, Me.NavPRP15, Me.NavPER15, Me.NavPEP15, Me.NavPRP15B, Me.NavPED01, Me.NavPRP15C, Me.NavPRP18, Me.NavPRP47, Me.NavPER55})
        Me.NavBarControl9.Location = New System.Drawing.Point(58, 224)
        Me.NavBarControl9.Name = "NavBarControl9"
        Me.NavBarControl9.Size = New System.Drawing.Size(363, 291)
        Me.NavBarControl9.TabIndex = 2
        Me.NavBarControl9.Text = "NavBarControl1"
        '
        'NavBarGroup10
        '
        Me.NavBarGroup10.Caption = "งานบุคคล"
        Me.NavBarGroup10.Expanded = True
        Me.NavBarGroup10.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPEP01), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPED01), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPER01), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPER05), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPER06), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP15), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP15B), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP15C), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPER15), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPEP15), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPER55), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP18), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP47)})
        Me.NavBarGroup10.Name = "NavBarGroup10"
        '
        'NavPEP01
        '
        Me.NavPEP01.Caption = "[PEP01] ปรับปรุงแฟ้มพนักงาน"
        Me.NavPEP01.Name = "NavPEP01"
        Me.NavPEP01.Visible = False
        '
        'NavPED01
        '
        Me.NavPED01.Caption = "[PED01] ปรับปรุงแฟ้มพนักงาน"
        Me.NavPED01.Name = "NavPED01"
        '
        'NavPER01
        '
        Me.NavPER01.Caption = "[PER01] พิมพ์ พนง. (รหัส,หน่วยงาน)"
        Me.NavPER01.Name = "NavPER01"
        '
        'NavPER05
        '
        Me.NavPER05.Caption = "[PER05] พิมพ์ พนง. (วุฒิ, วันเข้า ง/ด)"
        Me.NavPER05.Name = "NavPER05"
        '
        'NavPER06
        '
        Me.NavPER06.Caption = "[PER06] พิมพ์ พนง. (อายุ, วุฒิ, อายุงาน)"
        Me.NavPER06.Name = "NavPER06"
        '
        'NavPRP15
        '
        Me.NavPRP15.Caption = "[PRP15] กรอกการขึ้น ง/ด"
        Me.NavPRP15.Name = "NavPRP15"
        '
        'NavPRP15B
        '
        Me.NavPRP15B.Caption = "[PRP15B] แก้ไขตารางเกรด"
        Me.NavPRP15B.Name = "NavPRP15B"
        '
        'NavPRP15C
        '
        Me.NavPRP15C.Caption = "[PRP15C] โปรแกรมปรับปรุงการขึ้นเงินเดือน"
        Me.NavPRP15C.Name = "NavPRP15C"
        '
        'NavPER15
        '
        Me.NavPER15.Caption = "[PER15] พิมพ์ตรวจสอบการขึ้น ง/ด"
        Me.NavPER15.Name = "NavPER15"
        '
        'NavPEP15
        '
        Me.NavPEP15.Caption = "[PEP15] ประมวลผลการขึ้น ง/ด"
        Me.NavPEP15.Name = "NavPEP15"
        '
        'NavPER55
        '
        Me.NavPER55.Caption = "[PER55] Annual Salary Increment Report"
        Me.NavPER55.Name = "NavPER55"
        '
        'NavPRP18
        '
        Me.NavPRP18.Caption = "[PRP18] GROSS SALARY / BONUS CACULATION"
        Me.NavPRP18.Name = "NavPRP18"
        '
        'NavPRP47
        '
        Me.NavPRP47.Caption = "[PRP47] โปรแกรมพิมพ์ใบหักภาษี ณ ที่จ่าย"
        Me.NavPRP47.Name = "NavPRP47"
        '
        'NavBarControl8
        '
        Me.NavBarControl8.ActiveGroup = Me.NavBarGroup9
        Me.NavBarControl8.Appearance.GroupHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl8.Appearance.GroupHeader.Options.UseFont = True
        Me.NavBarControl8.Appearance.Item.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl8.Appearance.Item.Options.UseFont = True
        Me.NavBarControl8.Appearance.ItemHotTracked.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl8.Appearance.ItemHotTracked.Options.UseFont = True
        Me.NavBarControl8.Appearance.ItemPressed.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl8.Appearance.ItemPressed.Options.UseFont = True
        Me.NavBarControl8.Appearance.NavigationPaneHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavBarControl8.Appearance.NavigationPaneHeader.Options.UseFont = True
        Me.NavBarControl8.DragDropFlags = CType(0, DevExpress.XtraNavBar.NavBarDragDrop)
        Me.NavBarControl8.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGroup9})
        Me.NavBarControl8.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.NavPRR18, Me.NavPRR19, Me.NavPRR29, Me.NavPRR30D, Me.NavPRP11, Me.NavPRR37, Me.NavPRR37B, Me.NavPRR37E, Me.NavPRR59})
        Me.NavBarControl8.Location = New System.Drawing.Point(58, -1)
        Me.NavBarControl8.Name = "NavBarControl8"
        Me.NavBarControl8.Size = New System.Drawing.Size(363, 226)
        Me.NavBarControl8.TabIndex = 2
        Me.NavBarControl8.Text = "NavBarControl1"
        '
        'NavBarGroup9
        '
        Me.NavBarGroup9.Caption = "การทำงานปลายปี"
        Me.NavBarGroup9.Expanded = True
        Me.NavBarGroup9.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR18), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR19), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR59), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR29), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR30D), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRP11), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR37), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR37B), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavPRR37E)})
        Me.NavBarGroup9.Name = "NavBarGroup9"
        '
        'NavPRR18
        '
        Me.NavPRR18.Caption = "[PRR18] พิมพ์เพื่อสำรวจการลดหย่อนภาษี"
        Me.NavPRR18.Name = "NavPRR18"
        '
        'NavPRR19
        '
        Me.NavPRR19.Caption = "[PRR19] พิมพ์ใบคำนวณภาษีปลายปี"
        Me.NavPRR19.Name = "NavPRR19"
        '
        'NavPRR59
        '
        Me.NavPRR59.Caption = "[PRR59] พิมพ์ใบเปรียบเทียบคำนวณภาษีปลายปี"
        Me.NavPRR59.Name = "NavPRR59"
        '
        'NavPRR29
        '
        Me.NavPRR29.Caption = "[PRR29] พิมพ์รวมโบนัส,พิเศษ,รางวัล"
        Me.NavPRR29.Name = "NavPRR29"
        '
        'NavPRR30D
        '
        Me.NavPRR30D.Caption = "[PRR30D] พิมพ์หนังสือรับรองฯ(1/1/49)"
        Me.NavPRR30D.Name = "NavPRR30D"
        '
        'NavPRP11
        '
        Me.NavPRP11.Caption = "[PRP11] สะสมข้อมูลปีก่อน ล้างข้อมูล"
        Me.NavPRP11.Name = "NavPRP11"
        '
        'NavPRR37
        '
        Me.NavPRR37.Caption = "[PRR37] พิมพ์ใบการขึ้นเงินเดือนใหม่"
        Me.NavPRR37.Name = "NavPRR37"
        '
        'NavPRR37B
        '
        Me.NavPRR37B.Caption = "[PRR37B] พิมพ์ใบขึ้น ง/ด, เงินปรับ"
        Me.NavPRR37B.Name = "NavPRR37B"
        '
        'NavPRR37E
        '
        Me.NavPRR37E.Caption = "[PRR37E] พิมพ์ใบขึ้น ง/ด, ตำแหน่ง, ปรับ"
        Me.NavPRR37E.Name = "NavPRR37E"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.LblCurrentConnection)
        Me.PanelControl2.Controls.Add(Me.LabelControl9)
        Me.PanelControl2.Controls.Add(Me.LblLoginUser)
        Me.PanelControl2.Controls.Add(Me.LabelControl8)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 605)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(854, 26)
        Me.PanelControl2.TabIndex = 3
        Me.PanelControl2.Text = "PanelControl2"
        '
        'LblCurrentConnection
        '
        Me.LblCurrentConnection.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCurrentConnection.Appearance.Options.UseFont = True
        Me.LblCurrentConnection.Location = New System.Drawing.Point(286, 8)
        Me.LblCurrentConnection.Name = "LblCurrentConnection"
        Me.LblCurrentConnection.Size = New System.Drawing.Size(21, 13)
        Me.LblCurrentConnection.TabIndex = 5
        Me.LblCurrentConnection.Text = "N/A"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(12, 8)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl9.TabIndex = 4
        Me.LabelControl9.Text = "Login User :"
        '
        'LblLoginUser
        '
        Me.LblLoginUser.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLoginUser.Appearance.Options.UseFont = True
        Me.LblLoginUser.Location = New System.Drawing.Point(83, 8)
        Me.LblLoginUser.Name = "LblLoginUser"
        Me.LblLoginUser.Size = New System.Drawing.Size(21, 13)
        Me.LblLoginUser.TabIndex = 6
        Me.LblLoginUser.Text = "N/A"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(165, 8)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(115, 13)
        Me.LabelControl8.TabIndex = 3
        Me.LabelControl8.Text = "Current Connection :"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Image = My.Resources.Resources.Header
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(854, 55)
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'NavBarGroup2
        '
        Me.NavBarGroup2.Caption = "ปรับปรุงแฟ้มพิมพ์ตรวจสอบ"
        Me.NavBarGroup2.Expanded = True
        Me.NavBarGroup2.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem6), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem7), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem8), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem9), New DevExpress.XtraNavBar.NavBarItemLink(Me.NavBarItem10)})
        Me.NavBarGroup2.Name = "NavBarGroup2"
        '
        'NavBarItem6
        '
        Me.NavBarItem6.Caption = "[PERIOD] กำหนดวันที่ประจำงวดทั้งปี"
        Me.NavBarItem6.Name = "NavBarItem6"
        '
        'NavBarItem7
        '
        Me.NavBarItem7.Caption = "[PRP01] ปรับปรุงแฟ้มลดหย่อนภาษี"
        Me.NavBarItem7.Name = "NavBarItem7"
        '
        'NavBarItem8
        '
        Me.NavBarItem8.Caption = "[PRD02] ปรับปรุงแฟ้มการจ่ายค่าแรง ปจง."
        Me.NavBarItem8.Name = "NavBarItem8"
        '
        'NavBarItem9
        '
        Me.NavBarItem9.Caption = "[PRD03] ปรับปรุงแฟ้มเงินสะสม ปจด."
        Me.NavBarItem9.Name = "NavBarItem9"
        '
        'NavBarItem10
        '
        Me.NavBarItem10.Caption = "[PRR01] พิมพ์ตรวจสอบแฟ้มลดหย่อน"
        Me.NavBarItem10.Name = "NavBarItem10"
        '
        'MainMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(854, 631)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "MainMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NorriFen"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.NavBarControl16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.NavBarControl13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.NavBarControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.NavBarControl18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage5.ResumeLayout(False)
        CType(Me.NavBarControl15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavBarControl8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
