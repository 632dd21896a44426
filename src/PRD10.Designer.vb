<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PRD10
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.DataSet1 = New System.Data.DataSet
        Me.DataTable1 = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataTable2 = New System.Data.DataTable
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataTable3 = New System.Data.DataTable
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.DataColumn14 = New System.Data.DataColumn
        Me.DataColumn15 = New System.Data.DataColumn
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colLEVEL = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMIN_SCORE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMAX_SCORE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUSER_ID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUPDATE_TIME = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.BtnSaveLEVEL = New DevExpress.XtraEditors.SimpleButton
        Me.BtnClearLEVEL = New DevExpress.XtraEditors.SimpleButton
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colED_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colED_NAME = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSTART_SCORE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBASE_SALARY = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUSER_ID1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUPDATE_TIME1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.BtnSaveStartScore = New DevExpress.XtraEditors.SimpleButton
        Me.BtnClearStartScore = New DevExpress.XtraEditors.SimpleButton
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colGRADE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSCORE_UP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUSER_ID2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUPDATE_TIME2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.BtnSavePoint = New DevExpress.XtraEditors.SimpleButton
        Me.BtnClearPoint = New DevExpress.XtraEditors.SimpleButton
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("EucrosiaUPC", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.XtraTabControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(741, 403)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "[PRD10] SCORE MASTER DATA"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.AppearancePage.Header.Options.UseTextOptions = True
        Me.XtraTabControl1.AppearancePage.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
        Me.XtraTabControl1.Location = New System.Drawing.Point(2, 40)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(737, 361)
        Me.XtraTabControl1.TabIndex = 4
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3})
        Me.XtraTabControl1.Text = "XtraTabControl1"
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GridControl1)
        Me.XtraTabPage1.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(728, 330)
        Me.XtraTabPage1.Text = "LEVEL - SCORE RANGE"
        '
        'GridControl1
        '
        Me.GridControl1.DataMember = "Table1"
        Me.GridControl1.DataSource = Me.DataSet1
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(728, 288)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1, Me.DataTable2, Me.DataTable3})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5})
        Me.DataTable1.TableName = "Table1"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "LEVEL"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "MIN_SCORE"
        Me.DataColumn2.DataType = GetType(Integer)
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "MAX_SCORE"
        Me.DataColumn3.DataType = GetType(Integer)
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "USER_ID"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "UPDATE_TIME"
        '
        'DataTable2
        '
        Me.DataTable2.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11})
        Me.DataTable2.TableName = "Table2"
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "ED_CODE"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "ED_NAME"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "START_SCORE"
        Me.DataColumn8.DataType = GetType(Integer)
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "BASE_SALARY"
        Me.DataColumn9.DataType = GetType(Decimal)
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "USER_ID"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "UPDATE_TIME"
        '
        'DataTable3
        '
        Me.DataTable3.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn12, Me.DataColumn13, Me.DataColumn14, Me.DataColumn15})
        Me.DataTable3.TableName = "Table3"
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "GRADE"
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "SCORE_UP"
        Me.DataColumn13.DataType = GetType(Integer)
        '
        'DataColumn14
        '
        Me.DataColumn14.ColumnName = "USER_ID"
        '
        'DataColumn15
        '
        Me.DataColumn15.ColumnName = "UPDATE_TIME"
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colLEVEL, Me.colMIN_SCORE, Me.colMAX_SCORE, Me.colUSER_ID, Me.colUPDATE_TIME})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colLEVEL
        '
        Me.colLEVEL.Caption = "LEVEL"
        Me.colLEVEL.FieldName = "LEVEL"
        Me.colLEVEL.Name = "colLEVEL"
        Me.colLEVEL.Visible = True
        Me.colLEVEL.VisibleIndex = 0
        '
        'colMIN_SCORE
        '
        Me.colMIN_SCORE.Caption = "MIN_SCORE"
        Me.colMIN_SCORE.FieldName = "MIN_SCORE"
        Me.colMIN_SCORE.Name = "colMIN_SCORE"
        Me.colMIN_SCORE.Visible = True
        Me.colMIN_SCORE.VisibleIndex = 1
        '
        'colMAX_SCORE
        '
        Me.colMAX_SCORE.Caption = "MAX_SCORE"
        Me.colMAX_SCORE.FieldName = "MAX_SCORE"
        Me.colMAX_SCORE.Name = "colMAX_SCORE"
        Me.colMAX_SCORE.Visible = True
        Me.colMAX_SCORE.VisibleIndex = 2
        '
        'colUSER_ID
        '
        Me.colUSER_ID.Caption = "USER_ID"
        Me.colUSER_ID.FieldName = "USER_ID"
        Me.colUSER_ID.Name = "colUSER_ID"
        Me.colUSER_ID.Visible = True
        Me.colUSER_ID.VisibleIndex = 3
        '
        'colUPDATE_TIME
        '
        Me.colUPDATE_TIME.Caption = "UPDATE_TIME"
        Me.colUPDATE_TIME.FieldName = "UPDATE_TIME"
        Me.colUPDATE_TIME.Name = "colUPDATE_TIME"
        Me.colUPDATE_TIME.Visible = True
        Me.colUPDATE_TIME.VisibleIndex = 4
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BtnSaveLEVEL)
        Me.PanelControl1.Controls.Add(Me.BtnClearLEVEL)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 288)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(728, 42)
        Me.PanelControl1.TabIndex = 4
        Me.PanelControl1.Text = "PanelControl1"
        '
        'BtnSaveLEVEL
        '
        Me.BtnSaveLEVEL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSaveLEVEL.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSaveLEVEL.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.BtnSaveLEVEL.Appearance.Options.UseFont = True
        Me.BtnSaveLEVEL.Appearance.Options.UseForeColor = True
        Me.BtnSaveLEVEL.Location = New System.Drawing.Point(615, 3)
        Me.BtnSaveLEVEL.Name = "BtnSaveLEVEL"
        Me.BtnSaveLEVEL.Size = New System.Drawing.Size(108, 36)
        Me.BtnSaveLEVEL.TabIndex = 2
        Me.BtnSaveLEVEL.Text = "SAVE"
        '
        'BtnClearLEVEL
        '
        Me.BtnClearLEVEL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClearLEVEL.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClearLEVEL.Appearance.Options.UseFont = True
        Me.BtnClearLEVEL.Location = New System.Drawing.Point(523, 3)
        Me.BtnClearLEVEL.Name = "BtnClearLEVEL"
        Me.BtnClearLEVEL.Size = New System.Drawing.Size(86, 36)
        Me.BtnClearLEVEL.TabIndex = 3
        Me.BtnClearLEVEL.Text = "CLEAR"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.GridControl2)
        Me.XtraTabPage2.Controls.Add(Me.PanelControl2)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(728, 330)
        Me.XtraTabPage2.Text = "STARTING SCORE"
        '
        'GridControl2
        '
        Me.GridControl2.DataMember = "Table2"
        Me.GridControl2.DataSource = Me.DataSet1
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.EmbeddedNavigator.Name = ""
        Me.GridControl2.Location = New System.Drawing.Point(0, 0)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(728, 288)
        Me.GridControl2.TabIndex = 6
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colED_CODE, Me.colED_NAME, Me.colSTART_SCORE, Me.colBASE_SALARY, Me.colUSER_ID1, Me.colUPDATE_TIME1})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'colED_CODE
        '
        Me.colED_CODE.Caption = "ED_CODE"
        Me.colED_CODE.FieldName = "ED_CODE"
        Me.colED_CODE.Name = "colED_CODE"
        Me.colED_CODE.Visible = True
        Me.colED_CODE.VisibleIndex = 0
        '
        'colED_NAME
        '
        Me.colED_NAME.Caption = "ED_NAME"
        Me.colED_NAME.FieldName = "ED_NAME"
        Me.colED_NAME.Name = "colED_NAME"
        Me.colED_NAME.Visible = True
        Me.colED_NAME.VisibleIndex = 1
        '
        'colSTART_SCORE
        '
        Me.colSTART_SCORE.Caption = "START_SCORE"
        Me.colSTART_SCORE.FieldName = "START_SCORE"
        Me.colSTART_SCORE.Name = "colSTART_SCORE"
        Me.colSTART_SCORE.Visible = True
        Me.colSTART_SCORE.VisibleIndex = 2
        '
        'colBASE_SALARY
        '
        Me.colBASE_SALARY.Caption = "BASE_SALARY"
        Me.colBASE_SALARY.FieldName = "BASE_SALARY"
        Me.colBASE_SALARY.Name = "colBASE_SALARY"
        Me.colBASE_SALARY.Visible = True
        Me.colBASE_SALARY.VisibleIndex = 3
        '
        'colUSER_ID1
        '
        Me.colUSER_ID1.Caption = "USER_ID"
        Me.colUSER_ID1.FieldName = "USER_ID"
        Me.colUSER_ID1.Name = "colUSER_ID1"
        Me.colUSER_ID1.Visible = True
        Me.colUSER_ID1.VisibleIndex = 4
        '
        'colUPDATE_TIME1
        '
        Me.colUPDATE_TIME1.Caption = "UPDATE_TIME"
        Me.colUPDATE_TIME1.FieldName = "UPDATE_TIME"
        Me.colUPDATE_TIME1.Name = "colUPDATE_TIME1"
        Me.colUPDATE_TIME1.Visible = True
        Me.colUPDATE_TIME1.VisibleIndex = 5
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.BtnSaveStartScore)
        Me.PanelControl2.Controls.Add(Me.BtnClearStartScore)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 288)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(728, 42)
        Me.PanelControl2.TabIndex = 5
        Me.PanelControl2.Text = "PanelControl2"
        '
        'BtnSaveStartScore
        '
        Me.BtnSaveStartScore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSaveStartScore.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSaveStartScore.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.BtnSaveStartScore.Appearance.Options.UseFont = True
        Me.BtnSaveStartScore.Appearance.Options.UseForeColor = True
        Me.BtnSaveStartScore.Location = New System.Drawing.Point(615, 3)
        Me.BtnSaveStartScore.Name = "BtnSaveStartScore"
        Me.BtnSaveStartScore.Size = New System.Drawing.Size(108, 36)
        Me.BtnSaveStartScore.TabIndex = 2
        Me.BtnSaveStartScore.Text = "SAVE"
        '
        'BtnClearStartScore
        '
        Me.BtnClearStartScore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClearStartScore.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClearStartScore.Appearance.Options.UseFont = True
        Me.BtnClearStartScore.Location = New System.Drawing.Point(523, 3)
        Me.BtnClearStartScore.Name = "BtnClearStartScore"
        Me.BtnClearStartScore.Size = New System.Drawing.Size(86, 36)
        Me.BtnClearStartScore.TabIndex = 3
        Me.BtnClearStartScore.Text = "CLEAR"
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.GridControl3)
        Me.XtraTabPage3.Controls.Add(Me.PanelControl3)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(728, 330)
        Me.XtraTabPage3.Text = "SCORE POINT BY GRADE"
        '
        'GridControl3
        '
        Me.GridControl3.DataMember = "Table3"
        Me.GridControl3.DataSource = Me.DataSet1
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl3.EmbeddedNavigator.Name = ""
        Me.GridControl3.Location = New System.Drawing.Point(0, 0)
        Me.GridControl3.MainView = Me.GridView3
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.Size = New System.Drawing.Size(728, 288)
        Me.GridControl3.TabIndex = 6
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colGRADE, Me.colSCORE_UP, Me.colUSER_ID2, Me.colUPDATE_TIME2})
        Me.GridView3.GridControl = Me.GridControl3
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'colGRADE
        '
        Me.colGRADE.Caption = "GRADE"
        Me.colGRADE.FieldName = "GRADE"
        Me.colGRADE.Name = "colGRADE"
        Me.colGRADE.Visible = True
        Me.colGRADE.VisibleIndex = 0
        '
        'colSCORE_UP
        '
        Me.colSCORE_UP.Caption = "SCORE_UP"
        Me.colSCORE_UP.FieldName = "SCORE_UP"
        Me.colSCORE_UP.Name = "colSCORE_UP"
        Me.colSCORE_UP.Visible = True
        Me.colSCORE_UP.VisibleIndex = 1
        '
        'colUSER_ID2
        '
        Me.colUSER_ID2.Caption = "USER_ID"
        Me.colUSER_ID2.FieldName = "USER_ID"
        Me.colUSER_ID2.Name = "colUSER_ID2"
        Me.colUSER_ID2.Visible = True
        Me.colUSER_ID2.VisibleIndex = 2
        '
        'colUPDATE_TIME2
        '
        Me.colUPDATE_TIME2.Caption = "UPDATE_TIME"
        Me.colUPDATE_TIME2.FieldName = "UPDATE_TIME"
        Me.colUPDATE_TIME2.Name = "colUPDATE_TIME2"
        Me.colUPDATE_TIME2.Visible = True
        Me.colUPDATE_TIME2.VisibleIndex = 3
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.BtnSavePoint)
        Me.PanelControl3.Controls.Add(Me.BtnClearPoint)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl3.Location = New System.Drawing.Point(0, 288)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(728, 42)
        Me.PanelControl3.TabIndex = 5
        Me.PanelControl3.Text = "PanelControl3"
        '
        'BtnSavePoint
        '
        Me.BtnSavePoint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSavePoint.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSavePoint.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.BtnSavePoint.Appearance.Options.UseFont = True
        Me.BtnSavePoint.Appearance.Options.UseForeColor = True
        Me.BtnSavePoint.Location = New System.Drawing.Point(615, 3)
        Me.BtnSavePoint.Name = "BtnSavePoint"
        Me.BtnSavePoint.Size = New System.Drawing.Size(108, 36)
        Me.BtnSavePoint.TabIndex = 2
        Me.BtnSavePoint.Text = "SAVE"
        '
        'BtnClearPoint
        '
        Me.BtnClearPoint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClearPoint.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClearPoint.Appearance.Options.UseFont = True
        Me.BtnClearPoint.Location = New System.Drawing.Point(523, 3)
        Me.BtnClearPoint.Name = "BtnClearPoint"
        Me.BtnClearPoint.Size = New System.Drawing.Size(86, 36)
        Me.BtnClearPoint.TabIndex = 3
        Me.BtnClearPoint.Text = "CLEAR"
        '
        'PRD10
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(741, 403)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "PRD10"
        Me.Text = "PRD10"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnClearLEVEL As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSaveLEVEL As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSaveStartScore As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnClearStartScore As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnSavePoint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnClearPoint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents DataTable1 As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
    Friend WithEvents DataTable2 As System.Data.DataTable
    Friend WithEvents DataTable3 As System.Data.DataTable
    Friend WithEvents DataColumn6 As System.Data.DataColumn
    Friend WithEvents DataColumn7 As System.Data.DataColumn
    Friend WithEvents DataColumn8 As System.Data.DataColumn
    Friend WithEvents DataColumn9 As System.Data.DataColumn
    Friend WithEvents DataColumn10 As System.Data.DataColumn
    Friend WithEvents DataColumn11 As System.Data.DataColumn
    Friend WithEvents DataColumn12 As System.Data.DataColumn
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents colLEVEL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMIN_SCORE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMAX_SCORE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUSER_ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUPDATE_TIME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colED_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colED_NAME As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSTART_SCORE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBASE_SALARY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUSER_ID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUPDATE_TIME1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGRADE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSCORE_UP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUSER_ID2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUPDATE_TIME2 As DevExpress.XtraGrid.Columns.GridColumn
End Class
