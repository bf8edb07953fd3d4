Partial Class BCR03_EDIT
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim colBRANCH_CODE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Dim colBRANCH_NAME_ENG As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Dim colPCODE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Dim colPNAME As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Dim colGCODE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Dim colGNAME As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Dim colBRANCH As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Dim colOFF_DAY As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Dim colEXIST As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.TbxPCODE = New BrimeLia.TextBoxSearchPFRF
        Me.TbxPNAME = New DevExpress.XtraEditors.TextEdit
        Me.TbxGCODE = New DevExpress.XtraEditors.TextEdit
        Me.TbxGNAME = New DevExpress.XtraEditors.TextEdit
        Me.TbxBranch = New DevExpress.XtraEditors.TextEdit
        Me.TbxBDATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxEDATE = New DevExpress.XtraEditors.TextEdit
        Me.BtnList = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.TbxTotalOT1 = New DevExpress.XtraEditors.TextEdit
        Me.TbxTotalOT2 = New DevExpress.XtraEditors.TextEdit
        Me.TbxTotalOT3 = New DevExpress.XtraEditors.TextEdit
        Me.TbxTotalOT_PLUS = New DevExpress.XtraEditors.TextEdit
        Me.TbxTotalST1 = New DevExpress.XtraEditors.TextEdit
        Me.TbxTotalST2 = New DevExpress.XtraEditors.TextEdit
        Me.TbxTotalST3 = New DevExpress.XtraEditors.TextEdit
        Me.TbxTotalST5 = New DevExpress.XtraEditors.TextEdit
        Me.TbxTotalST6 = New DevExpress.XtraEditors.TextEdit
        Me.TbxTotalST9 = New DevExpress.XtraEditors.TextEdit
        Me.TbxTotalST11 = New DevExpress.XtraEditors.TextEdit
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton
        Me.DataSet1 = New System.Data.DataSet
        Me.DataTable1 = New System.Data.DataTable
        Me.LueStatus = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.colSCAN_DATE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colHOLIDAY_FLAG = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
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
        Me.colSCANS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colNEXT_DAY_TIME = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOT1_HOUR = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOT2_HOUR = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOT3_HOUR = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOT_PLUS = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colOFF_HOUR = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSTATUS_CODE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colREMARK = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        colBRANCH_CODE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        colBRANCH_NAME_ENG = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        colPCODE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        colPNAME = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        colGCODE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        colGNAME = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        colBRANCH = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        colOFF_DAY = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        colEXIST = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.AdvBandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TbxPNAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGCODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGNAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxBranch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxBDATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxEDATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTotalOT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTotalOT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTotalOT3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTotalOT_PLUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTotalST1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTotalST2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTotalST3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTotalST5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTotalST6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTotalST9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTotalST11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LueStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.PanelControl4)
        Me.GroupControl1.Controls.Add(Me.TbxTotalOT1)
        Me.GroupControl1.Controls.Add(Me.TbxTotalOT2)
        Me.GroupControl1.Controls.Add(Me.TbxTotalOT3)
        Me.GroupControl1.Controls.Add(Me.TbxTotalOT_PLUS)
        Me.GroupControl1.Controls.Add(Me.TbxTotalST1)
        Me.GroupControl1.Controls.Add(Me.TbxTotalST2)
        Me.GroupControl1.Controls.Add(Me.TbxTotalST3)
        Me.GroupControl1.Controls.Add(Me.TbxTotalST5)
        Me.GroupControl1.Controls.Add(Me.TbxTotalST6)
        Me.GroupControl1.Controls.Add(Me.TbxTotalST9)
        Me.GroupControl1.Controls.Add(Me.TbxTotalST11)
        Me.GroupControl1.Controls.Add(Me.BtnClear)
        Me.GroupControl1.Controls.Add(Me.BtnSave)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(1000, 640)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "[BCR03_EDIT] แก้ไขบันทึกการลงเวลาประจำเดือน"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.TbxPCODE)
        Me.PanelControl1.Controls.Add(Me.TbxPNAME)
        Me.PanelControl1.Controls.Add(Me.TbxGCODE)
        Me.PanelControl1.Controls.Add(Me.TbxGNAME)
        Me.PanelControl1.Controls.Add(Me.TbxBranch)
        Me.PanelControl1.Controls.Add(Me.TbxBDATE)
        Me.PanelControl1.Controls.Add(Me.TbxEDATE)
        Me.PanelControl1.Controls.Add(Me.BtnList)
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 30)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(976, 66)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'TbxPCODE
        '
        Me.TbxPCODE.Location = New System.Drawing.Point(10, 8)
        Me.TbxPCODE.Name = "TbxPCODE"
        Me.TbxPCODE.Size = New System.Drawing.Size(120, 22)
        Me.TbxPCODE.TabIndex = 0
        '
        'TbxPNAME
        '
        Me.TbxPNAME.EnterMoveNextControl = True
        Me.TbxPNAME.Location = New System.Drawing.Point(140, 9)
        Me.TbxPNAME.Name = "TbxPNAME"
        Me.TbxPNAME.Size = New System.Drawing.Size(220, 20)
        Me.TbxPNAME.TabIndex = 1
        Me.TbxPNAME.Properties.ReadOnly = True
        '
        'TbxGCODE
        '
        Me.TbxGCODE.EnterMoveNextControl = True
        Me.TbxGCODE.Location = New System.Drawing.Point(370, 9)
        Me.TbxGCODE.Name = "TbxGCODE"
        Me.TbxGCODE.Size = New System.Drawing.Size(80, 20)
        Me.TbxGCODE.TabIndex = 2
        Me.TbxGCODE.Properties.ReadOnly = True
        '
        'TbxGNAME
        '
        Me.TbxGNAME.EnterMoveNextControl = True
        Me.TbxGNAME.Location = New System.Drawing.Point(460, 9)
        Me.TbxGNAME.Name = "TbxGNAME"
        Me.TbxGNAME.Size = New System.Drawing.Size(220, 20)
        Me.TbxGNAME.TabIndex = 3
        Me.TbxGNAME.Properties.ReadOnly = True
        '
        'TbxBranch
        '
        Me.TbxBranch.EnterMoveNextControl = True
        Me.TbxBranch.Location = New System.Drawing.Point(690, 9)
        Me.TbxBranch.Name = "TbxBranch"
        Me.TbxBranch.Size = New System.Drawing.Size(40, 20)
        Me.TbxBranch.TabIndex = 4
        Me.TbxBranch.Properties.ReadOnly = True
        '
        'TbxBDATE
        '
        Me.TbxBDATE.EnterMoveNextControl = True
        Me.TbxBDATE.Location = New System.Drawing.Point(10, 38)
        Me.TbxBDATE.Name = "TbxBDATE"
        Me.TbxBDATE.Size = New System.Drawing.Size(90, 20)
        Me.TbxBDATE.TabIndex = 5
        Me.TbxBDATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxBDATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxBDATE.Properties.Mask.ShowPlaceHolders = False
        '
        'TbxEDATE
        '
        Me.TbxEDATE.EnterMoveNextControl = True
        Me.TbxEDATE.Location = New System.Drawing.Point(110, 38)
        Me.TbxEDATE.Name = "TbxEDATE"
        Me.TbxEDATE.Size = New System.Drawing.Size(90, 20)
        Me.TbxEDATE.TabIndex = 6
        Me.TbxEDATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxEDATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxEDATE.Properties.Mask.ShowPlaceHolders = False
        '
        'BtnList
        '
        Me.BtnList.Location = New System.Drawing.Point(210, 36)
        Me.BtnList.Name = "BtnList"
        Me.BtnList.Size = New System.Drawing.Size(90, 24)
        Me.BtnList.TabIndex = 7
        Me.BtnList.Text = "LIST"
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.GridControl1)
        Me.PanelControl4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl4.Location = New System.Drawing.Point(12, 102)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(976, 446)
        Me.PanelControl4.TabIndex = 1
        Me.PanelControl4.Text = "PanelControl4"
        '
        'GridControl1
        '
        Me.GridControl1.DataMember = "Table1"
        Me.GridControl1.DataSource = Me.DataSet1
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 2)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(972, 442)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.MainView = Me.AdvBandedGridView1
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.LueStatus})
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AdvBandedGridView1})
        '
        'TbxTotalOT1
        '
        Me.TbxTotalOT1.EnterMoveNextControl = True
        Me.TbxTotalOT1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TbxTotalOT1.Location = New System.Drawing.Point(12, 560)
        Me.TbxTotalOT1.Name = "TbxTotalOT1"
        Me.TbxTotalOT1.Size = New System.Drawing.Size(60, 20)
        Me.TbxTotalOT1.TabIndex = 2
        Me.TbxTotalOT1.Properties.ReadOnly = True
        '
        'TbxTotalOT2
        '
        Me.TbxTotalOT2.EnterMoveNextControl = True
        Me.TbxTotalOT2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TbxTotalOT2.Location = New System.Drawing.Point(78, 560)
        Me.TbxTotalOT2.Name = "TbxTotalOT2"
        Me.TbxTotalOT2.Size = New System.Drawing.Size(60, 20)
        Me.TbxTotalOT2.TabIndex = 3
        Me.TbxTotalOT2.Properties.ReadOnly = True
        '
        'TbxTotalOT3
        '
        Me.TbxTotalOT3.EnterMoveNextControl = True
        Me.TbxTotalOT3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TbxTotalOT3.Location = New System.Drawing.Point(144, 560)
        Me.TbxTotalOT3.Name = "TbxTotalOT3"
        Me.TbxTotalOT3.Size = New System.Drawing.Size(60, 20)
        Me.TbxTotalOT3.TabIndex = 4
        Me.TbxTotalOT3.Properties.ReadOnly = True
        '
        'TbxTotalOT_PLUS
        '
        Me.TbxTotalOT_PLUS.EnterMoveNextControl = True
        Me.TbxTotalOT_PLUS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TbxTotalOT_PLUS.Location = New System.Drawing.Point(210, 560)
        Me.TbxTotalOT_PLUS.Name = "TbxTotalOT_PLUS"
        Me.TbxTotalOT_PLUS.Size = New System.Drawing.Size(60, 20)
        Me.TbxTotalOT_PLUS.TabIndex = 5
        Me.TbxTotalOT_PLUS.Properties.ReadOnly = True
        '
        'TbxTotalST1
        '
        Me.TbxTotalST1.EnterMoveNextControl = True
        Me.TbxTotalST1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TbxTotalST1.Location = New System.Drawing.Point(276, 560)
        Me.TbxTotalST1.Name = "TbxTotalST1"
        Me.TbxTotalST1.Size = New System.Drawing.Size(60, 20)
        Me.TbxTotalST1.TabIndex = 6
        Me.TbxTotalST1.Properties.ReadOnly = True
        '
        'TbxTotalST2
        '
        Me.TbxTotalST2.EnterMoveNextControl = True
        Me.TbxTotalST2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TbxTotalST2.Location = New System.Drawing.Point(342, 560)
        Me.TbxTotalST2.Name = "TbxTotalST2"
        Me.TbxTotalST2.Size = New System.Drawing.Size(60, 20)
        Me.TbxTotalST2.TabIndex = 7
        Me.TbxTotalST2.Properties.ReadOnly = True
        '
        'TbxTotalST3
        '
        Me.TbxTotalST3.EnterMoveNextControl = True
        Me.TbxTotalST3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TbxTotalST3.Location = New System.Drawing.Point(408, 560)
        Me.TbxTotalST3.Name = "TbxTotalST3"
        Me.TbxTotalST3.Size = New System.Drawing.Size(60, 20)
        Me.TbxTotalST3.TabIndex = 8
        Me.TbxTotalST3.Properties.ReadOnly = True
        '
        'TbxTotalST5
        '
        Me.TbxTotalST5.EnterMoveNextControl = True
        Me.TbxTotalST5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TbxTotalST5.Location = New System.Drawing.Point(474, 560)
        Me.TbxTotalST5.Name = "TbxTotalST5"
        Me.TbxTotalST5.Size = New System.Drawing.Size(60, 20)
        Me.TbxTotalST5.TabIndex = 9
        Me.TbxTotalST5.Properties.ReadOnly = True
        '
        'TbxTotalST6
        '
        Me.TbxTotalST6.EnterMoveNextControl = True
        Me.TbxTotalST6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TbxTotalST6.Location = New System.Drawing.Point(540, 560)
        Me.TbxTotalST6.Name = "TbxTotalST6"
        Me.TbxTotalST6.Size = New System.Drawing.Size(60, 20)
        Me.TbxTotalST6.TabIndex = 10
        Me.TbxTotalST6.Properties.ReadOnly = True
        '
        'TbxTotalST9
        '
        Me.TbxTotalST9.EnterMoveNextControl = True
        Me.TbxTotalST9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TbxTotalST9.Location = New System.Drawing.Point(606, 560)
        Me.TbxTotalST9.Name = "TbxTotalST9"
        Me.TbxTotalST9.Size = New System.Drawing.Size(60, 20)
        Me.TbxTotalST9.TabIndex = 11
        Me.TbxTotalST9.Properties.ReadOnly = True
        '
        'TbxTotalST11
        '
        Me.TbxTotalST11.EnterMoveNextControl = True
        Me.TbxTotalST11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TbxTotalST11.Location = New System.Drawing.Point(672, 560)
        Me.TbxTotalST11.Name = "TbxTotalST11"
        Me.TbxTotalST11.Size = New System.Drawing.Size(60, 20)
        Me.TbxTotalST11.TabIndex = 12
        Me.TbxTotalST11.Properties.ReadOnly = True
        '
        'BtnClear
        '
        Me.BtnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClear.Location = New System.Drawing.Point(786, 590)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(90, 36)
        Me.BtnClear.TabIndex = 13
        Me.BtnClear.Text = "CLEAR"
        '
        'BtnSave
        '
        Me.BtnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSave.Location = New System.Drawing.Point(880, 590)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(108, 36)
        Me.BtnSave.TabIndex = 14
        Me.BtnSave.Text = "SAVE"
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {New System.Data.DataColumn("BRANCH_CODE"), New System.Data.DataColumn("BRANCH_NAME_ENG"), New System.Data.DataColumn("PCODE"), New System.Data.DataColumn("PNAME"), New System.Data.DataColumn("GCODE"), New System.Data.DataColumn("GNAME"), New System.Data.DataColumn("SCAN_DATE"), New System.Data.DataColumn("HOLIDAY_FLAG"), New System.Data.DataColumn("SCAN_TIME1"), New System.Data.DataColumn("SCAN_IO1"), New System.Data.DataColumn("SCAN_TIME2"), New System.Data.DataColumn("SCAN_IO2"), New System.Data.DataColumn("SCAN_TIME3"), New System.Data.DataColumn("SCAN_IO3"), New System.Data.DataColumn("SCAN_TIME4"), New System.Data.DataColumn("SCAN_IO4"), New System.Data.DataColumn("SCAN_TIME5"), New System.Data.DataColumn("SCAN_IO5"), New System.Data.DataColumn("SCAN_TIME6"), New System.Data.DataColumn("SCAN_IO6"), New System.Data.DataColumn("NEXT_DAY_TIME"), New System.Data.DataColumn("SHIFT"), New System.Data.DataColumn("OT1_HOUR"), New System.Data.DataColumn("OT2_HOUR"), New System.Data.DataColumn("OT3_HOUR"), New System.Data.DataColumn("OT_PLUS"), New System.Data.DataColumn("REMARK"), New System.Data.DataColumn("BRANCH"), New System.Data.DataColumn("OFF_HOUR"), New System.Data.DataColumn("STATUS_CODE"), New System.Data.DataColumn("OFF_DAY"), New System.Data.DataColumn("EXIST"), New System.Data.DataColumn("SCANS")})
        Me.DataTable1.TableName = "Table1"
        '
        'LueStatus
        '
        Me.LueStatus.AutoHeight = False
        Me.LueStatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LueStatus.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("STATUS_CODE", "รหัส", 20), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("STATUS_NAME", "สถานะ", 80)})
        Me.LueStatus.DisplayMember = "STATUS_NAME"
        Me.LueStatus.NullText = ""
        Me.LueStatus.PopupWidth = 200
        Me.LueStatus.ValueMember = "STATUS_CODE"
        Me.LueStatus.Name = "LueStatus"
        '
        'colSCAN_DATE
        '
        Me.colSCAN_DATE.Caption = "วันที่"
        Me.colSCAN_DATE.FieldName = "SCAN_DATE"
        Me.colSCAN_DATE.Name = "colSCAN_DATE"
        Me.colSCAN_DATE.OptionsColumn.AllowEdit = False
        Me.colSCAN_DATE.Visible = True
        Me.colSCAN_DATE.Width = 75
        '
        'colHOLIDAY_FLAG
        '
        Me.colHOLIDAY_FLAG.Caption = "หยุด"
        Me.colHOLIDAY_FLAG.FieldName = "HOLIDAY_FLAG"
        Me.colHOLIDAY_FLAG.Name = "colHOLIDAY_FLAG"
        Me.colHOLIDAY_FLAG.OptionsColumn.AllowEdit = False
        Me.colHOLIDAY_FLAG.Visible = True
        Me.colHOLIDAY_FLAG.Width = 40
        '
        'colSHIFT
        '
        Me.colSHIFT.Caption = "กะ"
        Me.colSHIFT.FieldName = "SHIFT"
        Me.colSHIFT.Name = "colSHIFT"
        Me.colSHIFT.Visible = True
        Me.colSHIFT.Width = 40
        '
        'colSCAN_TIME1
        '
        Me.colSCAN_TIME1.Caption = "เวลา 1"
        Me.colSCAN_TIME1.FieldName = "SCAN_TIME1"
        Me.colSCAN_TIME1.Name = "colSCAN_TIME1"
        Me.colSCAN_TIME1.Visible = True
        Me.colSCAN_TIME1.Width = 60
        '
        'colSCAN_IO1
        '
        Me.colSCAN_IO1.Caption = "IO 1"
        Me.colSCAN_IO1.FieldName = "SCAN_IO1"
        Me.colSCAN_IO1.Name = "colSCAN_IO1"
        Me.colSCAN_IO1.Visible = True
        Me.colSCAN_IO1.Width = 35
        '
        'colSCAN_TIME2
        '
        Me.colSCAN_TIME2.Caption = "เวลา 2"
        Me.colSCAN_TIME2.FieldName = "SCAN_TIME2"
        Me.colSCAN_TIME2.Name = "colSCAN_TIME2"
        Me.colSCAN_TIME2.Visible = True
        Me.colSCAN_TIME2.Width = 60
        '
        'colSCAN_IO2
        '
        Me.colSCAN_IO2.Caption = "IO 2"
        Me.colSCAN_IO2.FieldName = "SCAN_IO2"
        Me.colSCAN_IO2.Name = "colSCAN_IO2"
        Me.colSCAN_IO2.Visible = True
        Me.colSCAN_IO2.Width = 35
        '
        'colSCAN_TIME3
        '
        Me.colSCAN_TIME3.Caption = "เวลา 3"
        Me.colSCAN_TIME3.FieldName = "SCAN_TIME3"
        Me.colSCAN_TIME3.Name = "colSCAN_TIME3"
        Me.colSCAN_TIME3.Visible = True
        Me.colSCAN_TIME3.Width = 60
        '
        'colSCAN_IO3
        '
        Me.colSCAN_IO3.Caption = "IO 3"
        Me.colSCAN_IO3.FieldName = "SCAN_IO3"
        Me.colSCAN_IO3.Name = "colSCAN_IO3"
        Me.colSCAN_IO3.Visible = True
        Me.colSCAN_IO3.Width = 35
        '
        'colSCAN_TIME4
        '
        Me.colSCAN_TIME4.Caption = "เวลา 4"
        Me.colSCAN_TIME4.FieldName = "SCAN_TIME4"
        Me.colSCAN_TIME4.Name = "colSCAN_TIME4"
        Me.colSCAN_TIME4.Visible = True
        Me.colSCAN_TIME4.Width = 60
        '
        'colSCAN_IO4
        '
        Me.colSCAN_IO4.Caption = "IO 4"
        Me.colSCAN_IO4.FieldName = "SCAN_IO4"
        Me.colSCAN_IO4.Name = "colSCAN_IO4"
        Me.colSCAN_IO4.Visible = True
        Me.colSCAN_IO4.Width = 35
        '
        'colSCAN_TIME5
        '
        Me.colSCAN_TIME5.Caption = "เวลา 5"
        Me.colSCAN_TIME5.FieldName = "SCAN_TIME5"
        Me.colSCAN_TIME5.Name = "colSCAN_TIME5"
        Me.colSCAN_TIME5.Visible = True
        Me.colSCAN_TIME5.Width = 60
        '
        'colSCAN_IO5
        '
        Me.colSCAN_IO5.Caption = "IO 5"
        Me.colSCAN_IO5.FieldName = "SCAN_IO5"
        Me.colSCAN_IO5.Name = "colSCAN_IO5"
        Me.colSCAN_IO5.Visible = True
        Me.colSCAN_IO5.Width = 35
        '
        'colSCAN_TIME6
        '
        Me.colSCAN_TIME6.Caption = "เวลา 6"
        Me.colSCAN_TIME6.FieldName = "SCAN_TIME6"
        Me.colSCAN_TIME6.Name = "colSCAN_TIME6"
        Me.colSCAN_TIME6.Visible = True
        Me.colSCAN_TIME6.Width = 60
        '
        'colSCAN_IO6
        '
        Me.colSCAN_IO6.Caption = "IO 6"
        Me.colSCAN_IO6.FieldName = "SCAN_IO6"
        Me.colSCAN_IO6.Name = "colSCAN_IO6"
        Me.colSCAN_IO6.Visible = True
        Me.colSCAN_IO6.Width = 35
        '
        'colSCANS
        '
        Me.colSCANS.Caption = "SCANS"
        Me.colSCANS.FieldName = "SCANS"
        Me.colSCANS.Name = "colSCANS"
        Me.colSCANS.Visible = True
        Me.colSCANS.Width = 45
        '
        'colNEXT_DAY_TIME
        '
        Me.colNEXT_DAY_TIME.Caption = "NEXT DAY"
        Me.colNEXT_DAY_TIME.FieldName = "NEXT_DAY_TIME"
        Me.colNEXT_DAY_TIME.Name = "colNEXT_DAY_TIME"
        Me.colNEXT_DAY_TIME.Visible = True
        Me.colNEXT_DAY_TIME.Width = 60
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
        Me.colSTATUS_CODE.ColumnEdit = Me.LueStatus
        Me.colSTATUS_CODE.FieldName = "STATUS_CODE"
        Me.colSTATUS_CODE.Name = "colSTATUS_CODE"
        Me.colSTATUS_CODE.Visible = True
        Me.colSTATUS_CODE.Width = 90
        '
        'colREMARK
        '
        Me.colREMARK.Caption = "หมายเหตุ"
        Me.colREMARK.FieldName = "REMARK"
        Me.colREMARK.Name = "colREMARK"
        Me.colREMARK.Visible = True
        Me.colREMARK.Width = 150
        '
        'colBRANCH_CODE
        '
        colBRANCH_CODE.Caption = "BRANCH_CODE"
        colBRANCH_CODE.FieldName = "BRANCH_CODE"
        colBRANCH_CODE.Name = "colBRANCH_CODE"
        colBRANCH_CODE.Visible = False
        colBRANCH_CODE.Width = 60
        '
        'colBRANCH_NAME_ENG
        '
        colBRANCH_NAME_ENG.Caption = "BRANCH_NAME_ENG"
        colBRANCH_NAME_ENG.FieldName = "BRANCH_NAME_ENG"
        colBRANCH_NAME_ENG.Name = "colBRANCH_NAME_ENG"
        colBRANCH_NAME_ENG.Visible = False
        colBRANCH_NAME_ENG.Width = 60
        '
        'colPCODE
        '
        colPCODE.Caption = "PCODE"
        colPCODE.FieldName = "PCODE"
        colPCODE.Name = "colPCODE"
        colPCODE.Visible = False
        colPCODE.Width = 60
        '
        'colPNAME
        '
        colPNAME.Caption = "PNAME"
        colPNAME.FieldName = "PNAME"
        colPNAME.Name = "colPNAME"
        colPNAME.Visible = False
        colPNAME.Width = 60
        '
        'colGCODE
        '
        colGCODE.Caption = "GCODE"
        colGCODE.FieldName = "GCODE"
        colGCODE.Name = "colGCODE"
        colGCODE.Visible = False
        colGCODE.Width = 60
        '
        'colGNAME
        '
        colGNAME.Caption = "GNAME"
        colGNAME.FieldName = "GNAME"
        colGNAME.Name = "colGNAME"
        colGNAME.Visible = False
        colGNAME.Width = 60
        '
        'colBRANCH
        '
        colBRANCH.Caption = "BRANCH"
        colBRANCH.FieldName = "BRANCH"
        colBRANCH.Name = "colBRANCH"
        colBRANCH.Visible = False
        colBRANCH.Width = 60
        '
        'colOFF_DAY
        '
        colOFF_DAY.Caption = "OFF_DAY"
        colOFF_DAY.FieldName = "OFF_DAY"
        colOFF_DAY.Name = "colOFF_DAY"
        colOFF_DAY.Visible = False
        colOFF_DAY.Width = 60
        '
        'colEXIST
        '
        colEXIST.Caption = "EXIST"
        colEXIST.FieldName = "EXIST"
        colEXIST.Name = "colEXIST"
        colEXIST.Visible = False
        colEXIST.Width = 60
        '
        'GridBand2
        '
        Me.GridBand2.Caption = "วันที่"
        Me.GridBand2.Columns.Add(Me.colSCAN_DATE)
        Me.GridBand2.Columns.Add(Me.colHOLIDAY_FLAG)
        Me.GridBand2.Columns.Add(Me.colSHIFT)
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.Width = 225
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "เวลาสแกน / OT / สถานะ"
        Me.GridBand1.Columns.Add(Me.colSCAN_TIME1)
        Me.GridBand1.Columns.Add(Me.colSCAN_IO1)
        Me.GridBand1.Columns.Add(Me.colSCAN_TIME2)
        Me.GridBand1.Columns.Add(Me.colSCAN_IO2)
        Me.GridBand1.Columns.Add(Me.colSCAN_TIME3)
        Me.GridBand1.Columns.Add(Me.colSCAN_IO3)
        Me.GridBand1.Columns.Add(Me.colSCAN_TIME4)
        Me.GridBand1.Columns.Add(Me.colSCAN_IO4)
        Me.GridBand1.Columns.Add(Me.colSCAN_TIME5)
        Me.GridBand1.Columns.Add(Me.colSCAN_IO5)
        Me.GridBand1.Columns.Add(Me.colSCAN_TIME6)
        Me.GridBand1.Columns.Add(Me.colSCAN_IO6)
        Me.GridBand1.Columns.Add(Me.colSCANS)
        Me.GridBand1.Columns.Add(Me.colNEXT_DAY_TIME)
        Me.GridBand1.Columns.Add(Me.colOT1_HOUR)
        Me.GridBand1.Columns.Add(Me.colOT2_HOUR)
        Me.GridBand1.Columns.Add(Me.colOT3_HOUR)
        Me.GridBand1.Columns.Add(Me.colOT_PLUS)
        Me.GridBand1.Columns.Add(Me.colOFF_HOUR)
        Me.GridBand1.Columns.Add(Me.colSTATUS_CODE)
        Me.GridBand1.Columns.Add(Me.colREMARK)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 1575
        '
        'AdvBandedGridView1
        '
        Me.AdvBandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2, Me.GridBand1})
        Me.AdvBandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colSCAN_DATE, Me.colHOLIDAY_FLAG, Me.colSHIFT, Me.colSCAN_TIME1, Me.colSCAN_IO1, Me.colSCAN_TIME2, Me.colSCAN_IO2, Me.colSCAN_TIME3, Me.colSCAN_IO3, Me.colSCAN_TIME4, Me.colSCAN_IO4, Me.colSCAN_TIME5, Me.colSCAN_IO5, Me.colSCAN_TIME6, Me.colSCAN_IO6, Me.colSCANS, Me.colNEXT_DAY_TIME, Me.colOT1_HOUR, Me.colOT2_HOUR, Me.colOT3_HOUR, Me.colOT_PLUS, Me.colOFF_HOUR, Me.colSTATUS_CODE, Me.colREMARK, colBRANCH_CODE, colBRANCH_NAME_ENG, colPCODE, colPNAME, colGCODE, colGNAME, colBRANCH, colOFF_DAY, colEXIST})
        Me.AdvBandedGridView1.GridControl = Me.GridControl1
        Me.AdvBandedGridView1.Name = "AdvBandedGridView1"
        Me.AdvBandedGridView1.OptionsView.ShowGroupPanel = False
        '
        'sqlconn
        '
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'BCR03_EDIT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 640)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "BCR03_EDIT"
        Me.Text = "[BCR03_EDIT] แก้ไขบันทึกการลงเวลาประจำเดือน"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TbxPNAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGCODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGNAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxBranch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxBDATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxEDATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTotalOT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTotalOT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTotalOT3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTotalOT_PLUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTotalST1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTotalST2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTotalST3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTotalST5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTotalST6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTotalST9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxTotalST11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LueStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
