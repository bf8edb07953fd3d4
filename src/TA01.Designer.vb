Partial Class TA01
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TbxDATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents BTbxExcelFile As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents BtnImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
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
    Friend WithEvents CboBranch As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents DataTable2 As System.Data.DataTable
    Friend WithEvents DataColumn13 As System.Data.DataColumn
    Friend WithEvents DataColumn14 As System.Data.DataColumn
    Friend WithEvents DataColumn15 As System.Data.DataColumn
    Friend WithEvents DataColumn16 As System.Data.DataColumn
    Friend WithEvents DataColumn17 As System.Data.DataColumn
    Friend WithEvents DataColumn18 As System.Data.DataColumn
    Friend WithEvents DataColumn19 As System.Data.DataColumn
    Friend WithEvents DataColumn20 As System.Data.DataColumn
    Friend WithEvents DataColumn21 As System.Data.DataColumn
    Friend WithEvents DataColumn22 As System.Data.DataColumn
    Friend WithEvents DataColumn23 As System.Data.DataColumn
    Friend WithEvents DataColumn24 As System.Data.DataColumn
    Friend WithEvents DataColumn25 As System.Data.DataColumn
    Friend WithEvents DataColumn26 As System.Data.DataColumn
    Friend WithEvents DataColumn27 As System.Data.DataColumn
    Friend WithEvents DataColumn28 As System.Data.DataColumn
    Friend WithEvents DataColumn29 As System.Data.DataColumn
    Friend WithEvents DataColumn30 As System.Data.DataColumn
    Friend WithEvents DataColumn31 As System.Data.DataColumn
    Friend WithEvents DataColumn32 As System.Data.DataColumn
    Friend WithEvents DataColumn33 As System.Data.DataColumn
    Friend WithEvents DataColumn34 As System.Data.DataColumn
    Friend WithEvents DataColumn35 As System.Data.DataColumn
    Friend WithEvents DataColumn36 As System.Data.DataColumn
    Friend WithEvents DataColumn37 As System.Data.DataColumn
    Friend WithEvents DataColumn38 As System.Data.DataColumn
    Friend WithEvents DataColumn39 As System.Data.DataColumn
    Friend WithEvents DataColumn40 As System.Data.DataColumn
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents ResTime As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ResChk As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ResCboDayNight As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ResLueStatus As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents BtnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnClear2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FtpConnection1 As EnterpriseDT.Net.Ftp.FTPConnection
    Friend WithEvents BtnExport As DevExpress.XtraEditors.SimpleButton

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim colSCAN_DATE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.CboBranch = New DevExpress.XtraEditors.ComboBoxEdit
        Me.TbxDATE = New DevExpress.XtraEditors.TextEdit
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.BTbxExcelFile = New DevExpress.XtraEditors.ButtonEdit
        Me.BtnImport = New DevExpress.XtraEditors.SimpleButton
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.BTbxExcelFile2 = New DevExpress.XtraEditors.ButtonEdit
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.DataTable1 = New System.Data.DataTable
        Me.colBRANCH1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEVENT_TIME = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUSER_ID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUSER_NAME = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDEPARTMENT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTERMINAL_ID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTERMINAL_NAME = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAUTHEN_TYPE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRESULT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFUNCTION_KEY = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUPDATE_USER = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUPDATE_TIME1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.BtnList = New DevExpress.XtraEditors.SimpleButton
        Me.BtnClear2 = New DevExpress.XtraEditors.SimpleButton
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton
        Me.BtnEdit = New DevExpress.XtraEditors.SimpleButton
        Me.BtnExport = New DevExpress.XtraEditors.SimpleButton
        Me.BtnUpload = New DevExpress.XtraEditors.SimpleButton
        Me.BtnReprocess = New DevExpress.XtraEditors.SimpleButton
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.GTbxPCODE = New DevExpress.XtraEditors.TextEdit
        Me.GTbxPNAME = New DevExpress.XtraEditors.TextEdit
        Me.GTbxSHIFT = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GLueStatus = New DevExpress.XtraEditors.LookUpEdit
        Me.GTbxREMARK = New DevExpress.XtraEditors.TextEdit
        Me.BtnUpdateRow = New DevExpress.XtraEditors.SimpleButton
        Me.GTbxSCAN_TIME1 = New DevExpress.XtraEditors.TextEdit
        Me.GTbxSCAN_IO1 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GTbxSCAN_TIME2 = New DevExpress.XtraEditors.TextEdit
        Me.GTbxSCAN_IO2 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GTbxSCAN_TIME3 = New DevExpress.XtraEditors.TextEdit
        Me.GTbxSCAN_IO3 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GTbxSCAN_TIME4 = New DevExpress.XtraEditors.TextEdit
        Me.GTbxSCAN_IO4 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GTbxSCAN_TIME5 = New DevExpress.XtraEditors.TextEdit
        Me.GTbxSCAN_IO5 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GTbxSCAN_TIME6 = New DevExpress.XtraEditors.TextEdit
        Me.GTbxSCAN_IO6 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GTbxOT1 = New DevExpress.XtraEditors.TextEdit
        Me.GTbxOT2 = New DevExpress.XtraEditors.TextEdit
        Me.GTbxOT3 = New DevExpress.XtraEditors.TextEdit
        Me.GTbxOT_TOTAL = New DevExpress.XtraEditors.TextEdit
        Me.GTbxOT_PLUS = New DevExpress.XtraEditors.TextEdit
        Me.GTbxOFF_HOUR = New DevExpress.XtraEditors.TextEdit
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.DataTable2 = New System.Data.DataTable
        Me.ResChk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.ResLueStatus = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.colBRANCH = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colPCODE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colPNAME = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSHIFT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSCAN_TIME1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSCAN_IO1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSCAN_TIME2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSCAN_IO2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSCAN_TIME3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSCAN_IO3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSCAN_TIME4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSCAN_IO4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSCAN_TIME5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSCAN_IO5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSCAN_TIME6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSCAN_IO6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colNEXT_DAY_TIME = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSCANS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOT1_HOUR = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOT2_HOUR = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOT3_HOUR = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOT_HOUR = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOT_PLUS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOFF_HOUR = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSTATUS_CODE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colHOLIDAY_FLAG = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colREMARK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colUSER_ID1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colUPDATE_TIME = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        colSCAN_DATE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.AdvBandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage
        Me.ChkShowAll = New DevExpress.XtraEditors.CheckEdit
        Me.BtnViewReport = New DevExpress.XtraEditors.SimpleButton
        Me.ReportViewerMini1 = New BrimeLia.ReportViewerMini
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.FtpConnection1 = GlobalFunction.GetFTPConnection()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TbxDATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.GTbxPCODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GTbxPNAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GLueStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GTbxREMARK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GTbxSCAN_TIME1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GTbxSCAN_TIME2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GTbxSCAN_TIME3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GTbxSCAN_TIME4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GTbxSCAN_TIME5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GTbxSCAN_TIME6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GTbxOT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GTbxOT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GTbxOT3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GTbxOT_TOTAL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GTbxOT_PLUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GTbxOFF_HOUR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResChk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResLueStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.ChkShowAll.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.XtraTabControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1000, 680)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "[TA01] บันทึกการลงเวลาประจำวัน"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.CboBranch)
        Me.PanelControl1.Controls.Add(Me.TbxDATE)
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 30)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(976, 40)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'CboBranch
        '
        Me.CboBranch.EnterMoveNextControl = True
        Me.CboBranch.Location = New System.Drawing.Point(10, 10)
        Me.CboBranch.Name = "CboBranch"
        Me.CboBranch.Size = New System.Drawing.Size(60, 20)
        Me.CboBranch.TabIndex = 0
        Me.CboBranch.Properties.Items.AddRange(New Object() {"0", "1", "2"})
        '
        'TbxDATE
        '
        Me.TbxDATE.EnterMoveNextControl = True
        Me.TbxDATE.Location = New System.Drawing.Point(80, 10)
        Me.TbxDATE.Name = "TbxDATE"
        Me.TbxDATE.Size = New System.Drawing.Size(90, 20)
        Me.TbxDATE.TabIndex = 1
        Me.TbxDATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxDATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxDATE.Properties.Mask.ShowPlaceHolders = False
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 76)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.Size = New System.Drawing.Size(976, 592)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.Text = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.BTbxExcelFile)
        Me.XtraTabPage1.Controls.Add(Me.BtnImport)
        Me.XtraTabPage1.Controls.Add(Me.BtnClear)
        Me.XtraTabPage1.Controls.Add(Me.BTbxExcelFile2)
        Me.XtraTabPage1.Controls.Add(Me.GridControl1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(970, 563)
        Me.XtraTabPage1.Text = "IMPORT"
        '
        'BTbxExcelFile
        '
        Me.BTbxExcelFile.EnterMoveNextControl = True
        Me.BTbxExcelFile.Location = New System.Drawing.Point(10, 10)
        Me.BTbxExcelFile.Name = "BTbxExcelFile"
        Me.BTbxExcelFile.Size = New System.Drawing.Size(400, 20)
        Me.BTbxExcelFile.TabIndex = 0
        '
        'BtnImport
        '
        Me.BtnImport.Location = New System.Drawing.Point(420, 8)
        Me.BtnImport.Name = "BtnImport"
        Me.BtnImport.Size = New System.Drawing.Size(90, 24)
        Me.BtnImport.TabIndex = 1
        Me.BtnImport.Text = "IMPORT"
        '
        'BtnClear
        '
        Me.BtnClear.Location = New System.Drawing.Point(515, 8)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(90, 24)
        Me.BtnClear.TabIndex = 2
        Me.BtnClear.Text = "CLEAR"
        '
        'BTbxExcelFile2
        '
        Me.BTbxExcelFile2.EnterMoveNextControl = True
        Me.BTbxExcelFile2.Location = New System.Drawing.Point(10, 38)
        Me.BTbxExcelFile2.Name = "BTbxExcelFile2"
        Me.BTbxExcelFile2.Size = New System.Drawing.Size(400, 20)
        Me.BTbxExcelFile2.TabIndex = 3
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.DataTable1
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.Location = New System.Drawing.Point(10, 66)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(950, 490)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {New System.Data.DataColumn("BRANCH"), New System.Data.DataColumn("EVENT_TIME", GetType(Date)), New System.Data.DataColumn("USER_ID"), New System.Data.DataColumn("USER_NAME"), New System.Data.DataColumn("DEPARTMENT"), New System.Data.DataColumn("TERMINAL_ID"), New System.Data.DataColumn("TERMINAL_NAME"), New System.Data.DataColumn("AUTHEN_TYPE"), New System.Data.DataColumn("RESULT"), New System.Data.DataColumn("FUNCTION_KEY"), New System.Data.DataColumn("UPDATE_USER"), New System.Data.DataColumn("UPDATE_TIME", GetType(Date))})
        Me.DataTable1.TableName = "Table1"
        '
        'colBRANCH1
        '
        Me.colBRANCH1.Caption = "BRANCH"
        Me.colBRANCH1.FieldName = "BRANCH"
        Me.colBRANCH1.Name = "colBRANCH1"
        Me.colBRANCH1.Visible = True
        Me.colBRANCH1.VisibleIndex = 0
        Me.colBRANCH1.Width = 80
        '
        'colEVENT_TIME
        '
        Me.colEVENT_TIME.Caption = "EVENT_TIME"
        Me.colEVENT_TIME.FieldName = "EVENT_TIME"
        Me.colEVENT_TIME.Name = "colEVENT_TIME"
        Me.colEVENT_TIME.Visible = True
        Me.colEVENT_TIME.VisibleIndex = 1
        Me.colEVENT_TIME.Width = 120
        '
        'colUSER_ID
        '
        Me.colUSER_ID.Caption = "USER_ID"
        Me.colUSER_ID.FieldName = "USER_ID"
        Me.colUSER_ID.Name = "colUSER_ID"
        Me.colUSER_ID.Visible = True
        Me.colUSER_ID.VisibleIndex = 2
        Me.colUSER_ID.Width = 80
        '
        'colUSER_NAME
        '
        Me.colUSER_NAME.Caption = "USER_NAME"
        Me.colUSER_NAME.FieldName = "USER_NAME"
        Me.colUSER_NAME.Name = "colUSER_NAME"
        Me.colUSER_NAME.Visible = True
        Me.colUSER_NAME.VisibleIndex = 3
        Me.colUSER_NAME.Width = 80
        '
        'colDEPARTMENT
        '
        Me.colDEPARTMENT.Caption = "DEPARTMENT"
        Me.colDEPARTMENT.FieldName = "DEPARTMENT"
        Me.colDEPARTMENT.Name = "colDEPARTMENT"
        Me.colDEPARTMENT.Visible = True
        Me.colDEPARTMENT.VisibleIndex = 4
        Me.colDEPARTMENT.Width = 80
        '
        'colTERMINAL_ID
        '
        Me.colTERMINAL_ID.Caption = "TERMINAL_ID"
        Me.colTERMINAL_ID.FieldName = "TERMINAL_ID"
        Me.colTERMINAL_ID.Name = "colTERMINAL_ID"
        Me.colTERMINAL_ID.Visible = True
        Me.colTERMINAL_ID.VisibleIndex = 5
        Me.colTERMINAL_ID.Width = 80
        '
        'colTERMINAL_NAME
        '
        Me.colTERMINAL_NAME.Caption = "TERMINAL_NAME"
        Me.colTERMINAL_NAME.FieldName = "TERMINAL_NAME"
        Me.colTERMINAL_NAME.Name = "colTERMINAL_NAME"
        Me.colTERMINAL_NAME.Visible = True
        Me.colTERMINAL_NAME.VisibleIndex = 6
        Me.colTERMINAL_NAME.Width = 80
        '
        'colAUTHEN_TYPE
        '
        Me.colAUTHEN_TYPE.Caption = "AUTHEN_TYPE"
        Me.colAUTHEN_TYPE.FieldName = "AUTHEN_TYPE"
        Me.colAUTHEN_TYPE.Name = "colAUTHEN_TYPE"
        Me.colAUTHEN_TYPE.Visible = True
        Me.colAUTHEN_TYPE.VisibleIndex = 7
        Me.colAUTHEN_TYPE.Width = 80
        '
        'colRESULT
        '
        Me.colRESULT.Caption = "RESULT"
        Me.colRESULT.FieldName = "RESULT"
        Me.colRESULT.Name = "colRESULT"
        Me.colRESULT.Visible = True
        Me.colRESULT.VisibleIndex = 8
        Me.colRESULT.Width = 80
        '
        'colFUNCTION_KEY
        '
        Me.colFUNCTION_KEY.Caption = "FUNCTION_KEY"
        Me.colFUNCTION_KEY.FieldName = "FUNCTION_KEY"
        Me.colFUNCTION_KEY.Name = "colFUNCTION_KEY"
        Me.colFUNCTION_KEY.Visible = True
        Me.colFUNCTION_KEY.VisibleIndex = 9
        Me.colFUNCTION_KEY.Width = 80
        '
        'colUPDATE_USER
        '
        Me.colUPDATE_USER.Caption = "UPDATE_USER"
        Me.colUPDATE_USER.FieldName = "UPDATE_USER"
        Me.colUPDATE_USER.Name = "colUPDATE_USER"
        Me.colUPDATE_USER.Visible = True
        Me.colUPDATE_USER.VisibleIndex = 10
        Me.colUPDATE_USER.Width = 80
        '
        'colUPDATE_TIME1
        '
        Me.colUPDATE_TIME1.Caption = "UPDATE_TIME"
        Me.colUPDATE_TIME1.FieldName = "UPDATE_TIME"
        Me.colUPDATE_TIME1.Name = "colUPDATE_TIME1"
        Me.colUPDATE_TIME1.Visible = True
        Me.colUPDATE_TIME1.VisibleIndex = 11
        Me.colUPDATE_TIME1.Width = 120
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colBRANCH1, Me.colEVENT_TIME, Me.colUSER_ID, Me.colUSER_NAME, Me.colDEPARTMENT, Me.colTERMINAL_ID, Me.colTERMINAL_NAME, Me.colAUTHEN_TYPE, Me.colRESULT, Me.colFUNCTION_KEY, Me.colUPDATE_USER, Me.colUPDATE_TIME1})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsBehavior.Editable = False
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.BtnList)
        Me.XtraTabPage2.Controls.Add(Me.BtnClear2)
        Me.XtraTabPage2.Controls.Add(Me.BtnSave)
        Me.XtraTabPage2.Controls.Add(Me.BtnEdit)
        Me.XtraTabPage2.Controls.Add(Me.BtnExport)
        Me.XtraTabPage2.Controls.Add(Me.BtnUpload)
        Me.XtraTabPage2.Controls.Add(Me.BtnReprocess)
        Me.XtraTabPage2.Controls.Add(Me.SplitContainer1)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(970, 563)
        Me.XtraTabPage2.Text = "ATTENDANCE"
        '
        'BtnList
        '
        Me.BtnList.Location = New System.Drawing.Point(10, 8)
        Me.BtnList.Name = "BtnList"
        Me.BtnList.Size = New System.Drawing.Size(90, 24)
        Me.BtnList.TabIndex = 0
        Me.BtnList.Text = "LIST"
        '
        'BtnClear2
        '
        Me.BtnClear2.Location = New System.Drawing.Point(105, 8)
        Me.BtnClear2.Name = "BtnClear2"
        Me.BtnClear2.Size = New System.Drawing.Size(90, 24)
        Me.BtnClear2.TabIndex = 1
        Me.BtnClear2.Text = "CLEAR"
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(200, 8)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(90, 24)
        Me.BtnSave.TabIndex = 2
        Me.BtnSave.Text = "SAVE"
        '
        'BtnEdit
        '
        Me.BtnEdit.Location = New System.Drawing.Point(295, 8)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(90, 24)
        Me.BtnEdit.TabIndex = 3
        Me.BtnEdit.Text = "EDIT"
        '
        'BtnExport
        '
        Me.BtnExport.Location = New System.Drawing.Point(390, 8)
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.Size = New System.Drawing.Size(90, 24)
        Me.BtnExport.TabIndex = 4
        Me.BtnExport.Text = "EXPORT"
        '
        'BtnUpload
        '
        Me.BtnUpload.Location = New System.Drawing.Point(485, 8)
        Me.BtnUpload.Name = "BtnUpload"
        Me.BtnUpload.Size = New System.Drawing.Size(90, 24)
        Me.BtnUpload.TabIndex = 5
        Me.BtnUpload.Text = "UPLOAD"
        '
        'BtnReprocess
        '
        Me.BtnReprocess.Location = New System.Drawing.Point(580, 8)
        Me.BtnReprocess.Name = "BtnReprocess"
        Me.BtnReprocess.Size = New System.Drawing.Size(90, 24)
        Me.BtnReprocess.TabIndex = 6
        Me.BtnReprocess.Text = "REPROCESS"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxPCODE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxPNAME)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxSHIFT)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GLueStatus)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxREMARK)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BtnUpdateRow)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxSCAN_TIME1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxSCAN_IO1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxSCAN_TIME2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxSCAN_IO2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxSCAN_TIME3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxSCAN_IO3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxSCAN_TIME4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxSCAN_IO4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxSCAN_TIME5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxSCAN_IO5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxSCAN_TIME6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxSCAN_IO6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxOT1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxOT2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxOT3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxOT_TOTAL)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxOT_PLUS)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GTbxOFF_HOUR)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GridControl2)
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(10, 38)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Size = New System.Drawing.Size(950, 518)
        Me.SplitContainer1.TabIndex = 7
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer1.Panel1MinSize = 0
        Me.SplitContainer1.SplitterDistance = 85
        '
        'GTbxPCODE
        '
        Me.GTbxPCODE.EnterMoveNextControl = True
        Me.GTbxPCODE.Location = New System.Drawing.Point(5, 5)
        Me.GTbxPCODE.Name = "GTbxPCODE"
        Me.GTbxPCODE.Size = New System.Drawing.Size(70, 20)
        Me.GTbxPCODE.TabIndex = 0
        Me.GTbxPCODE.Properties.ReadOnly = True
        '
        'GTbxPNAME
        '
        Me.GTbxPNAME.EnterMoveNextControl = True
        Me.GTbxPNAME.Location = New System.Drawing.Point(80, 5)
        Me.GTbxPNAME.Name = "GTbxPNAME"
        Me.GTbxPNAME.Size = New System.Drawing.Size(170, 20)
        Me.GTbxPNAME.TabIndex = 1
        Me.GTbxPNAME.Properties.ReadOnly = True
        '
        'GTbxSHIFT
        '
        Me.GTbxSHIFT.EnterMoveNextControl = True
        Me.GTbxSHIFT.Location = New System.Drawing.Point(255, 5)
        Me.GTbxSHIFT.Name = "GTbxSHIFT"
        Me.GTbxSHIFT.Size = New System.Drawing.Size(50, 20)
        Me.GTbxSHIFT.TabIndex = 2
        Me.GTbxSHIFT.Properties.Items.AddRange(New Object() {"D", "N"})
        '
        'GLueStatus
        '
        Me.GLueStatus.EnterMoveNextControl = True
        Me.GLueStatus.Location = New System.Drawing.Point(310, 5)
        Me.GLueStatus.Name = "GLueStatus"
        Me.GLueStatus.Size = New System.Drawing.Size(130, 20)
        Me.GLueStatus.TabIndex = 3
        Me.GLueStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GLueStatus.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("STATUS_CODE", "รหัส", 20), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("STATUS_NAME", "สถานะ", 80)})
        Me.GLueStatus.Properties.DisplayMember = "STATUS_NAME"
        Me.GLueStatus.Properties.NullText = ""
        Me.GLueStatus.Properties.PopupWidth = 200
        Me.GLueStatus.Properties.ValueMember = "STATUS_CODE"
        '
        'GTbxREMARK
        '
        Me.GTbxREMARK.EnterMoveNextControl = True
        Me.GTbxREMARK.Location = New System.Drawing.Point(445, 5)
        Me.GTbxREMARK.Name = "GTbxREMARK"
        Me.GTbxREMARK.Size = New System.Drawing.Size(250, 20)
        Me.GTbxREMARK.TabIndex = 4
        '
        'BtnUpdateRow
        '
        Me.BtnUpdateRow.Location = New System.Drawing.Point(700, 3)
        Me.BtnUpdateRow.Name = "BtnUpdateRow"
        Me.BtnUpdateRow.Size = New System.Drawing.Size(100, 24)
        Me.BtnUpdateRow.TabIndex = 5
        Me.BtnUpdateRow.Text = "UPDATE"
        '
        'GTbxSCAN_TIME1
        '
        Me.GTbxSCAN_TIME1.EnterMoveNextControl = True
        Me.GTbxSCAN_TIME1.Location = New System.Drawing.Point(5, 30)
        Me.GTbxSCAN_TIME1.Name = "GTbxSCAN_TIME1"
        Me.GTbxSCAN_TIME1.Size = New System.Drawing.Size(65, 20)
        Me.GTbxSCAN_TIME1.TabIndex = 6
        '
        'GTbxSCAN_IO1
        '
        Me.GTbxSCAN_IO1.EnterMoveNextControl = True
        Me.GTbxSCAN_IO1.Location = New System.Drawing.Point(72, 30)
        Me.GTbxSCAN_IO1.Name = "GTbxSCAN_IO1"
        Me.GTbxSCAN_IO1.Size = New System.Drawing.Size(40, 20)
        Me.GTbxSCAN_IO1.TabIndex = 7
        Me.GTbxSCAN_IO1.Properties.Items.AddRange(New Object() {"I", "O"})
        '
        'GTbxSCAN_TIME2
        '
        Me.GTbxSCAN_TIME2.EnterMoveNextControl = True
        Me.GTbxSCAN_TIME2.Location = New System.Drawing.Point(117, 30)
        Me.GTbxSCAN_TIME2.Name = "GTbxSCAN_TIME2"
        Me.GTbxSCAN_TIME2.Size = New System.Drawing.Size(65, 20)
        Me.GTbxSCAN_TIME2.TabIndex = 8
        '
        'GTbxSCAN_IO2
        '
        Me.GTbxSCAN_IO2.EnterMoveNextControl = True
        Me.GTbxSCAN_IO2.Location = New System.Drawing.Point(184, 30)
        Me.GTbxSCAN_IO2.Name = "GTbxSCAN_IO2"
        Me.GTbxSCAN_IO2.Size = New System.Drawing.Size(40, 20)
        Me.GTbxSCAN_IO2.TabIndex = 9
        Me.GTbxSCAN_IO2.Properties.Items.AddRange(New Object() {"I", "O"})
        '
        'GTbxSCAN_TIME3
        '
        Me.GTbxSCAN_TIME3.EnterMoveNextControl = True
        Me.GTbxSCAN_TIME3.Location = New System.Drawing.Point(229, 30)
        Me.GTbxSCAN_TIME3.Name = "GTbxSCAN_TIME3"
        Me.GTbxSCAN_TIME3.Size = New System.Drawing.Size(65, 20)
        Me.GTbxSCAN_TIME3.TabIndex = 10
        '
        'GTbxSCAN_IO3
        '
        Me.GTbxSCAN_IO3.EnterMoveNextControl = True
        Me.GTbxSCAN_IO3.Location = New System.Drawing.Point(296, 30)
        Me.GTbxSCAN_IO3.Name = "GTbxSCAN_IO3"
        Me.GTbxSCAN_IO3.Size = New System.Drawing.Size(40, 20)
        Me.GTbxSCAN_IO3.TabIndex = 11
        Me.GTbxSCAN_IO3.Properties.Items.AddRange(New Object() {"I", "O"})
        '
        'GTbxSCAN_TIME4
        '
        Me.GTbxSCAN_TIME4.EnterMoveNextControl = True
        Me.GTbxSCAN_TIME4.Location = New System.Drawing.Point(341, 30)
        Me.GTbxSCAN_TIME4.Name = "GTbxSCAN_TIME4"
        Me.GTbxSCAN_TIME4.Size = New System.Drawing.Size(65, 20)
        Me.GTbxSCAN_TIME4.TabIndex = 12
        '
        'GTbxSCAN_IO4
        '
        Me.GTbxSCAN_IO4.EnterMoveNextControl = True
        Me.GTbxSCAN_IO4.Location = New System.Drawing.Point(408, 30)
        Me.GTbxSCAN_IO4.Name = "GTbxSCAN_IO4"
        Me.GTbxSCAN_IO4.Size = New System.Drawing.Size(40, 20)
        Me.GTbxSCAN_IO4.TabIndex = 13
        Me.GTbxSCAN_IO4.Properties.Items.AddRange(New Object() {"I", "O"})
        '
        'GTbxSCAN_TIME5
        '
        Me.GTbxSCAN_TIME5.EnterMoveNextControl = True
        Me.GTbxSCAN_TIME5.Location = New System.Drawing.Point(453, 30)
        Me.GTbxSCAN_TIME5.Name = "GTbxSCAN_TIME5"
        Me.GTbxSCAN_TIME5.Size = New System.Drawing.Size(65, 20)
        Me.GTbxSCAN_TIME5.TabIndex = 14
        '
        'GTbxSCAN_IO5
        '
        Me.GTbxSCAN_IO5.EnterMoveNextControl = True
        Me.GTbxSCAN_IO5.Location = New System.Drawing.Point(520, 30)
        Me.GTbxSCAN_IO5.Name = "GTbxSCAN_IO5"
        Me.GTbxSCAN_IO5.Size = New System.Drawing.Size(40, 20)
        Me.GTbxSCAN_IO5.TabIndex = 15
        Me.GTbxSCAN_IO5.Properties.Items.AddRange(New Object() {"I", "O"})
        '
        'GTbxSCAN_TIME6
        '
        Me.GTbxSCAN_TIME6.EnterMoveNextControl = True
        Me.GTbxSCAN_TIME6.Location = New System.Drawing.Point(565, 30)
        Me.GTbxSCAN_TIME6.Name = "GTbxSCAN_TIME6"
        Me.GTbxSCAN_TIME6.Size = New System.Drawing.Size(65, 20)
        Me.GTbxSCAN_TIME6.TabIndex = 16
        '
        'GTbxSCAN_IO6
        '
        Me.GTbxSCAN_IO6.EnterMoveNextControl = True
        Me.GTbxSCAN_IO6.Location = New System.Drawing.Point(632, 30)
        Me.GTbxSCAN_IO6.Name = "GTbxSCAN_IO6"
        Me.GTbxSCAN_IO6.Size = New System.Drawing.Size(40, 20)
        Me.GTbxSCAN_IO6.TabIndex = 17
        Me.GTbxSCAN_IO6.Properties.Items.AddRange(New Object() {"I", "O"})
        '
        'GTbxOT1
        '
        Me.GTbxOT1.EnterMoveNextControl = True
        Me.GTbxOT1.Location = New System.Drawing.Point(5, 55)
        Me.GTbxOT1.Name = "GTbxOT1"
        Me.GTbxOT1.Size = New System.Drawing.Size(55, 20)
        Me.GTbxOT1.TabIndex = 18
        Me.GTbxOT1.Properties.Mask.EditMask = "n"
        Me.GTbxOT1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'GTbxOT2
        '
        Me.GTbxOT2.EnterMoveNextControl = True
        Me.GTbxOT2.Location = New System.Drawing.Point(65, 55)
        Me.GTbxOT2.Name = "GTbxOT2"
        Me.GTbxOT2.Size = New System.Drawing.Size(55, 20)
        Me.GTbxOT2.TabIndex = 19
        Me.GTbxOT2.Properties.Mask.EditMask = "n"
        Me.GTbxOT2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'GTbxOT3
        '
        Me.GTbxOT3.EnterMoveNextControl = True
        Me.GTbxOT3.Location = New System.Drawing.Point(125, 55)
        Me.GTbxOT3.Name = "GTbxOT3"
        Me.GTbxOT3.Size = New System.Drawing.Size(55, 20)
        Me.GTbxOT3.TabIndex = 20
        Me.GTbxOT3.Properties.Mask.EditMask = "n"
        Me.GTbxOT3.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'GTbxOT_TOTAL
        '
        Me.GTbxOT_TOTAL.EnterMoveNextControl = True
        Me.GTbxOT_TOTAL.Location = New System.Drawing.Point(185, 55)
        Me.GTbxOT_TOTAL.Name = "GTbxOT_TOTAL"
        Me.GTbxOT_TOTAL.Size = New System.Drawing.Size(55, 20)
        Me.GTbxOT_TOTAL.TabIndex = 21
        Me.GTbxOT_TOTAL.Properties.ReadOnly = True
        Me.GTbxOT_TOTAL.Properties.Mask.EditMask = "n"
        Me.GTbxOT_TOTAL.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'GTbxOT_PLUS
        '
        Me.GTbxOT_PLUS.EnterMoveNextControl = True
        Me.GTbxOT_PLUS.Location = New System.Drawing.Point(245, 55)
        Me.GTbxOT_PLUS.Name = "GTbxOT_PLUS"
        Me.GTbxOT_PLUS.Size = New System.Drawing.Size(55, 20)
        Me.GTbxOT_PLUS.TabIndex = 22
        Me.GTbxOT_PLUS.Properties.Mask.EditMask = "n"
        Me.GTbxOT_PLUS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'GTbxOFF_HOUR
        '
        Me.GTbxOFF_HOUR.EnterMoveNextControl = True
        Me.GTbxOFF_HOUR.Location = New System.Drawing.Point(305, 55)
        Me.GTbxOFF_HOUR.Name = "GTbxOFF_HOUR"
        Me.GTbxOFF_HOUR.Size = New System.Drawing.Size(55, 20)
        Me.GTbxOFF_HOUR.TabIndex = 23
        Me.GTbxOFF_HOUR.Properties.Mask.EditMask = "n"
        Me.GTbxOFF_HOUR.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'GridControl2
        '
        Me.GridControl2.DataSource = Me.DataTable2
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(0, 0)
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(950, 429)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.MainView = Me.AdvBandedGridView1
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ResChk, Me.ResLueStatus})
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AdvBandedGridView1})
        '
        'DataTable2
        '
        Me.DataTable2.Columns.AddRange(New System.Data.DataColumn() {New System.Data.DataColumn("BRANCH"), New System.Data.DataColumn("PCODE"), New System.Data.DataColumn("PNAME"), New System.Data.DataColumn("SCAN_TIME1"), New System.Data.DataColumn("SCAN_IO1"), New System.Data.DataColumn("SCAN_TIME2"), New System.Data.DataColumn("SCAN_IO2"), New System.Data.DataColumn("SCAN_TIME3"), New System.Data.DataColumn("SCAN_IO3"), New System.Data.DataColumn("SCAN_TIME4"), New System.Data.DataColumn("SCAN_IO4"), New System.Data.DataColumn("SCAN_TIME5"), New System.Data.DataColumn("SCAN_IO5"), New System.Data.DataColumn("SCAN_TIME6"), New System.Data.DataColumn("SCAN_IO6"), New System.Data.DataColumn("NEXT_DAY_TIME"), New System.Data.DataColumn("SCANS"), New System.Data.DataColumn("SHIFT"), New System.Data.DataColumn("OT1_HOUR"), New System.Data.DataColumn("OT2_HOUR"), New System.Data.DataColumn("OT3_HOUR"), New System.Data.DataColumn("OT_PLUS"), New System.Data.DataColumn("OFF_HOUR"), New System.Data.DataColumn("STATUS_CODE"), New System.Data.DataColumn("HOLIDAY_FLAG"), New System.Data.DataColumn("REMARK"), New System.Data.DataColumn("USER_ID"), New System.Data.DataColumn("UPDATE_TIME", GetType(Date)), New System.Data.DataColumn("OT")})
        Me.DataTable2.TableName = "Table2"
        '
        'ResChk
        '
        Me.ResChk.AutoHeight = False
        Me.ResChk.Name = "ResChk"
        Me.ResChk.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.ResChk.ValueChecked = "*"
        Me.ResChk.ValueUnchecked = Nothing
        '
        'ResLueStatus
        '
        Me.ResLueStatus.AutoHeight = False
        Me.ResLueStatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ResLueStatus.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("STATUS_CODE", "รหัส", 20), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("STATUS_NAME", "สถานะ", 80)})
        Me.ResLueStatus.DisplayMember = "STATUS_NAME"
        Me.ResLueStatus.NullText = ""
        Me.ResLueStatus.PopupWidth = 200
        Me.ResLueStatus.ValueMember = "STATUS_CODE"
        Me.ResLueStatus.Name = "ResLueStatus"
        '
        'colBRANCH
        '
        Me.colBRANCH.Caption = "สาขา"
        Me.colBRANCH.FieldName = "BRANCH"
        Me.colBRANCH.Name = "colBRANCH"
        Me.colBRANCH.OptionsColumn.AllowEdit = False
        Me.colBRANCH.Visible = True
        Me.colBRANCH.Width = 40
        '
        'colPCODE
        '
        Me.colPCODE.Caption = "รหัส"
        Me.colPCODE.FieldName = "PCODE"
        Me.colPCODE.Name = "colPCODE"
        Me.colPCODE.OptionsColumn.AllowEdit = False
        Me.colPCODE.Visible = True
        Me.colPCODE.Width = 60
        '
        'colPNAME
        '
        Me.colPNAME.Caption = "ชื่อ"
        Me.colPNAME.FieldName = "PNAME"
        Me.colPNAME.Name = "colPNAME"
        Me.colPNAME.OptionsColumn.AllowEdit = False
        Me.colPNAME.Visible = True
        Me.colPNAME.Width = 150
        '
        'colSHIFT
        '
        Me.colSHIFT.Caption = "กะ"
        Me.colSHIFT.FieldName = "SHIFT"
        Me.colSHIFT.Name = "colSHIFT"
        Me.colSHIFT.OptionsColumn.AllowEdit = False
        Me.colSHIFT.Visible = True
        Me.colSHIFT.Width = 40
        '
        'colSCAN_TIME1
        '
        Me.colSCAN_TIME1.Caption = "เวลา 1"
        Me.colSCAN_TIME1.FieldName = "SCAN_TIME1"
        Me.colSCAN_TIME1.Name = "colSCAN_TIME1"
        Me.colSCAN_TIME1.OptionsColumn.AllowEdit = False
        Me.colSCAN_TIME1.Visible = True
        Me.colSCAN_TIME1.Width = 60
        '
        'colSCAN_IO1
        '
        Me.colSCAN_IO1.Caption = "IO 1"
        Me.colSCAN_IO1.FieldName = "SCAN_IO1"
        Me.colSCAN_IO1.Name = "colSCAN_IO1"
        Me.colSCAN_IO1.OptionsColumn.AllowEdit = False
        Me.colSCAN_IO1.Visible = True
        Me.colSCAN_IO1.Width = 35
        '
        'colSCAN_TIME2
        '
        Me.colSCAN_TIME2.Caption = "เวลา 2"
        Me.colSCAN_TIME2.FieldName = "SCAN_TIME2"
        Me.colSCAN_TIME2.Name = "colSCAN_TIME2"
        Me.colSCAN_TIME2.OptionsColumn.AllowEdit = False
        Me.colSCAN_TIME2.Visible = True
        Me.colSCAN_TIME2.Width = 60
        '
        'colSCAN_IO2
        '
        Me.colSCAN_IO2.Caption = "IO 2"
        Me.colSCAN_IO2.FieldName = "SCAN_IO2"
        Me.colSCAN_IO2.Name = "colSCAN_IO2"
        Me.colSCAN_IO2.OptionsColumn.AllowEdit = False
        Me.colSCAN_IO2.Visible = True
        Me.colSCAN_IO2.Width = 35
        '
        'colSCAN_TIME3
        '
        Me.colSCAN_TIME3.Caption = "เวลา 3"
        Me.colSCAN_TIME3.FieldName = "SCAN_TIME3"
        Me.colSCAN_TIME3.Name = "colSCAN_TIME3"
        Me.colSCAN_TIME3.OptionsColumn.AllowEdit = False
        Me.colSCAN_TIME3.Visible = True
        Me.colSCAN_TIME3.Width = 60
        '
        'colSCAN_IO3
        '
        Me.colSCAN_IO3.Caption = "IO 3"
        Me.colSCAN_IO3.FieldName = "SCAN_IO3"
        Me.colSCAN_IO3.Name = "colSCAN_IO3"
        Me.colSCAN_IO3.OptionsColumn.AllowEdit = False
        Me.colSCAN_IO3.Visible = True
        Me.colSCAN_IO3.Width = 35
        '
        'colSCAN_TIME4
        '
        Me.colSCAN_TIME4.Caption = "เวลา 4"
        Me.colSCAN_TIME4.FieldName = "SCAN_TIME4"
        Me.colSCAN_TIME4.Name = "colSCAN_TIME4"
        Me.colSCAN_TIME4.OptionsColumn.AllowEdit = False
        Me.colSCAN_TIME4.Visible = True
        Me.colSCAN_TIME4.Width = 60
        '
        'colSCAN_IO4
        '
        Me.colSCAN_IO4.Caption = "IO 4"
        Me.colSCAN_IO4.FieldName = "SCAN_IO4"
        Me.colSCAN_IO4.Name = "colSCAN_IO4"
        Me.colSCAN_IO4.OptionsColumn.AllowEdit = False
        Me.colSCAN_IO4.Visible = True
        Me.colSCAN_IO4.Width = 35
        '
        'colSCAN_TIME5
        '
        Me.colSCAN_TIME5.Caption = "เวลา 5"
        Me.colSCAN_TIME5.FieldName = "SCAN_TIME5"
        Me.colSCAN_TIME5.Name = "colSCAN_TIME5"
        Me.colSCAN_TIME5.OptionsColumn.AllowEdit = False
        Me.colSCAN_TIME5.Visible = True
        Me.colSCAN_TIME5.Width = 60
        '
        'colSCAN_IO5
        '
        Me.colSCAN_IO5.Caption = "IO 5"
        Me.colSCAN_IO5.FieldName = "SCAN_IO5"
        Me.colSCAN_IO5.Name = "colSCAN_IO5"
        Me.colSCAN_IO5.OptionsColumn.AllowEdit = False
        Me.colSCAN_IO5.Visible = True
        Me.colSCAN_IO5.Width = 35
        '
        'colSCAN_TIME6
        '
        Me.colSCAN_TIME6.Caption = "เวลา 6"
        Me.colSCAN_TIME6.FieldName = "SCAN_TIME6"
        Me.colSCAN_TIME6.Name = "colSCAN_TIME6"
        Me.colSCAN_TIME6.OptionsColumn.AllowEdit = False
        Me.colSCAN_TIME6.Visible = True
        Me.colSCAN_TIME6.Width = 60
        '
        'colSCAN_IO6
        '
        Me.colSCAN_IO6.Caption = "IO 6"
        Me.colSCAN_IO6.FieldName = "SCAN_IO6"
        Me.colSCAN_IO6.Name = "colSCAN_IO6"
        Me.colSCAN_IO6.OptionsColumn.AllowEdit = False
        Me.colSCAN_IO6.Visible = True
        Me.colSCAN_IO6.Width = 35
        '
        'colNEXT_DAY_TIME
        '
        Me.colNEXT_DAY_TIME.Caption = "NEXT DAY"
        Me.colNEXT_DAY_TIME.FieldName = "NEXT_DAY_TIME"
        Me.colNEXT_DAY_TIME.Name = "colNEXT_DAY_TIME"
        Me.colNEXT_DAY_TIME.OptionsColumn.AllowEdit = False
        Me.colNEXT_DAY_TIME.Visible = True
        Me.colNEXT_DAY_TIME.Width = 60
        '
        'colSCANS
        '
        Me.colSCANS.Caption = "SCANS"
        Me.colSCANS.FieldName = "SCANS"
        Me.colSCANS.Name = "colSCANS"
        Me.colSCANS.OptionsColumn.AllowEdit = False
        Me.colSCANS.Visible = True
        Me.colSCANS.Width = 45
        '
        'colOT1_HOUR
        '
        Me.colOT1_HOUR.Caption = "OT1"
        Me.colOT1_HOUR.FieldName = "OT1_HOUR"
        Me.colOT1_HOUR.Name = "colOT1_HOUR"
        Me.colOT1_HOUR.Visible = True
        Me.colOT1_HOUR.Width = 40
        '
        'colOT2_HOUR
        '
        Me.colOT2_HOUR.Caption = "OT2"
        Me.colOT2_HOUR.FieldName = "OT2_HOUR"
        Me.colOT2_HOUR.Name = "colOT2_HOUR"
        Me.colOT2_HOUR.Visible = True
        Me.colOT2_HOUR.Width = 40
        '
        'colOT3_HOUR
        '
        Me.colOT3_HOUR.Caption = "OT3"
        Me.colOT3_HOUR.FieldName = "OT3_HOUR"
        Me.colOT3_HOUR.Name = "colOT3_HOUR"
        Me.colOT3_HOUR.Visible = True
        Me.colOT3_HOUR.Width = 40
        '
        'colOT_HOUR
        '
        Me.colOT_HOUR.Caption = "OT รวม"
        Me.colOT_HOUR.FieldName = "OT"
        Me.colOT_HOUR.Name = "colOT_HOUR"
        Me.colOT_HOUR.OptionsColumn.AllowEdit = False
        Me.colOT_HOUR.Visible = True
        Me.colOT_HOUR.Width = 50
        '
        'colOT_PLUS
        '
        Me.colOT_PLUS.Caption = "OT+"
        Me.colOT_PLUS.FieldName = "OT_PLUS"
        Me.colOT_PLUS.Name = "colOT_PLUS"
        Me.colOT_PLUS.Visible = True
        Me.colOT_PLUS.Width = 40
        '
        'colOFF_HOUR
        '
        Me.colOFF_HOUR.Caption = "ชม.หยุด"
        Me.colOFF_HOUR.FieldName = "OFF_HOUR"
        Me.colOFF_HOUR.Name = "colOFF_HOUR"
        Me.colOFF_HOUR.Visible = True
        Me.colOFF_HOUR.Width = 50
        '
        'colSTATUS_CODE
        '
        Me.colSTATUS_CODE.Caption = "สถานะ"
        Me.colSTATUS_CODE.ColumnEdit = Me.ResLueStatus
        Me.colSTATUS_CODE.FieldName = "STATUS_CODE"
        Me.colSTATUS_CODE.Name = "colSTATUS_CODE"
        Me.colSTATUS_CODE.Visible = True
        Me.colSTATUS_CODE.Width = 90
        '
        'colHOLIDAY_FLAG
        '
        Me.colHOLIDAY_FLAG.Caption = "หยุด"
        Me.colHOLIDAY_FLAG.ColumnEdit = Me.ResChk
        Me.colHOLIDAY_FLAG.FieldName = "HOLIDAY_FLAG"
        Me.colHOLIDAY_FLAG.Name = "colHOLIDAY_FLAG"
        Me.colHOLIDAY_FLAG.OptionsColumn.AllowEdit = False
        Me.colHOLIDAY_FLAG.Visible = True
        Me.colHOLIDAY_FLAG.Width = 40
        '
        'colREMARK
        '
        Me.colREMARK.Caption = "หมายเหตุ"
        Me.colREMARK.FieldName = "REMARK"
        Me.colREMARK.Name = "colREMARK"
        Me.colREMARK.Visible = True
        Me.colREMARK.Width = 150
        '
        'colUSER_ID1
        '
        Me.colUSER_ID1.Caption = "USER"
        Me.colUSER_ID1.FieldName = "USER_ID"
        Me.colUSER_ID1.Name = "colUSER_ID1"
        Me.colUSER_ID1.OptionsColumn.AllowEdit = False
        Me.colUSER_ID1.Visible = True
        Me.colUSER_ID1.Width = 60
        '
        'colUPDATE_TIME
        '
        Me.colUPDATE_TIME.Caption = "UPDATE TIME"
        Me.colUPDATE_TIME.FieldName = "UPDATE_TIME"
        Me.colUPDATE_TIME.Name = "colUPDATE_TIME"
        Me.colUPDATE_TIME.OptionsColumn.AllowEdit = False
        Me.colUPDATE_TIME.Visible = True
        Me.colUPDATE_TIME.Width = 120
        '
        'colSCAN_DATE
        '
        colSCAN_DATE.Caption = "SCAN_DATE"
        colSCAN_DATE.FieldName = "SCAN_DATE"
        colSCAN_DATE.Name = "colSCAN_DATE"
        colSCAN_DATE.Visible = False
        colSCAN_DATE.Width = 60
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "พนักงาน"
        Me.GridBand1.Columns.Add(Me.colBRANCH)
        Me.GridBand1.Columns.Add(Me.colPCODE)
        Me.GridBand1.Columns.Add(Me.colPNAME)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 225
        '
        'GridBand2
        '
        Me.GridBand2.Caption = "เวลาสแกน / OT / สถานะ"
        Me.GridBand2.Columns.Add(Me.colSHIFT)
        Me.GridBand2.Columns.Add(Me.colSCAN_TIME1)
        Me.GridBand2.Columns.Add(Me.colSCAN_IO1)
        Me.GridBand2.Columns.Add(Me.colSCAN_TIME2)
        Me.GridBand2.Columns.Add(Me.colSCAN_IO2)
        Me.GridBand2.Columns.Add(Me.colSCAN_TIME3)
        Me.GridBand2.Columns.Add(Me.colSCAN_IO3)
        Me.GridBand2.Columns.Add(Me.colSCAN_TIME4)
        Me.GridBand2.Columns.Add(Me.colSCAN_IO4)
        Me.GridBand2.Columns.Add(Me.colSCAN_TIME5)
        Me.GridBand2.Columns.Add(Me.colSCAN_IO5)
        Me.GridBand2.Columns.Add(Me.colSCAN_TIME6)
        Me.GridBand2.Columns.Add(Me.colSCAN_IO6)
        Me.GridBand2.Columns.Add(Me.colNEXT_DAY_TIME)
        Me.GridBand2.Columns.Add(Me.colSCANS)
        Me.GridBand2.Columns.Add(Me.colOT1_HOUR)
        Me.GridBand2.Columns.Add(Me.colOT2_HOUR)
        Me.GridBand2.Columns.Add(Me.colOT3_HOUR)
        Me.GridBand2.Columns.Add(Me.colOT_HOUR)
        Me.GridBand2.Columns.Add(Me.colOT_PLUS)
        Me.GridBand2.Columns.Add(Me.colOFF_HOUR)
        Me.GridBand2.Columns.Add(Me.colSTATUS_CODE)
        Me.GridBand2.Columns.Add(Me.colHOLIDAY_FLAG)
        Me.GridBand2.Columns.Add(Me.colREMARK)
        Me.GridBand2.Columns.Add(Me.colUSER_ID1)
        Me.GridBand2.Columns.Add(Me.colUPDATE_TIME)
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.Width = 1950
        '
        'AdvBandedGridView1
        '
        Me.AdvBandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.GridBand2})
        Me.AdvBandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colBRANCH, Me.colPCODE, Me.colPNAME, Me.colSHIFT, Me.colSCAN_TIME1, Me.colSCAN_IO1, Me.colSCAN_TIME2, Me.colSCAN_IO2, Me.colSCAN_TIME3, Me.colSCAN_IO3, Me.colSCAN_TIME4, Me.colSCAN_IO4, Me.colSCAN_TIME5, Me.colSCAN_IO5, Me.colSCAN_TIME6, Me.colSCAN_IO6, Me.colNEXT_DAY_TIME, Me.colSCANS, Me.colOT1_HOUR, Me.colOT2_HOUR, Me.colOT3_HOUR, Me.colOT_HOUR, Me.colOT_PLUS, Me.colOFF_HOUR, Me.colSTATUS_CODE, Me.colHOLIDAY_FLAG, Me.colREMARK, Me.colUSER_ID1, Me.colUPDATE_TIME, colSCAN_DATE})
        Me.AdvBandedGridView1.GridControl = Me.GridControl2
        Me.AdvBandedGridView1.Name = "AdvBandedGridView1"
        Me.AdvBandedGridView1.OptionsView.ShowGroupPanel = False
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.ChkShowAll)
        Me.XtraTabPage3.Controls.Add(Me.BtnViewReport)
        Me.XtraTabPage3.Controls.Add(Me.ReportViewerMini1)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(970, 563)
        Me.XtraTabPage3.Text = "REPORT"
        '
        'ChkShowAll
        '
        Me.ChkShowAll.Location = New System.Drawing.Point(10, 10)
        Me.ChkShowAll.Name = "ChkShowAll"
        Me.ChkShowAll.Size = New System.Drawing.Size(150, 19)
        Me.ChkShowAll.TabIndex = 0
        Me.ChkShowAll.Properties.Caption = "SHOW ALL"
        '
        'BtnViewReport
        '
        Me.BtnViewReport.Location = New System.Drawing.Point(170, 8)
        Me.BtnViewReport.Name = "BtnViewReport"
        Me.BtnViewReport.Size = New System.Drawing.Size(110, 24)
        Me.BtnViewReport.TabIndex = 1
        Me.BtnViewReport.Text = "VIEW REPORT"
        '
        'ReportViewerMini1
        '
        Me.ReportViewerMini1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportViewerMini1.Location = New System.Drawing.Point(10, 38)
        Me.ReportViewerMini1.Name = "ReportViewerMini1"
        Me.ReportViewerMini1.Size = New System.Drawing.Size(950, 518)
        Me.ReportViewerMini1.TabIndex = 2
        '
        'sqlconn
        '
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Log files (*.txt;*.csv)|*.txt;*.csv|All files (*.*)|*.*"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "xls"
        Me.SaveFileDialog1.Filter = "Excel (*.xls)|*.xls"
        '
        'TA01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 680)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "TA01"
        Me.Text = "[TA01] บันทึกการลงเวลาประจำวัน"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TbxDATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.GTbxPCODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GTbxPNAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GLueStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GTbxREMARK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GTbxSCAN_TIME1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GTbxSCAN_TIME2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GTbxSCAN_TIME3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GTbxSCAN_TIME4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GTbxSCAN_TIME5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GTbxSCAN_TIME6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GTbxOT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GTbxOT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GTbxOT3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GTbxOT_TOTAL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GTbxOT_PLUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GTbxOFF_HOUR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResChk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResLueStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.ChkShowAll.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
