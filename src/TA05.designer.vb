Partial Class TA05
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TbxExEDATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxExBDATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TbxExYear As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxExMonth As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ResTime As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ResChk As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents CboDayNight As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents LueStatus As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ResNumber As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ResBranch As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ResINOUT As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ResDate As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents BtnExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSync As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnCheck As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PnlProgress As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LblProgress As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ProgressBarControl1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents PnlProg As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LbxLog As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxImYear As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxImMonth As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxImEDATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxImBDATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CboBranch As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents DataTable1 As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn
    Friend WithEvents DataColumn2 As System.Data.DataColumn
    Friend WithEvents DataColumn3 As System.Data.DataColumn
    Friend WithEvents DataColumn4 As System.Data.DataColumn
    Friend WithEvents DataColumn5 As System.Data.DataColumn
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
    Friend WithEvents DataColumn16 As System.Data.DataColumn
    Friend WithEvents DataColumn17 As System.Data.DataColumn
    Friend WithEvents DataColumn18 As System.Data.DataColumn
    Friend WithEvents DataColumn19 As System.Data.DataColumn
    Friend WithEvents DataColumn20 As System.Data.DataColumn
    Friend WithEvents DataColumn21 As System.Data.DataColumn

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.TbxExMonth = New DevExpress.XtraEditors.TextEdit
        Me.TbxExYear = New DevExpress.XtraEditors.TextEdit
        Me.TbxExBDATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxExEDATE = New DevExpress.XtraEditors.TextEdit
        Me.BtnList = New DevExpress.XtraEditors.SimpleButton
        Me.BtnExport = New DevExpress.XtraEditors.SimpleButton
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.DataTable1 = New System.Data.DataTable
        Me.colPCODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colVACATION_DATE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colVACATION_MONTH = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colVACATION_YEAR = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNUMBER = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colGCODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colVACATION_TYPE1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colVACATION_HOUR1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colVACATION_TYPE2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colVACATION_HOUR2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colVACATION_TYPE3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colVACATION_HOUR3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOT0 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOT1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOT2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOT3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOT_SEC = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMARK_TYPE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colHOLIDAY_FLAG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSECOND_FLAG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOT_PLUS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSUB_GCODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSEC_GCODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDEP_GCODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colREM = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUSER_ID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUPDATE_TIME = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.CboBranch = New DevExpress.XtraEditors.ComboBoxEdit
        Me.TbxImMonth = New DevExpress.XtraEditors.TextEdit
        Me.TbxImYear = New DevExpress.XtraEditors.TextEdit
        Me.TbxImBDATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxImEDATE = New DevExpress.XtraEditors.TextEdit
        Me.BtnCheck = New DevExpress.XtraEditors.SimpleButton
        Me.BtnSync = New DevExpress.XtraEditors.SimpleButton
        Me.PnlProgress = New DevExpress.XtraEditors.PanelControl
        Me.ProgressBarControl1 = New DevExpress.XtraEditors.ProgressBarControl
        Me.LbxLog = New DevExpress.XtraEditors.ListBoxControl
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage
        Me.CboGetBranch = New DevExpress.XtraEditors.ComboBoxEdit
        Me.TbxGetMonth = New DevExpress.XtraEditors.TextEdit
        Me.TbxGetYear = New DevExpress.XtraEditors.TextEdit
        Me.TbxGetBDATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxGetEDATE = New DevExpress.XtraEditors.TextEdit
        Me.BtnGetData = New DevExpress.XtraEditors.SimpleButton
        Me.ProgressBarControl2 = New DevExpress.XtraEditors.ProgressBarControl
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        Me.FtpConnection1 = New EnterpriseDT.Net.Ftp.FTPConnection
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TbxExMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxExYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxExBDATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxExEDATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.TbxImMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxImYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxImBDATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxImEDATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PnlProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlProgress.SuspendLayout()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.TbxGetMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGetYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGetBDATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGetEDATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.XtraTabControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(900, 580)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "[TA05] ส่ง/รับ บันทึกการลงเวลาประจำเดือน"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 30)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.Size = New System.Drawing.Size(876, 538)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.Text = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage1.Controls.Add(Me.GridControl1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(870, 509)
        Me.XtraTabPage1.Text = "EXPORT"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.TbxExMonth)
        Me.PanelControl1.Controls.Add(Me.TbxExYear)
        Me.PanelControl1.Controls.Add(Me.TbxExBDATE)
        Me.PanelControl1.Controls.Add(Me.TbxExEDATE)
        Me.PanelControl1.Controls.Add(Me.BtnList)
        Me.PanelControl1.Controls.Add(Me.BtnExport)
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Location = New System.Drawing.Point(5, 5)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(860, 40)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'TbxExMonth
        '
        Me.TbxExMonth.EnterMoveNextControl = True
        Me.TbxExMonth.Location = New System.Drawing.Point(10, 10)
        Me.TbxExMonth.Name = "TbxExMonth"
        Me.TbxExMonth.Size = New System.Drawing.Size(40, 20)
        Me.TbxExMonth.TabIndex = 0
        Me.TbxExMonth.Properties.Mask.EditMask = "([1-9]|1[012])"
        Me.TbxExMonth.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxExMonth.Properties.Mask.ShowPlaceHolders = False
        '
        'TbxExYear
        '
        Me.TbxExYear.EnterMoveNextControl = True
        Me.TbxExYear.Location = New System.Drawing.Point(55, 10)
        Me.TbxExYear.Name = "TbxExYear"
        Me.TbxExYear.Size = New System.Drawing.Size(50, 20)
        Me.TbxExYear.TabIndex = 1
        Me.TbxExYear.Properties.Mask.EditMask = "\d\d\d\d"
        Me.TbxExYear.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxExYear.Properties.Mask.ShowPlaceHolders = False
        '
        'TbxExBDATE
        '
        Me.TbxExBDATE.EnterMoveNextControl = True
        Me.TbxExBDATE.Location = New System.Drawing.Point(115, 10)
        Me.TbxExBDATE.Name = "TbxExBDATE"
        Me.TbxExBDATE.Size = New System.Drawing.Size(85, 20)
        Me.TbxExBDATE.TabIndex = 2
        Me.TbxExBDATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxExBDATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxExBDATE.Properties.Mask.ShowPlaceHolders = False
        '
        'TbxExEDATE
        '
        Me.TbxExEDATE.EnterMoveNextControl = True
        Me.TbxExEDATE.Location = New System.Drawing.Point(205, 10)
        Me.TbxExEDATE.Name = "TbxExEDATE"
        Me.TbxExEDATE.Size = New System.Drawing.Size(85, 20)
        Me.TbxExEDATE.TabIndex = 3
        Me.TbxExEDATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxExEDATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxExEDATE.Properties.Mask.ShowPlaceHolders = False
        '
        'BtnList
        '
        Me.BtnList.Location = New System.Drawing.Point(300, 8)
        Me.BtnList.Name = "BtnList"
        Me.BtnList.Size = New System.Drawing.Size(90, 24)
        Me.BtnList.TabIndex = 4
        Me.BtnList.Text = "LIST"
        '
        'BtnExport
        '
        Me.BtnExport.Location = New System.Drawing.Point(395, 8)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(90, 24)
        Me.BtnExport.TabIndex = 5
        Me.BtnExport.Text = "EXPORT"
        Me.BtnExport.Enabled = False
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.DataTable1
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(5, 50)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(860, 455)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {New System.Data.DataColumn("PCODE"), New System.Data.DataColumn("VACATION_DATE", GetType(Date)), New System.Data.DataColumn("VACATION_MONTH"), New System.Data.DataColumn("VACATION_YEAR"), New System.Data.DataColumn("NUMBER"), New System.Data.DataColumn("GCODE"), New System.Data.DataColumn("VACATION_TYPE1"), New System.Data.DataColumn("VACATION_HOUR1"), New System.Data.DataColumn("VACATION_TYPE2"), New System.Data.DataColumn("VACATION_HOUR2"), New System.Data.DataColumn("VACATION_TYPE3"), New System.Data.DataColumn("VACATION_HOUR3"), New System.Data.DataColumn("OT0"), New System.Data.DataColumn("OT1"), New System.Data.DataColumn("OT2"), New System.Data.DataColumn("OT3"), New System.Data.DataColumn("OT_SEC"), New System.Data.DataColumn("MARK_TYPE"), New System.Data.DataColumn("HOLIDAY_FLAG"), New System.Data.DataColumn("SECOND_FLAG"), New System.Data.DataColumn("OT_PLUS"), New System.Data.DataColumn("SUB_GCODE"), New System.Data.DataColumn("SEC_GCODE"), New System.Data.DataColumn("DEP_GCODE"), New System.Data.DataColumn("REM"), New System.Data.DataColumn("USER_ID"), New System.Data.DataColumn("UPDATE_TIME", GetType(Date))})
        Me.DataTable1.TableName = "Table1"
        '
        'colPCODE
        '
        Me.colPCODE.Caption = "PCODE"
        Me.colPCODE.FieldName = "PCODE"
        Me.colPCODE.Name = "colPCODE"
        Me.colPCODE.Visible = True
        Me.colPCODE.VisibleIndex = 0
        Me.colPCODE.Width = 60
        '
        'colVACATION_DATE
        '
        Me.colVACATION_DATE.Caption = "VACATION_DATE"
        Me.colVACATION_DATE.FieldName = "VACATION_DATE"
        Me.colVACATION_DATE.Name = "colVACATION_DATE"
        Me.colVACATION_DATE.Visible = True
        Me.colVACATION_DATE.VisibleIndex = 1
        Me.colVACATION_DATE.Width = 120
        '
        'colVACATION_MONTH
        '
        Me.colVACATION_MONTH.Caption = "VACATION_MONTH"
        Me.colVACATION_MONTH.FieldName = "VACATION_MONTH"
        Me.colVACATION_MONTH.Name = "colVACATION_MONTH"
        Me.colVACATION_MONTH.Visible = True
        Me.colVACATION_MONTH.VisibleIndex = 2
        Me.colVACATION_MONTH.Width = 60
        '
        'colVACATION_YEAR
        '
        Me.colVACATION_YEAR.Caption = "VACATION_YEAR"
        Me.colVACATION_YEAR.FieldName = "VACATION_YEAR"
        Me.colVACATION_YEAR.Name = "colVACATION_YEAR"
        Me.colVACATION_YEAR.Visible = True
        Me.colVACATION_YEAR.VisibleIndex = 3
        Me.colVACATION_YEAR.Width = 60
        '
        'colNUMBER
        '
        Me.colNUMBER.Caption = "NUMBER"
        Me.colNUMBER.FieldName = "NUMBER"
        Me.colNUMBER.Name = "colNUMBER"
        Me.colNUMBER.Visible = True
        Me.colNUMBER.VisibleIndex = 4
        Me.colNUMBER.Width = 60
        '
        'colGCODE
        '
        Me.colGCODE.Caption = "GCODE"
        Me.colGCODE.FieldName = "GCODE"
        Me.colGCODE.Name = "colGCODE"
        Me.colGCODE.Visible = True
        Me.colGCODE.VisibleIndex = 5
        Me.colGCODE.Width = 60
        '
        'colVACATION_TYPE1
        '
        Me.colVACATION_TYPE1.Caption = "VACATION_TYPE1"
        Me.colVACATION_TYPE1.FieldName = "VACATION_TYPE1"
        Me.colVACATION_TYPE1.Name = "colVACATION_TYPE1"
        Me.colVACATION_TYPE1.Visible = True
        Me.colVACATION_TYPE1.VisibleIndex = 6
        Me.colVACATION_TYPE1.Width = 60
        '
        'colVACATION_HOUR1
        '
        Me.colVACATION_HOUR1.Caption = "VACATION_HOUR1"
        Me.colVACATION_HOUR1.FieldName = "VACATION_HOUR1"
        Me.colVACATION_HOUR1.Name = "colVACATION_HOUR1"
        Me.colVACATION_HOUR1.Visible = True
        Me.colVACATION_HOUR1.VisibleIndex = 7
        Me.colVACATION_HOUR1.Width = 60
        '
        'colVACATION_TYPE2
        '
        Me.colVACATION_TYPE2.Caption = "VACATION_TYPE2"
        Me.colVACATION_TYPE2.FieldName = "VACATION_TYPE2"
        Me.colVACATION_TYPE2.Name = "colVACATION_TYPE2"
        Me.colVACATION_TYPE2.Visible = True
        Me.colVACATION_TYPE2.VisibleIndex = 8
        Me.colVACATION_TYPE2.Width = 60
        '
        'colVACATION_HOUR2
        '
        Me.colVACATION_HOUR2.Caption = "VACATION_HOUR2"
        Me.colVACATION_HOUR2.FieldName = "VACATION_HOUR2"
        Me.colVACATION_HOUR2.Name = "colVACATION_HOUR2"
        Me.colVACATION_HOUR2.Visible = True
        Me.colVACATION_HOUR2.VisibleIndex = 9
        Me.colVACATION_HOUR2.Width = 60
        '
        'colVACATION_TYPE3
        '
        Me.colVACATION_TYPE3.Caption = "VACATION_TYPE3"
        Me.colVACATION_TYPE3.FieldName = "VACATION_TYPE3"
        Me.colVACATION_TYPE3.Name = "colVACATION_TYPE3"
        Me.colVACATION_TYPE3.Visible = True
        Me.colVACATION_TYPE3.VisibleIndex = 10
        Me.colVACATION_TYPE3.Width = 60
        '
        'colVACATION_HOUR3
        '
        Me.colVACATION_HOUR3.Caption = "VACATION_HOUR3"
        Me.colVACATION_HOUR3.FieldName = "VACATION_HOUR3"
        Me.colVACATION_HOUR3.Name = "colVACATION_HOUR3"
        Me.colVACATION_HOUR3.Visible = True
        Me.colVACATION_HOUR3.VisibleIndex = 11
        Me.colVACATION_HOUR3.Width = 60
        '
        'colOT0
        '
        Me.colOT0.Caption = "OT0"
        Me.colOT0.FieldName = "OT0"
        Me.colOT0.Name = "colOT0"
        Me.colOT0.Visible = True
        Me.colOT0.VisibleIndex = 12
        Me.colOT0.Width = 60
        '
        'colOT1
        '
        Me.colOT1.Caption = "OT1"
        Me.colOT1.FieldName = "OT1"
        Me.colOT1.Name = "colOT1"
        Me.colOT1.Visible = True
        Me.colOT1.VisibleIndex = 13
        Me.colOT1.Width = 60
        '
        'colOT2
        '
        Me.colOT2.Caption = "OT2"
        Me.colOT2.FieldName = "OT2"
        Me.colOT2.Name = "colOT2"
        Me.colOT2.Visible = True
        Me.colOT2.VisibleIndex = 14
        Me.colOT2.Width = 60
        '
        'colOT3
        '
        Me.colOT3.Caption = "OT3"
        Me.colOT3.FieldName = "OT3"
        Me.colOT3.Name = "colOT3"
        Me.colOT3.Visible = True
        Me.colOT3.VisibleIndex = 15
        Me.colOT3.Width = 60
        '
        'colOT_SEC
        '
        Me.colOT_SEC.Caption = "OT_SEC"
        Me.colOT_SEC.FieldName = "OT_SEC"
        Me.colOT_SEC.Name = "colOT_SEC"
        Me.colOT_SEC.Visible = True
        Me.colOT_SEC.VisibleIndex = 16
        Me.colOT_SEC.Width = 60
        '
        'colMARK_TYPE
        '
        Me.colMARK_TYPE.Caption = "MARK_TYPE"
        Me.colMARK_TYPE.FieldName = "MARK_TYPE"
        Me.colMARK_TYPE.Name = "colMARK_TYPE"
        Me.colMARK_TYPE.Visible = True
        Me.colMARK_TYPE.VisibleIndex = 17
        Me.colMARK_TYPE.Width = 60
        '
        'colHOLIDAY_FLAG
        '
        Me.colHOLIDAY_FLAG.Caption = "HOLIDAY_FLAG"
        Me.colHOLIDAY_FLAG.FieldName = "HOLIDAY_FLAG"
        Me.colHOLIDAY_FLAG.Name = "colHOLIDAY_FLAG"
        Me.colHOLIDAY_FLAG.Visible = True
        Me.colHOLIDAY_FLAG.VisibleIndex = 18
        Me.colHOLIDAY_FLAG.Width = 60
        '
        'colSECOND_FLAG
        '
        Me.colSECOND_FLAG.Caption = "SECOND_FLAG"
        Me.colSECOND_FLAG.FieldName = "SECOND_FLAG"
        Me.colSECOND_FLAG.Name = "colSECOND_FLAG"
        Me.colSECOND_FLAG.Visible = True
        Me.colSECOND_FLAG.VisibleIndex = 19
        Me.colSECOND_FLAG.Width = 60
        '
        'colOT_PLUS
        '
        Me.colOT_PLUS.Caption = "OT_PLUS"
        Me.colOT_PLUS.FieldName = "OT_PLUS"
        Me.colOT_PLUS.Name = "colOT_PLUS"
        Me.colOT_PLUS.Visible = True
        Me.colOT_PLUS.VisibleIndex = 20
        Me.colOT_PLUS.Width = 60
        '
        'colSUB_GCODE
        '
        Me.colSUB_GCODE.Caption = "SUB_GCODE"
        Me.colSUB_GCODE.FieldName = "SUB_GCODE"
        Me.colSUB_GCODE.Name = "colSUB_GCODE"
        Me.colSUB_GCODE.Visible = True
        Me.colSUB_GCODE.VisibleIndex = 21
        Me.colSUB_GCODE.Width = 60
        '
        'colSEC_GCODE
        '
        Me.colSEC_GCODE.Caption = "SEC_GCODE"
        Me.colSEC_GCODE.FieldName = "SEC_GCODE"
        Me.colSEC_GCODE.Name = "colSEC_GCODE"
        Me.colSEC_GCODE.Visible = True
        Me.colSEC_GCODE.VisibleIndex = 22
        Me.colSEC_GCODE.Width = 60
        '
        'colDEP_GCODE
        '
        Me.colDEP_GCODE.Caption = "DEP_GCODE"
        Me.colDEP_GCODE.FieldName = "DEP_GCODE"
        Me.colDEP_GCODE.Name = "colDEP_GCODE"
        Me.colDEP_GCODE.Visible = True
        Me.colDEP_GCODE.VisibleIndex = 23
        Me.colDEP_GCODE.Width = 60
        '
        'colREM
        '
        Me.colREM.Caption = "REM"
        Me.colREM.FieldName = "REM"
        Me.colREM.Name = "colREM"
        Me.colREM.Visible = True
        Me.colREM.VisibleIndex = 24
        Me.colREM.Width = 60
        '
        'colUSER_ID
        '
        Me.colUSER_ID.Caption = "USER_ID"
        Me.colUSER_ID.FieldName = "USER_ID"
        Me.colUSER_ID.Name = "colUSER_ID"
        Me.colUSER_ID.Visible = True
        Me.colUSER_ID.VisibleIndex = 25
        Me.colUSER_ID.Width = 60
        '
        'colUPDATE_TIME
        '
        Me.colUPDATE_TIME.Caption = "UPDATE_TIME"
        Me.colUPDATE_TIME.FieldName = "UPDATE_TIME"
        Me.colUPDATE_TIME.Name = "colUPDATE_TIME"
        Me.colUPDATE_TIME.Visible = True
        Me.colUPDATE_TIME.VisibleIndex = 26
        Me.colUPDATE_TIME.Width = 120
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPCODE, Me.colVACATION_DATE, Me.colVACATION_MONTH, Me.colVACATION_YEAR, Me.colNUMBER, Me.colGCODE, Me.colVACATION_TYPE1, Me.colVACATION_HOUR1, Me.colVACATION_TYPE2, Me.colVACATION_HOUR2, Me.colVACATION_TYPE3, Me.colVACATION_HOUR3, Me.colOT0, Me.colOT1, Me.colOT2, Me.colOT3, Me.colOT_SEC, Me.colMARK_TYPE, Me.colHOLIDAY_FLAG, Me.colSECOND_FLAG, Me.colOT_PLUS, Me.colSUB_GCODE, Me.colSEC_GCODE, Me.colDEP_GCODE, Me.colREM, Me.colUSER_ID, Me.colUPDATE_TIME})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsBehavior.Editable = False
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.CboBranch)
        Me.XtraTabPage2.Controls.Add(Me.TbxImMonth)
        Me.XtraTabPage2.Controls.Add(Me.TbxImYear)
        Me.XtraTabPage2.Controls.Add(Me.TbxImBDATE)
        Me.XtraTabPage2.Controls.Add(Me.TbxImEDATE)
        Me.XtraTabPage2.Controls.Add(Me.BtnCheck)
        Me.XtraTabPage2.Controls.Add(Me.BtnSync)
        Me.XtraTabPage2.Controls.Add(Me.PnlProgress)
        Me.XtraTabPage2.Controls.Add(Me.LbxLog)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(870, 509)
        Me.XtraTabPage2.Text = "IMPORT"
        '
        'CboBranch
        '
        Me.CboBranch.EnterMoveNextControl = True
        Me.CboBranch.Location = New System.Drawing.Point(10, 10)
        Me.CboBranch.Name = "CboBranch"
        Me.CboBranch.Size = New System.Drawing.Size(60, 20)
        Me.CboBranch.TabIndex = 0
        '
        'TbxImMonth
        '
        Me.TbxImMonth.EnterMoveNextControl = True
        Me.TbxImMonth.Location = New System.Drawing.Point(80, 10)
        Me.TbxImMonth.Name = "TbxImMonth"
        Me.TbxImMonth.Size = New System.Drawing.Size(40, 20)
        Me.TbxImMonth.TabIndex = 1
        Me.TbxImMonth.Properties.Mask.EditMask = "([1-9]|1[012])"
        Me.TbxImMonth.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxImMonth.Properties.Mask.ShowPlaceHolders = False
        '
        'TbxImYear
        '
        Me.TbxImYear.EnterMoveNextControl = True
        Me.TbxImYear.Location = New System.Drawing.Point(125, 10)
        Me.TbxImYear.Name = "TbxImYear"
        Me.TbxImYear.Size = New System.Drawing.Size(50, 20)
        Me.TbxImYear.TabIndex = 2
        Me.TbxImYear.Properties.Mask.EditMask = "\d\d\d\d"
        Me.TbxImYear.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxImYear.Properties.Mask.ShowPlaceHolders = False
        '
        'TbxImBDATE
        '
        Me.TbxImBDATE.EnterMoveNextControl = True
        Me.TbxImBDATE.Location = New System.Drawing.Point(185, 10)
        Me.TbxImBDATE.Name = "TbxImBDATE"
        Me.TbxImBDATE.Size = New System.Drawing.Size(85, 20)
        Me.TbxImBDATE.TabIndex = 3
        Me.TbxImBDATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxImBDATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxImBDATE.Properties.Mask.ShowPlaceHolders = False
        '
        'TbxImEDATE
        '
        Me.TbxImEDATE.EnterMoveNextControl = True
        Me.TbxImEDATE.Location = New System.Drawing.Point(275, 10)
        Me.TbxImEDATE.Name = "TbxImEDATE"
        Me.TbxImEDATE.Size = New System.Drawing.Size(85, 20)
        Me.TbxImEDATE.TabIndex = 4
        Me.TbxImEDATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxImEDATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxImEDATE.Properties.Mask.ShowPlaceHolders = False
        '
        'BtnCheck
        '
        Me.BtnCheck.Location = New System.Drawing.Point(370, 8)
        Me.BtnCheck.Name = "BtnCheck"
        Me.BtnCheck.Size = New System.Drawing.Size(90, 24)
        Me.BtnCheck.TabIndex = 5
        Me.BtnCheck.Text = "CHECK"
        '
        'BtnSync
        '
        Me.BtnSync.Location = New System.Drawing.Point(465, 8)
        Me.BtnSync.Name = "BtnSync"
        Me.BtnSync.Size = New System.Drawing.Size(90, 24)
        Me.BtnSync.TabIndex = 6
        Me.BtnSync.Text = "SYNC"
        Me.BtnSync.Enabled = False
        '
        'PnlProgress
        '
        Me.PnlProgress.Controls.Add(Me.ProgressBarControl1)
        Me.PnlProgress.Location = New System.Drawing.Point(10, 40)
        Me.PnlProgress.Name = "PnlProgress"
        Me.PnlProgress.Size = New System.Drawing.Size(545, 40)
        Me.PnlProgress.TabIndex = 7
        Me.PnlProgress.Text = "PnlProgress"
        Me.PnlProgress.Visible = False
        '
        'ProgressBarControl1
        '
        Me.ProgressBarControl1.Location = New System.Drawing.Point(10, 11)
        Me.ProgressBarControl1.Name = "ProgressBarControl1"
        Me.ProgressBarControl1.Size = New System.Drawing.Size(525, 18)
        Me.ProgressBarControl1.TabIndex = 0
        '
        'LbxLog
        '
        Me.LbxLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbxLog.Location = New System.Drawing.Point(10, 90)
        Me.LbxLog.Name = "LbxLog"
        Me.LbxLog.Size = New System.Drawing.Size(855, 415)
        Me.LbxLog.TabIndex = 8
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.CboGetBranch)
        Me.XtraTabPage3.Controls.Add(Me.TbxGetMonth)
        Me.XtraTabPage3.Controls.Add(Me.TbxGetYear)
        Me.XtraTabPage3.Controls.Add(Me.TbxGetBDATE)
        Me.XtraTabPage3.Controls.Add(Me.TbxGetEDATE)
        Me.XtraTabPage3.Controls.Add(Me.BtnGetData)
        Me.XtraTabPage3.Controls.Add(Me.ProgressBarControl2)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(870, 509)
        Me.XtraTabPage3.Text = "GET DATA"
        '
        'CboGetBranch
        '
        Me.CboGetBranch.EnterMoveNextControl = True
        Me.CboGetBranch.Location = New System.Drawing.Point(10, 10)
        Me.CboGetBranch.Name = "CboGetBranch"
        Me.CboGetBranch.Size = New System.Drawing.Size(60, 20)
        Me.CboGetBranch.TabIndex = 0
        '
        'TbxGetMonth
        '
        Me.TbxGetMonth.EnterMoveNextControl = True
        Me.TbxGetMonth.Location = New System.Drawing.Point(80, 10)
        Me.TbxGetMonth.Name = "TbxGetMonth"
        Me.TbxGetMonth.Size = New System.Drawing.Size(40, 20)
        Me.TbxGetMonth.TabIndex = 1
        Me.TbxGetMonth.Properties.Mask.EditMask = "([1-9]|1[012])"
        Me.TbxGetMonth.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxGetMonth.Properties.Mask.ShowPlaceHolders = False
        '
        'TbxGetYear
        '
        Me.TbxGetYear.EnterMoveNextControl = True
        Me.TbxGetYear.Location = New System.Drawing.Point(125, 10)
        Me.TbxGetYear.Name = "TbxGetYear"
        Me.TbxGetYear.Size = New System.Drawing.Size(50, 20)
        Me.TbxGetYear.TabIndex = 2
        Me.TbxGetYear.Properties.Mask.EditMask = "\d\d\d\d"
        Me.TbxGetYear.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxGetYear.Properties.Mask.ShowPlaceHolders = False
        '
        'TbxGetBDATE
        '
        Me.TbxGetBDATE.EnterMoveNextControl = True
        Me.TbxGetBDATE.Location = New System.Drawing.Point(185, 10)
        Me.TbxGetBDATE.Name = "TbxGetBDATE"
        Me.TbxGetBDATE.Size = New System.Drawing.Size(85, 20)
        Me.TbxGetBDATE.TabIndex = 3
        Me.TbxGetBDATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxGetBDATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxGetBDATE.Properties.Mask.ShowPlaceHolders = False
        '
        'TbxGetEDATE
        '
        Me.TbxGetEDATE.EnterMoveNextControl = True
        Me.TbxGetEDATE.Location = New System.Drawing.Point(275, 10)
        Me.TbxGetEDATE.Name = "TbxGetEDATE"
        Me.TbxGetEDATE.Size = New System.Drawing.Size(85, 20)
        Me.TbxGetEDATE.TabIndex = 4
        Me.TbxGetEDATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxGetEDATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxGetEDATE.Properties.Mask.ShowPlaceHolders = False
        '
        'BtnGetData
        '
        Me.BtnGetData.Location = New System.Drawing.Point(370, 8)
        Me.BtnGetData.Name = "BtnGetData"
        Me.BtnGetData.Size = New System.Drawing.Size(110, 24)
        Me.BtnGetData.TabIndex = 5
        Me.BtnGetData.Text = "GET DATA"
        '
        'ProgressBarControl2
        '
        Me.ProgressBarControl2.Location = New System.Drawing.Point(10, 45)
        Me.ProgressBarControl2.Name = "ProgressBarControl2"
        Me.ProgressBarControl2.Size = New System.Drawing.Size(470, 18)
        Me.ProgressBarControl2.TabIndex = 6
        '
        'sqlconn
        '
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'TA05
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 580)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "TA05"
        Me.Text = "[TA05] ส่ง/รับ บันทึกการลงเวลาประจำเดือน"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TbxExMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxExYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxExBDATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxExEDATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.TbxImMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxImYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxImBDATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxImEDATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PnlProgress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlProgress.ResumeLayout(False)
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.TbxGetMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGetYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGetBDATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGetEDATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
