Partial Class PEP02
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TbxGCODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxYEAR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxPCODE As BrimeLia.TextBoxSearchPFRF
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxUpdateUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TbxPNAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNUMBER As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage6 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage7 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage8 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage9 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage10 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage11 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TbxGNAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxPOS_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxPOS_RATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxPOS_SALARY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxPOS_GRADE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxGPOSITION As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxNW_HOUR4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_HOUR8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_HOUR7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_HOUR3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_HOUR2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_HOUR1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxNW_HOUR6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_HOUR5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxNW_TOTAL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents DataTable1 As System.Data.DataTable
    Friend WithEvents DataColumn1 As System.Data.DataColumn

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.TbxPCODE = New BrimeLia.TextBoxSearchPFRF
        Me.TbxYEAR = New DevExpress.XtraEditors.TextEdit
        Me.TbxPNAME = New DevExpress.XtraEditors.TextEdit
        Me.TbxNUMBER = New DevExpress.XtraEditors.TextEdit
        Me.TbxGCODE = New DevExpress.XtraEditors.TextEdit
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.TbxPOS_DATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxGPOSITION = New DevExpress.XtraEditors.TextEdit
        Me.TbxGNAME = New DevExpress.XtraEditors.TextEdit
        Me.TbxPOS_GRADE = New DevExpress.XtraEditors.TextEdit
        Me.TbxPOS_SALARY = New DevExpress.XtraEditors.TextEdit
        Me.TbxPOS_RATE = New DevExpress.XtraEditors.TextEdit
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.TbxNW_HOUR1 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_HOUR2 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_HOUR3 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_HOUR4 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_TOTAL = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_HOUR5 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_HOUR6 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_HOUR7 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_HOUR8 = New DevExpress.XtraEditors.TextEdit
        Me.ChkOVER_LIMIT = New DevExpress.XtraEditors.CheckEdit
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.colITEM = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colXD_BEGIN = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colXD_END = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colXD_DETAIL = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.AdvBandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.BandedGridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colPN_BEGIN = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colPN_END = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colPN_TYPE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colPN_DETAIL = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.AdvBandedGridView2 = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.XtraTabPage5 = New DevExpress.XtraTab.XtraTabPage
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl
        Me.BandedGridColumn2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colGD_DATE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colGD_DETAIL = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.AdvBandedGridView3 = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
        Me.GridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.XtraTabPage6 = New DevExpress.XtraTab.XtraTabPage
        Me.GridControl4 = New DevExpress.XtraGrid.GridControl
        Me.BandedGridColumn3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colLN_BEGIN = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colLN_END = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colLN_DETAIL = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.AdvBandedGridView4 = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
        Me.GridBand7 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand8 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.XtraTabPage7 = New DevExpress.XtraTab.XtraTabPage
        Me.GridControl5 = New DevExpress.XtraGrid.GridControl
        Me.BandedGridColumn4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn7 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.AdvBandedGridView5 = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
        Me.GridBand9 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand10 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.XtraTabPage8 = New DevExpress.XtraTab.XtraTabPage
        Me.TbxSM_BEGIN = New DevExpress.XtraEditors.TextEdit
        Me.TbxSM_END = New DevExpress.XtraEditors.TextEdit
        Me.TbxSM_TOTAL = New DevExpress.XtraEditors.TextEdit
        Me.XtraTabPage9 = New DevExpress.XtraTab.XtraTabPage
        Me.GridControl6 = New DevExpress.XtraGrid.GridControl
        Me.BandedGridColumn8 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn9 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn10 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.AdvBandedGridView6 = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
        Me.GridBand11 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand12 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.XtraTabPage10 = New DevExpress.XtraTab.XtraTabPage
        Me.GridControl7 = New DevExpress.XtraGrid.GridControl
        Me.BandedGridColumn12 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSP_DATE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colSP_MONTH = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.AdvBandedGridView7 = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
        Me.GridBand13 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand14 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton
        Me.DataSet1 = New System.Data.DataSet
        Me.DataTable1 = New System.Data.DataTable
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TbxYEAR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPNAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNUMBER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGCODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.TbxPOS_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGPOSITION.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGNAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPOS_GRADE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPOS_SALARY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPOS_RATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.TbxNW_HOUR1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_TOTAL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkOVER_LIMIT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvBandedGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage5.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvBandedGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage6.SuspendLayout()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvBandedGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage7.SuspendLayout()
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvBandedGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage8.SuspendLayout()
        CType(Me.TbxSM_BEGIN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSM_END.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSM_TOTAL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage9.SuspendLayout()
        CType(Me.GridControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvBandedGridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage10.SuspendLayout()
        CType(Me.GridControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvBandedGridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.XtraTabControl1)
        Me.GroupControl1.Controls.Add(Me.PanelControl5)
        Me.GroupControl1.Controls.Add(Me.BtnClear)
        Me.GroupControl1.Controls.Add(Me.BtnSave)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(760, 560)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "[PEP02] บันทึกข้อมูลการหยุดงาน"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.TbxPCODE)
        Me.PanelControl1.Controls.Add(Me.TbxYEAR)
        Me.PanelControl1.Controls.Add(Me.TbxPNAME)
        Me.PanelControl1.Controls.Add(Me.TbxNUMBER)
        Me.PanelControl1.Controls.Add(Me.TbxGCODE)
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 30)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(736, 66)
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
        'TbxYEAR
        '
        Me.TbxYEAR.EnterMoveNextControl = True
        Me.TbxYEAR.Location = New System.Drawing.Point(140, 9)
        Me.TbxYEAR.Name = "TbxYEAR"
        Me.TbxYEAR.Size = New System.Drawing.Size(50, 20)
        Me.TbxYEAR.TabIndex = 1
        Me.TbxYEAR.Properties.Mask.EditMask = "\d\d\d\d"
        Me.TbxYEAR.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxYEAR.Properties.Mask.ShowPlaceHolders = False
        '
        'TbxPNAME
        '
        Me.TbxPNAME.EnterMoveNextControl = True
        Me.TbxPNAME.Location = New System.Drawing.Point(200, 9)
        Me.TbxPNAME.Name = "TbxPNAME"
        Me.TbxPNAME.Size = New System.Drawing.Size(250, 20)
        Me.TbxPNAME.TabIndex = 2
        Me.TbxPNAME.Properties.ReadOnly = True
        '
        'TbxNUMBER
        '
        Me.TbxNUMBER.EnterMoveNextControl = True
        Me.TbxNUMBER.Location = New System.Drawing.Point(460, 9)
        Me.TbxNUMBER.Name = "TbxNUMBER"
        Me.TbxNUMBER.Size = New System.Drawing.Size(100, 20)
        Me.TbxNUMBER.TabIndex = 3
        Me.TbxNUMBER.Properties.ReadOnly = True
        '
        'TbxGCODE
        '
        Me.TbxGCODE.EnterMoveNextControl = True
        Me.TbxGCODE.Location = New System.Drawing.Point(10, 38)
        Me.TbxGCODE.Name = "TbxGCODE"
        Me.TbxGCODE.Size = New System.Drawing.Size(80, 20)
        Me.TbxGCODE.TabIndex = 4
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl1.Location = New System.Drawing.Point(12, 102)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.Size = New System.Drawing.Size(736, 360)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.Text = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage4, Me.XtraTabPage5, Me.XtraTabPage6, Me.XtraTabPage7, Me.XtraTabPage8, Me.XtraTabPage9, Me.XtraTabPage10})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.TbxPOS_DATE)
        Me.XtraTabPage1.Controls.Add(Me.TbxGPOSITION)
        Me.XtraTabPage1.Controls.Add(Me.TbxGNAME)
        Me.XtraTabPage1.Controls.Add(Me.TbxPOS_GRADE)
        Me.XtraTabPage1.Controls.Add(Me.TbxPOS_SALARY)
        Me.XtraTabPage1.Controls.Add(Me.TbxPOS_RATE)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(730, 331)
        Me.XtraTabPage1.Text = "POSITION"
        '
        'TbxPOS_DATE
        '
        Me.TbxPOS_DATE.EnterMoveNextControl = True
        Me.TbxPOS_DATE.Location = New System.Drawing.Point(10, 10)
        Me.TbxPOS_DATE.Name = "TbxPOS_DATE"
        Me.TbxPOS_DATE.Size = New System.Drawing.Size(90, 20)
        Me.TbxPOS_DATE.TabIndex = 0
        Me.TbxPOS_DATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxPOS_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxPOS_DATE.Properties.Mask.ShowPlaceHolders = False
        '
        'TbxGPOSITION
        '
        Me.TbxGPOSITION.EnterMoveNextControl = True
        Me.TbxGPOSITION.Location = New System.Drawing.Point(110, 10)
        Me.TbxGPOSITION.Name = "TbxGPOSITION"
        Me.TbxGPOSITION.Size = New System.Drawing.Size(200, 20)
        Me.TbxGPOSITION.TabIndex = 1
        '
        'TbxGNAME
        '
        Me.TbxGNAME.EnterMoveNextControl = True
        Me.TbxGNAME.Location = New System.Drawing.Point(320, 10)
        Me.TbxGNAME.Name = "TbxGNAME"
        Me.TbxGNAME.Size = New System.Drawing.Size(250, 20)
        Me.TbxGNAME.TabIndex = 2
        '
        'TbxPOS_GRADE
        '
        Me.TbxPOS_GRADE.EnterMoveNextControl = True
        Me.TbxPOS_GRADE.Location = New System.Drawing.Point(10, 40)
        Me.TbxPOS_GRADE.Name = "TbxPOS_GRADE"
        Me.TbxPOS_GRADE.Size = New System.Drawing.Size(60, 20)
        Me.TbxPOS_GRADE.TabIndex = 3
        '
        'TbxPOS_SALARY
        '
        Me.TbxPOS_SALARY.EnterMoveNextControl = True
        Me.TbxPOS_SALARY.Location = New System.Drawing.Point(80, 40)
        Me.TbxPOS_SALARY.Name = "TbxPOS_SALARY"
        Me.TbxPOS_SALARY.Size = New System.Drawing.Size(100, 20)
        Me.TbxPOS_SALARY.TabIndex = 4
        Me.TbxPOS_SALARY.Properties.Mask.EditMask = "n"
        Me.TbxPOS_SALARY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'TbxPOS_RATE
        '
        Me.TbxPOS_RATE.EnterMoveNextControl = True
        Me.TbxPOS_RATE.Location = New System.Drawing.Point(190, 40)
        Me.TbxPOS_RATE.Name = "TbxPOS_RATE"
        Me.TbxPOS_RATE.Size = New System.Drawing.Size(100, 20)
        Me.TbxPOS_RATE.TabIndex = 5
        Me.TbxPOS_RATE.Properties.Mask.EditMask = "n"
        Me.TbxPOS_RATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.TbxNW_HOUR1)
        Me.XtraTabPage2.Controls.Add(Me.TbxNW_HOUR2)
        Me.XtraTabPage2.Controls.Add(Me.TbxNW_HOUR3)
        Me.XtraTabPage2.Controls.Add(Me.TbxNW_HOUR4)
        Me.XtraTabPage2.Controls.Add(Me.TbxNW_TOTAL)
        Me.XtraTabPage2.Controls.Add(Me.TbxNW_HOUR5)
        Me.XtraTabPage2.Controls.Add(Me.TbxNW_HOUR6)
        Me.XtraTabPage2.Controls.Add(Me.TbxNW_HOUR7)
        Me.XtraTabPage2.Controls.Add(Me.TbxNW_HOUR8)
        Me.XtraTabPage2.Controls.Add(Me.ChkOVER_LIMIT)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(730, 331)
        Me.XtraTabPage2.Text = "NW_HOUR"
        '
        'TbxNW_HOUR1
        '
        Me.TbxNW_HOUR1.EnterMoveNextControl = True
        Me.TbxNW_HOUR1.Location = New System.Drawing.Point(10, 10)
        Me.TbxNW_HOUR1.Name = "TbxNW_HOUR1"
        Me.TbxNW_HOUR1.Size = New System.Drawing.Size(60, 20)
        Me.TbxNW_HOUR1.TabIndex = 0
        Me.TbxNW_HOUR1.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'TbxNW_HOUR2
        '
        Me.TbxNW_HOUR2.EnterMoveNextControl = True
        Me.TbxNW_HOUR2.Location = New System.Drawing.Point(80, 10)
        Me.TbxNW_HOUR2.Name = "TbxNW_HOUR2"
        Me.TbxNW_HOUR2.Size = New System.Drawing.Size(60, 20)
        Me.TbxNW_HOUR2.TabIndex = 1
        Me.TbxNW_HOUR2.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'TbxNW_HOUR3
        '
        Me.TbxNW_HOUR3.EnterMoveNextControl = True
        Me.TbxNW_HOUR3.Location = New System.Drawing.Point(150, 10)
        Me.TbxNW_HOUR3.Name = "TbxNW_HOUR3"
        Me.TbxNW_HOUR3.Size = New System.Drawing.Size(60, 20)
        Me.TbxNW_HOUR3.TabIndex = 2
        Me.TbxNW_HOUR3.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR3.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'TbxNW_HOUR4
        '
        Me.TbxNW_HOUR4.EnterMoveNextControl = True
        Me.TbxNW_HOUR4.Location = New System.Drawing.Point(220, 10)
        Me.TbxNW_HOUR4.Name = "TbxNW_HOUR4"
        Me.TbxNW_HOUR4.Size = New System.Drawing.Size(60, 20)
        Me.TbxNW_HOUR4.TabIndex = 3
        Me.TbxNW_HOUR4.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR4.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'TbxNW_TOTAL
        '
        Me.TbxNW_TOTAL.EnterMoveNextControl = True
        Me.TbxNW_TOTAL.Location = New System.Drawing.Point(290, 10)
        Me.TbxNW_TOTAL.Name = "TbxNW_TOTAL"
        Me.TbxNW_TOTAL.Size = New System.Drawing.Size(60, 20)
        Me.TbxNW_TOTAL.TabIndex = 4
        Me.TbxNW_TOTAL.Properties.ReadOnly = True
        Me.TbxNW_TOTAL.Properties.Mask.EditMask = "n"
        Me.TbxNW_TOTAL.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'TbxNW_HOUR5
        '
        Me.TbxNW_HOUR5.EnterMoveNextControl = True
        Me.TbxNW_HOUR5.Location = New System.Drawing.Point(10, 40)
        Me.TbxNW_HOUR5.Name = "TbxNW_HOUR5"
        Me.TbxNW_HOUR5.Size = New System.Drawing.Size(60, 20)
        Me.TbxNW_HOUR5.TabIndex = 5
        Me.TbxNW_HOUR5.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR5.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'TbxNW_HOUR6
        '
        Me.TbxNW_HOUR6.EnterMoveNextControl = True
        Me.TbxNW_HOUR6.Location = New System.Drawing.Point(80, 40)
        Me.TbxNW_HOUR6.Name = "TbxNW_HOUR6"
        Me.TbxNW_HOUR6.Size = New System.Drawing.Size(60, 20)
        Me.TbxNW_HOUR6.TabIndex = 6
        Me.TbxNW_HOUR6.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR6.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'TbxNW_HOUR7
        '
        Me.TbxNW_HOUR7.EnterMoveNextControl = True
        Me.TbxNW_HOUR7.Location = New System.Drawing.Point(150, 40)
        Me.TbxNW_HOUR7.Name = "TbxNW_HOUR7"
        Me.TbxNW_HOUR7.Size = New System.Drawing.Size(60, 20)
        Me.TbxNW_HOUR7.TabIndex = 7
        Me.TbxNW_HOUR7.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR7.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'TbxNW_HOUR8
        '
        Me.TbxNW_HOUR8.EnterMoveNextControl = True
        Me.TbxNW_HOUR8.Location = New System.Drawing.Point(220, 40)
        Me.TbxNW_HOUR8.Name = "TbxNW_HOUR8"
        Me.TbxNW_HOUR8.Size = New System.Drawing.Size(60, 20)
        Me.TbxNW_HOUR8.TabIndex = 8
        Me.TbxNW_HOUR8.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR8.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'ChkOVER_LIMIT
        '
        Me.ChkOVER_LIMIT.Location = New System.Drawing.Point(10, 70)
        Me.ChkOVER_LIMIT.Name = "ChkOVER_LIMIT"
        Me.ChkOVER_LIMIT.Size = New System.Drawing.Size(200, 19)
        Me.ChkOVER_LIMIT.TabIndex = 9
        Me.ChkOVER_LIMIT.Properties.Caption = "OVER LIMIT"
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.GridControl1)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(730, 331)
        Me.XtraTabPage3.Text = "XD"
        '
        'GridControl1
        '
        Me.GridControl1.DataMember = "Table1"
        Me.GridControl1.DataSource = Me.DataSet1
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(730, 330)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.MainView = Me.AdvBandedGridView1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AdvBandedGridView1})
        '
        'colITEM
        '
        Me.colITEM.Caption = "ITEM"
        Me.colITEM.FieldName = "ITEM"
        Me.colITEM.Name = "colITEM"
        Me.colITEM.OptionsColumn.AllowEdit = False
        Me.colITEM.Visible = True
        Me.colITEM.Width = 40
        '
        'colXD_BEGIN
        '
        Me.colXD_BEGIN.Caption = "XD_BEGIN"
        Me.colXD_BEGIN.FieldName = "XD_BEGIN"
        Me.colXD_BEGIN.Name = "colXD_BEGIN"
        Me.colXD_BEGIN.Visible = True
        Me.colXD_BEGIN.Width = 80
        '
        'colXD_END
        '
        Me.colXD_END.Caption = "XD_END"
        Me.colXD_END.FieldName = "XD_END"
        Me.colXD_END.Name = "colXD_END"
        Me.colXD_END.Visible = True
        Me.colXD_END.Width = 80
        '
        'colXD_DETAIL
        '
        Me.colXD_DETAIL.Caption = "XD_DETAIL"
        Me.colXD_DETAIL.FieldName = "XD_DETAIL"
        Me.colXD_DETAIL.Name = "colXD_DETAIL"
        Me.colXD_DETAIL.Visible = True
        Me.colXD_DETAIL.Width = 200
        '
        'GridBand1
        '
        Me.GridBand1.Caption = ""
        Me.GridBand1.Columns.Add(Me.colITEM)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 75
        '
        'GridBand2
        '
        Me.GridBand2.Caption = "XD"
        Me.GridBand2.Columns.Add(Me.colXD_BEGIN)
        Me.GridBand2.Columns.Add(Me.colXD_END)
        Me.GridBand2.Columns.Add(Me.colXD_DETAIL)
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.Width = 225
        '
        'AdvBandedGridView1
        '
        Me.AdvBandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.GridBand2})
        Me.AdvBandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colITEM, Me.colXD_BEGIN, Me.colXD_END, Me.colXD_DETAIL})
        Me.AdvBandedGridView1.GridControl = Me.GridControl1
        Me.AdvBandedGridView1.Name = "AdvBandedGridView1"
        Me.AdvBandedGridView1.OptionsView.ShowGroupPanel = False
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.GridControl2)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(730, 331)
        Me.XtraTabPage4.Text = "PN"
        '
        'GridControl2
        '
        Me.GridControl2.DataMember = "Table1"
        Me.GridControl2.DataSource = Me.DataSet1
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(0, 0)
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(730, 330)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.MainView = Me.AdvBandedGridView2
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AdvBandedGridView2})
        '
        'BandedGridColumn1
        '
        Me.BandedGridColumn1.Caption = "ITEM"
        Me.BandedGridColumn1.FieldName = "ITEM"
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        Me.BandedGridColumn1.OptionsColumn.AllowEdit = False
        Me.BandedGridColumn1.Visible = True
        Me.BandedGridColumn1.Width = 40
        '
        'colPN_BEGIN
        '
        Me.colPN_BEGIN.Caption = "PN_BEGIN"
        Me.colPN_BEGIN.FieldName = "PN_BEGIN"
        Me.colPN_BEGIN.Name = "colPN_BEGIN"
        Me.colPN_BEGIN.Visible = True
        Me.colPN_BEGIN.Width = 80
        '
        'colPN_END
        '
        Me.colPN_END.Caption = "PN_END"
        Me.colPN_END.FieldName = "PN_END"
        Me.colPN_END.Name = "colPN_END"
        Me.colPN_END.Visible = True
        Me.colPN_END.Width = 80
        '
        'colPN_TYPE
        '
        Me.colPN_TYPE.Caption = "PN_TYPE"
        Me.colPN_TYPE.FieldName = "PN_TYPE"
        Me.colPN_TYPE.Name = "colPN_TYPE"
        Me.colPN_TYPE.Visible = True
        Me.colPN_TYPE.Width = 80
        '
        'colPN_DETAIL
        '
        Me.colPN_DETAIL.Caption = "PN_DETAIL"
        Me.colPN_DETAIL.FieldName = "PN_DETAIL"
        Me.colPN_DETAIL.Name = "colPN_DETAIL"
        Me.colPN_DETAIL.Visible = True
        Me.colPN_DETAIL.Width = 200
        '
        'GridBand3
        '
        Me.GridBand3.Caption = ""
        Me.GridBand3.Columns.Add(Me.BandedGridColumn1)
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.Width = 75
        '
        'GridBand4
        '
        Me.GridBand4.Caption = "PN"
        Me.GridBand4.Columns.Add(Me.colPN_BEGIN)
        Me.GridBand4.Columns.Add(Me.colPN_END)
        Me.GridBand4.Columns.Add(Me.colPN_TYPE)
        Me.GridBand4.Columns.Add(Me.colPN_DETAIL)
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.Width = 300
        '
        'AdvBandedGridView2
        '
        Me.AdvBandedGridView2.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand3, Me.GridBand4})
        Me.AdvBandedGridView2.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.BandedGridColumn1, Me.colPN_BEGIN, Me.colPN_END, Me.colPN_TYPE, Me.colPN_DETAIL})
        Me.AdvBandedGridView2.GridControl = Me.GridControl2
        Me.AdvBandedGridView2.Name = "AdvBandedGridView2"
        Me.AdvBandedGridView2.OptionsView.ShowGroupPanel = False
        '
        'XtraTabPage5
        '
        Me.XtraTabPage5.Controls.Add(Me.GridControl3)
        Me.XtraTabPage5.Name = "XtraTabPage5"
        Me.XtraTabPage5.Size = New System.Drawing.Size(730, 331)
        Me.XtraTabPage5.Text = "GD"
        '
        'GridControl3
        '
        Me.GridControl3.DataMember = "Table1"
        Me.GridControl3.DataSource = Me.DataSet1
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl3.Location = New System.Drawing.Point(0, 0)
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.Size = New System.Drawing.Size(730, 330)
        Me.GridControl3.TabIndex = 0
        Me.GridControl3.MainView = Me.AdvBandedGridView3
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AdvBandedGridView3})
        '
        'BandedGridColumn2
        '
        Me.BandedGridColumn2.Caption = "ITEM"
        Me.BandedGridColumn2.FieldName = "ITEM"
        Me.BandedGridColumn2.Name = "BandedGridColumn2"
        Me.BandedGridColumn2.OptionsColumn.AllowEdit = False
        Me.BandedGridColumn2.Visible = True
        Me.BandedGridColumn2.Width = 40
        '
        'colGD_DATE
        '
        Me.colGD_DATE.Caption = "GD_DATE"
        Me.colGD_DATE.FieldName = "GD_DATE"
        Me.colGD_DATE.Name = "colGD_DATE"
        Me.colGD_DATE.Visible = True
        Me.colGD_DATE.Width = 80
        '
        'colGD_DETAIL
        '
        Me.colGD_DETAIL.Caption = "GD_DETAIL"
        Me.colGD_DETAIL.FieldName = "GD_DETAIL"
        Me.colGD_DETAIL.Name = "colGD_DETAIL"
        Me.colGD_DETAIL.Visible = True
        Me.colGD_DETAIL.Width = 200
        '
        'GridBand5
        '
        Me.GridBand5.Caption = ""
        Me.GridBand5.Columns.Add(Me.BandedGridColumn2)
        Me.GridBand5.Name = "GridBand5"
        Me.GridBand5.Width = 75
        '
        'GridBand6
        '
        Me.GridBand6.Caption = "GD"
        Me.GridBand6.Columns.Add(Me.colGD_DATE)
        Me.GridBand6.Columns.Add(Me.colGD_DETAIL)
        Me.GridBand6.Name = "GridBand6"
        Me.GridBand6.Width = 150
        '
        'AdvBandedGridView3
        '
        Me.AdvBandedGridView3.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand5, Me.GridBand6})
        Me.AdvBandedGridView3.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.BandedGridColumn2, Me.colGD_DATE, Me.colGD_DETAIL})
        Me.AdvBandedGridView3.GridControl = Me.GridControl3
        Me.AdvBandedGridView3.Name = "AdvBandedGridView3"
        Me.AdvBandedGridView3.OptionsView.ShowGroupPanel = False
        '
        'XtraTabPage6
        '
        Me.XtraTabPage6.Controls.Add(Me.GridControl4)
        Me.XtraTabPage6.Name = "XtraTabPage6"
        Me.XtraTabPage6.Size = New System.Drawing.Size(730, 331)
        Me.XtraTabPage6.Text = "LN"
        '
        'GridControl4
        '
        Me.GridControl4.DataMember = "Table1"
        Me.GridControl4.DataSource = Me.DataSet1
        Me.GridControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl4.Location = New System.Drawing.Point(0, 0)
        Me.GridControl4.Name = "GridControl4"
        Me.GridControl4.Size = New System.Drawing.Size(730, 330)
        Me.GridControl4.TabIndex = 0
        Me.GridControl4.MainView = Me.AdvBandedGridView4
        Me.GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AdvBandedGridView4})
        '
        'BandedGridColumn3
        '
        Me.BandedGridColumn3.Caption = "ITEM"
        Me.BandedGridColumn3.FieldName = "ITEM"
        Me.BandedGridColumn3.Name = "BandedGridColumn3"
        Me.BandedGridColumn3.OptionsColumn.AllowEdit = False
        Me.BandedGridColumn3.Visible = True
        Me.BandedGridColumn3.Width = 40
        '
        'colLN_BEGIN
        '
        Me.colLN_BEGIN.Caption = "LN_BEGIN"
        Me.colLN_BEGIN.FieldName = "LN_BEGIN"
        Me.colLN_BEGIN.Name = "colLN_BEGIN"
        Me.colLN_BEGIN.Visible = True
        Me.colLN_BEGIN.Width = 80
        '
        'colLN_END
        '
        Me.colLN_END.Caption = "LN_END"
        Me.colLN_END.FieldName = "LN_END"
        Me.colLN_END.Name = "colLN_END"
        Me.colLN_END.Visible = True
        Me.colLN_END.Width = 80
        '
        'colLN_DETAIL
        '
        Me.colLN_DETAIL.Caption = "LN_DETAIL"
        Me.colLN_DETAIL.FieldName = "LN_DETAIL"
        Me.colLN_DETAIL.Name = "colLN_DETAIL"
        Me.colLN_DETAIL.Visible = True
        Me.colLN_DETAIL.Width = 200
        '
        'GridBand7
        '
        Me.GridBand7.Caption = ""
        Me.GridBand7.Columns.Add(Me.BandedGridColumn3)
        Me.GridBand7.Name = "GridBand7"
        Me.GridBand7.Width = 75
        '
        'GridBand8
        '
        Me.GridBand8.Caption = "LN"
        Me.GridBand8.Columns.Add(Me.colLN_BEGIN)
        Me.GridBand8.Columns.Add(Me.colLN_END)
        Me.GridBand8.Columns.Add(Me.colLN_DETAIL)
        Me.GridBand8.Name = "GridBand8"
        Me.GridBand8.Width = 225
        '
        'AdvBandedGridView4
        '
        Me.AdvBandedGridView4.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand7, Me.GridBand8})
        Me.AdvBandedGridView4.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.BandedGridColumn3, Me.colLN_BEGIN, Me.colLN_END, Me.colLN_DETAIL})
        Me.AdvBandedGridView4.GridControl = Me.GridControl4
        Me.AdvBandedGridView4.Name = "AdvBandedGridView4"
        Me.AdvBandedGridView4.OptionsView.ShowGroupPanel = False
        '
        'XtraTabPage7
        '
        Me.XtraTabPage7.Controls.Add(Me.GridControl5)
        Me.XtraTabPage7.Name = "XtraTabPage7"
        Me.XtraTabPage7.Size = New System.Drawing.Size(730, 331)
        Me.XtraTabPage7.Text = "SK"
        '
        'GridControl5
        '
        Me.GridControl5.DataMember = "Table1"
        Me.GridControl5.DataSource = Me.DataSet1
        Me.GridControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl5.Location = New System.Drawing.Point(0, 0)
        Me.GridControl5.Name = "GridControl5"
        Me.GridControl5.Size = New System.Drawing.Size(730, 330)
        Me.GridControl5.TabIndex = 0
        Me.GridControl5.MainView = Me.AdvBandedGridView5
        Me.GridControl5.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AdvBandedGridView5})
        '
        'BandedGridColumn4
        '
        Me.BandedGridColumn4.Caption = "ITEM"
        Me.BandedGridColumn4.FieldName = "ITEM"
        Me.BandedGridColumn4.Name = "BandedGridColumn4"
        Me.BandedGridColumn4.OptionsColumn.AllowEdit = False
        Me.BandedGridColumn4.Visible = True
        Me.BandedGridColumn4.Width = 40
        '
        'BandedGridColumn5
        '
        Me.BandedGridColumn5.Caption = "SK_BEGIN"
        Me.BandedGridColumn5.FieldName = "SK_BEGIN"
        Me.BandedGridColumn5.Name = "BandedGridColumn5"
        Me.BandedGridColumn5.Visible = True
        Me.BandedGridColumn5.Width = 80
        '
        'BandedGridColumn6
        '
        Me.BandedGridColumn6.Caption = "SK_END"
        Me.BandedGridColumn6.FieldName = "SK_END"
        Me.BandedGridColumn6.Name = "BandedGridColumn6"
        Me.BandedGridColumn6.Visible = True
        Me.BandedGridColumn6.Width = 80
        '
        'BandedGridColumn7
        '
        Me.BandedGridColumn7.Caption = "SK_DETAIL"
        Me.BandedGridColumn7.FieldName = "SK_DETAIL"
        Me.BandedGridColumn7.Name = "BandedGridColumn7"
        Me.BandedGridColumn7.Visible = True
        Me.BandedGridColumn7.Width = 200
        '
        'GridBand9
        '
        Me.GridBand9.Caption = ""
        Me.GridBand9.Columns.Add(Me.BandedGridColumn4)
        Me.GridBand9.Name = "GridBand9"
        Me.GridBand9.Width = 75
        '
        'GridBand10
        '
        Me.GridBand10.Caption = "SK"
        Me.GridBand10.Columns.Add(Me.BandedGridColumn5)
        Me.GridBand10.Columns.Add(Me.BandedGridColumn6)
        Me.GridBand10.Columns.Add(Me.BandedGridColumn7)
        Me.GridBand10.Name = "GridBand10"
        Me.GridBand10.Width = 225
        '
        'AdvBandedGridView5
        '
        Me.AdvBandedGridView5.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand9, Me.GridBand10})
        Me.AdvBandedGridView5.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.BandedGridColumn4, Me.BandedGridColumn5, Me.BandedGridColumn6, Me.BandedGridColumn7})
        Me.AdvBandedGridView5.GridControl = Me.GridControl5
        Me.AdvBandedGridView5.Name = "AdvBandedGridView5"
        Me.AdvBandedGridView5.OptionsView.ShowGroupPanel = False
        '
        'XtraTabPage8
        '
        Me.XtraTabPage8.Controls.Add(Me.TbxSM_BEGIN)
        Me.XtraTabPage8.Controls.Add(Me.TbxSM_END)
        Me.XtraTabPage8.Controls.Add(Me.TbxSM_TOTAL)
        Me.XtraTabPage8.Name = "XtraTabPage8"
        Me.XtraTabPage8.Size = New System.Drawing.Size(730, 331)
        Me.XtraTabPage8.Text = "SM"
        '
        'TbxSM_BEGIN
        '
        Me.TbxSM_BEGIN.EnterMoveNextControl = True
        Me.TbxSM_BEGIN.Location = New System.Drawing.Point(10, 10)
        Me.TbxSM_BEGIN.Name = "TbxSM_BEGIN"
        Me.TbxSM_BEGIN.Size = New System.Drawing.Size(90, 20)
        Me.TbxSM_BEGIN.TabIndex = 0
        Me.TbxSM_BEGIN.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxSM_BEGIN.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxSM_BEGIN.Properties.Mask.ShowPlaceHolders = False
        '
        'TbxSM_END
        '
        Me.TbxSM_END.EnterMoveNextControl = True
        Me.TbxSM_END.Location = New System.Drawing.Point(110, 10)
        Me.TbxSM_END.Name = "TbxSM_END"
        Me.TbxSM_END.Size = New System.Drawing.Size(90, 20)
        Me.TbxSM_END.TabIndex = 1
        Me.TbxSM_END.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxSM_END.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxSM_END.Properties.Mask.ShowPlaceHolders = False
        '
        'TbxSM_TOTAL
        '
        Me.TbxSM_TOTAL.EnterMoveNextControl = True
        Me.TbxSM_TOTAL.Location = New System.Drawing.Point(210, 10)
        Me.TbxSM_TOTAL.Name = "TbxSM_TOTAL"
        Me.TbxSM_TOTAL.Size = New System.Drawing.Size(60, 20)
        Me.TbxSM_TOTAL.TabIndex = 2
        Me.TbxSM_TOTAL.Properties.Mask.EditMask = "n"
        Me.TbxSM_TOTAL.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        '
        'XtraTabPage9
        '
        Me.XtraTabPage9.Controls.Add(Me.GridControl6)
        Me.XtraTabPage9.Name = "XtraTabPage9"
        Me.XtraTabPage9.Size = New System.Drawing.Size(730, 331)
        Me.XtraTabPage9.Text = "MT"
        '
        'GridControl6
        '
        Me.GridControl6.DataMember = "Table1"
        Me.GridControl6.DataSource = Me.DataSet1
        Me.GridControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl6.Location = New System.Drawing.Point(0, 0)
        Me.GridControl6.Name = "GridControl6"
        Me.GridControl6.Size = New System.Drawing.Size(730, 330)
        Me.GridControl6.TabIndex = 0
        Me.GridControl6.MainView = Me.AdvBandedGridView6
        Me.GridControl6.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AdvBandedGridView6})
        '
        'BandedGridColumn8
        '
        Me.BandedGridColumn8.Caption = "ITEM"
        Me.BandedGridColumn8.FieldName = "ITEM"
        Me.BandedGridColumn8.Name = "BandedGridColumn8"
        Me.BandedGridColumn8.OptionsColumn.AllowEdit = False
        Me.BandedGridColumn8.Visible = True
        Me.BandedGridColumn8.Width = 40
        '
        'BandedGridColumn9
        '
        Me.BandedGridColumn9.Caption = "MT_BEGIN"
        Me.BandedGridColumn9.FieldName = "MT_BEGIN"
        Me.BandedGridColumn9.Name = "BandedGridColumn9"
        Me.BandedGridColumn9.Visible = True
        Me.BandedGridColumn9.Width = 80
        '
        'BandedGridColumn10
        '
        Me.BandedGridColumn10.Caption = "MT_END"
        Me.BandedGridColumn10.FieldName = "MT_END"
        Me.BandedGridColumn10.Name = "BandedGridColumn10"
        Me.BandedGridColumn10.Visible = True
        Me.BandedGridColumn10.Width = 80
        '
        'BandedGridColumn11
        '
        Me.BandedGridColumn11.Caption = "MT_DETAIL"
        Me.BandedGridColumn11.FieldName = "MT_DETAIL"
        Me.BandedGridColumn11.Name = "BandedGridColumn11"
        Me.BandedGridColumn11.Visible = True
        Me.BandedGridColumn11.Width = 200
        '
        'GridBand11
        '
        Me.GridBand11.Caption = ""
        Me.GridBand11.Columns.Add(Me.BandedGridColumn8)
        Me.GridBand11.Name = "GridBand11"
        Me.GridBand11.Width = 75
        '
        'GridBand12
        '
        Me.GridBand12.Caption = "MT"
        Me.GridBand12.Columns.Add(Me.BandedGridColumn9)
        Me.GridBand12.Columns.Add(Me.BandedGridColumn10)
        Me.GridBand12.Columns.Add(Me.BandedGridColumn11)
        Me.GridBand12.Name = "GridBand12"
        Me.GridBand12.Width = 225
        '
        'AdvBandedGridView6
        '
        Me.AdvBandedGridView6.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand11, Me.GridBand12})
        Me.AdvBandedGridView6.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.BandedGridColumn8, Me.BandedGridColumn9, Me.BandedGridColumn10, Me.BandedGridColumn11})
        Me.AdvBandedGridView6.GridControl = Me.GridControl6
        Me.AdvBandedGridView6.Name = "AdvBandedGridView6"
        Me.AdvBandedGridView6.OptionsView.ShowGroupPanel = False
        '
        'XtraTabPage10
        '
        Me.XtraTabPage10.Controls.Add(Me.GridControl7)
        Me.XtraTabPage10.Name = "XtraTabPage10"
        Me.XtraTabPage10.Size = New System.Drawing.Size(730, 331)
        Me.XtraTabPage10.Text = "SP"
        '
        'GridControl7
        '
        Me.GridControl7.DataMember = "Table1"
        Me.GridControl7.DataSource = Me.DataSet1
        Me.GridControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl7.Location = New System.Drawing.Point(0, 0)
        Me.GridControl7.Name = "GridControl7"
        Me.GridControl7.Size = New System.Drawing.Size(730, 330)
        Me.GridControl7.TabIndex = 0
        Me.GridControl7.MainView = Me.AdvBandedGridView7
        Me.GridControl7.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AdvBandedGridView7})
        '
        'BandedGridColumn12
        '
        Me.BandedGridColumn12.Caption = "ITEM"
        Me.BandedGridColumn12.FieldName = "ITEM"
        Me.BandedGridColumn12.Name = "BandedGridColumn12"
        Me.BandedGridColumn12.OptionsColumn.AllowEdit = False
        Me.BandedGridColumn12.Visible = True
        Me.BandedGridColumn12.Width = 40
        '
        'colSP_DATE
        '
        Me.colSP_DATE.Caption = "SP_DATE"
        Me.colSP_DATE.FieldName = "SP_DATE"
        Me.colSP_DATE.Name = "colSP_DATE"
        Me.colSP_DATE.Visible = True
        Me.colSP_DATE.Width = 80
        '
        'colSP_MONTH
        '
        Me.colSP_MONTH.Caption = "SP_MONTH"
        Me.colSP_MONTH.FieldName = "SP_MONTH"
        Me.colSP_MONTH.Name = "colSP_MONTH"
        Me.colSP_MONTH.Visible = True
        Me.colSP_MONTH.Width = 80
        '
        'GridBand13
        '
        Me.GridBand13.Caption = ""
        Me.GridBand13.Columns.Add(Me.BandedGridColumn12)
        Me.GridBand13.Name = "GridBand13"
        Me.GridBand13.Width = 75
        '
        'GridBand14
        '
        Me.GridBand14.Caption = "SP"
        Me.GridBand14.Columns.Add(Me.colSP_DATE)
        Me.GridBand14.Columns.Add(Me.colSP_MONTH)
        Me.GridBand14.Name = "GridBand14"
        Me.GridBand14.Width = 150
        '
        'AdvBandedGridView7
        '
        Me.AdvBandedGridView7.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand13, Me.GridBand14})
        Me.AdvBandedGridView7.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.BandedGridColumn12, Me.colSP_DATE, Me.colSP_MONTH})
        Me.AdvBandedGridView7.GridControl = Me.GridControl7
        Me.AdvBandedGridView7.Name = "AdvBandedGridView7"
        Me.AdvBandedGridView7.OptionsView.ShowGroupPanel = False
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelControl5.Location = New System.Drawing.Point(12, 470)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(450, 40)
        Me.PanelControl5.TabIndex = 2
        Me.PanelControl5.Text = "PanelControl5"
        '
        'TbxUpdateUser
        '
        Me.TbxUpdateUser.EnterMoveNextControl = True
        Me.TbxUpdateUser.Location = New System.Drawing.Point(10, 10)
        Me.TbxUpdateUser.Name = "TbxUpdateUser"
        Me.TbxUpdateUser.Size = New System.Drawing.Size(100, 20)
        Me.TbxUpdateUser.TabIndex = 0
        Me.TbxUpdateUser.Properties.ReadOnly = True
        '
        'TbxUpdateTime
        '
        Me.TbxUpdateTime.EnterMoveNextControl = True
        Me.TbxUpdateTime.Location = New System.Drawing.Point(120, 10)
        Me.TbxUpdateTime.Name = "TbxUpdateTime"
        Me.TbxUpdateTime.Size = New System.Drawing.Size(160, 20)
        Me.TbxUpdateTime.TabIndex = 1
        Me.TbxUpdateTime.Properties.ReadOnly = True
        '
        'BtnClear
        '
        Me.BtnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClear.Location = New System.Drawing.Point(544, 470)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(90, 40)
        Me.BtnClear.TabIndex = 3
        Me.BtnClear.Text = "CLEAR"
        '
        'BtnSave
        '
        Me.BtnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSave.Location = New System.Drawing.Point(640, 470)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(108, 40)
        Me.BtnSave.TabIndex = 4
        Me.BtnSave.Text = "ADD"
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {New System.Data.DataColumn("PCODE"), New System.Data.DataColumn("YEAR"), New System.Data.DataColumn("ITEM"), New System.Data.DataColumn("GCODE"), New System.Data.DataColumn("POS_DATE"), New System.Data.DataColumn("GPOSITION"), New System.Data.DataColumn("GNAME"), New System.Data.DataColumn("POS_GRADE"), New System.Data.DataColumn("POS_SALARY"), New System.Data.DataColumn("POS_RATE"), New System.Data.DataColumn("NW_HOUR1"), New System.Data.DataColumn("NW_HOUR2"), New System.Data.DataColumn("NW_HOUR3"), New System.Data.DataColumn("NW_HOUR4"), New System.Data.DataColumn("NW_TOTAL"), New System.Data.DataColumn("NW_HOUR5"), New System.Data.DataColumn("NW_HOUR6"), New System.Data.DataColumn("NW_HOUR7"), New System.Data.DataColumn("NW_HOUR8"), New System.Data.DataColumn("XD_BEGIN"), New System.Data.DataColumn("XD_END"), New System.Data.DataColumn("XD_DETAIL"), New System.Data.DataColumn("PN_BEGIN"), New System.Data.DataColumn("PN_END"), New System.Data.DataColumn("PN_TYPE"), New System.Data.DataColumn("PN_DETAIL"), New System.Data.DataColumn("GD_DATE"), New System.Data.DataColumn("GD_DETAIL"), New System.Data.DataColumn("LN_BEGIN"), New System.Data.DataColumn("LN_END"), New System.Data.DataColumn("LN_DETAIL"), New System.Data.DataColumn("SK_BEGIN"), New System.Data.DataColumn("SK_END"), New System.Data.DataColumn("SK_DETAIL"), New System.Data.DataColumn("SM_BEGIN"), New System.Data.DataColumn("SM_END"), New System.Data.DataColumn("SM_TOTAL"), New System.Data.DataColumn("MT_BEGIN"), New System.Data.DataColumn("MT_END"), New System.Data.DataColumn("MT_DETAIL"), New System.Data.DataColumn("SP_DATE"), New System.Data.DataColumn("SP_MONTH"), New System.Data.DataColumn("OVER_LIMIT"), New System.Data.DataColumn("USER_ID"), New System.Data.DataColumn("UPDATE_TIME"), New System.Data.DataColumn("SECTION")})
        Me.DataTable1.TableName = "Table1"
        '
        'sqlconn
        '
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'PEP02
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 560)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "PEP02"
        Me.Text = "[PEP02] บันทึกข้อมูลการหยุดงาน"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TbxYEAR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPNAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNUMBER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGCODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.TbxPOS_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGPOSITION.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGNAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPOS_GRADE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPOS_SALARY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPOS_RATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.TbxNW_HOUR1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_TOTAL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkOVER_LIMIT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvBandedGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage5.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvBandedGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage6.ResumeLayout(False)
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvBandedGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage7.ResumeLayout(False)
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvBandedGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage8.ResumeLayout(False)
        CType(Me.TbxSM_BEGIN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSM_END.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSM_TOTAL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage9.ResumeLayout(False)
        CType(Me.GridControl6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvBandedGridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage10.ResumeLayout(False)
        CType(Me.GridControl7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvBandedGridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
