<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PED09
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
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.TbxYEAR = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.DataSet1 = New System.Data.DataSet
        Me.DataTable1 = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.colPERIOD_NO2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colBEGIN_DATE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ResDate = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colEND_DATE = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.colBEGIN_DATE1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colEND_DATE1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.colBEGIN_DATE2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colEND_DATE2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.colPERIOD_NO1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colBEGIN_DATE3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colEND_DATE3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colBEGIN_DATE11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colEND_DATE11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colMONTH1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colYEAR1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colBEGIN_DATE21 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colEND_DATE21 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colMONTH2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colYEAR2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.colPERIOD_NO = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TbxYEAR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("EucrosiaUPC", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.PanelControl5)
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.BtnClear)
        Me.GroupControl1.Controls.Add(Me.BtnSave)
        Me.GroupControl1.Controls.Add(Me.PanelControl4)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(724, 468)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "[PED09]  MASTER DATA ROUND DATE - โปรแกรมกำหนดวันที่ประจำงวด"
        '
        'PanelControl5
        '
        Me.PanelControl5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelControl5.Controls.Add(Me.LabelControl6)
        Me.PanelControl5.Controls.Add(Me.LabelControl5)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl5.Location = New System.Drawing.Point(12, 415)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(447, 41)
        Me.PanelControl5.TabIndex = 8
        Me.PanelControl5.Text = "PanelControl5"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl6.Location = New System.Drawing.Point(220, 11)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(51, 16)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Text = "วันที่ เวลา"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl5.Location = New System.Drawing.Point(14, 11)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(83, 16)
        Me.LabelControl5.TabIndex = 0
        Me.LabelControl5.Text = "แก้ไขล่าสุดโดย"
        '
        'TbxUpdateTime
        '
        Me.TbxUpdateTime.EnterMoveNextControl = True
        Me.TbxUpdateTime.Location = New System.Drawing.Point(277, 9)
        Me.TbxUpdateTime.Name = "TbxUpdateTime"
        Me.TbxUpdateTime.Properties.ReadOnly = True
        Me.TbxUpdateTime.Size = New System.Drawing.Size(158, 20)
        Me.TbxUpdateTime.TabIndex = 1
        '
        'TbxUpdateUser
        '
        Me.TbxUpdateUser.EnterMoveNextControl = True
        Me.TbxUpdateUser.Location = New System.Drawing.Point(103, 9)
        Me.TbxUpdateUser.Name = "TbxUpdateUser"
        Me.TbxUpdateUser.Properties.ReadOnly = True
        Me.TbxUpdateUser.Size = New System.Drawing.Size(101, 20)
        Me.TbxUpdateUser.TabIndex = 1
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.TbxYEAR)
        Me.PanelControl1.Controls.Add(Me.LabelControl10)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(700, 51)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'TbxYEAR
        '
        Me.TbxYEAR.EnterMoveNextControl = True
        Me.TbxYEAR.Location = New System.Drawing.Point(94, 14)
        Me.TbxYEAR.Name = "TbxYEAR"
        Me.TbxYEAR.Properties.Appearance.BackColor = System.Drawing.Color.Azure
        Me.TbxYEAR.Properties.Appearance.Options.UseBackColor = True
        Me.TbxYEAR.Properties.Mask.EditMask = "\d\d\d\d"
        Me.TbxYEAR.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxYEAR.Properties.Mask.ShowPlaceHolders = False
        Me.TbxYEAR.Size = New System.Drawing.Size(56, 20)
        Me.TbxYEAR.TabIndex = 1
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(80, 16)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(9, 16)
        Me.LabelControl10.TabIndex = 20
        Me.LabelControl10.Text = "ปี"
        '
        'BtnClear
        '
        Me.BtnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClear.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.Appearance.Options.UseFont = True
        Me.BtnClear.Location = New System.Drawing.Point(512, 415)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(86, 41)
        Me.BtnClear.TabIndex = 3
        Me.BtnClear.Text = "CLEAR"
        '
        'BtnSave
        '
        Me.BtnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSave.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSave.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.BtnSave.Appearance.Options.UseFont = True
        Me.BtnSave.Appearance.Options.UseForeColor = True
        Me.BtnSave.Location = New System.Drawing.Point(604, 415)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(108, 41)
        Me.BtnSave.TabIndex = 2
        Me.BtnSave.Text = "SAVE"
        '
        'PanelControl4
        '
        Me.PanelControl4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl4.Controls.Add(Me.GridControl1)
        Me.PanelControl4.Location = New System.Drawing.Point(12, 100)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(700, 309)
        Me.PanelControl4.TabIndex = 1
        Me.PanelControl4.Text = "PanelControl4"
        '
        'GridControl1
        '
        Me.GridControl1.DataMember = "Table1"
        Me.GridControl1.DataSource = Me.DataSet1
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(2, 2)
        Me.GridControl1.MainView = Me.BandedGridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ResDate})
        Me.GridControl1.Size = New System.Drawing.Size(696, 305)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1})
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11})
        Me.DataTable1.TableName = "Table1"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "PERIOD_NO"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "BEGIN_DATE"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "END_DATE"
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "BEGIN_DATE1"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "END_DATE1"
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "MONTH1"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "YEAR1"
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "BEGIN_DATE2"
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "END_DATE2"
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "MONTH2"
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "YEAR2"
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Appearance.BandPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridView1.Appearance.BandPanel.Options.UseFont = True
        Me.BandedGridView1.Appearance.BandPanel.Options.UseTextOptions = True
        Me.BandedGridView1.Appearance.BandPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.BandedGridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.BandedGridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2, Me.GridBand3, Me.GridBand4})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colPERIOD_NO2, Me.colBEGIN_DATE, Me.colEND_DATE, Me.colBEGIN_DATE1, Me.colEND_DATE1, Me.colBEGIN_DATE2, Me.colEND_DATE2})
        Me.BandedGridView1.GridControl = Me.GridControl1
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsCustomization.AllowColumnMoving = False
        Me.BandedGridView1.OptionsCustomization.AllowFilter = False
        Me.BandedGridView1.OptionsCustomization.AllowGroup = False
        Me.BandedGridView1.OptionsCustomization.AllowSort = False
        Me.BandedGridView1.OptionsCustomization.ShowBandsInCustomizationForm = False
        Me.BandedGridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.BandedGridView1.OptionsView.ShowDetailButtons = False
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        Me.BandedGridView1.OptionsView.ShowIndicator = False
        '
        'GridBand2
        '
        Me.GridBand2.Columns.Add(Me.colPERIOD_NO2)
        Me.GridBand2.Columns.Add(Me.colBEGIN_DATE)
        Me.GridBand2.Columns.Add(Me.colEND_DATE)
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.Width = 243
        '
        'colPERIOD_NO2
        '
        Me.colPERIOD_NO2.Caption = "งวดที่"
        Me.colPERIOD_NO2.FieldName = "PERIOD_NO"
        Me.colPERIOD_NO2.Name = "colPERIOD_NO2"
        Me.colPERIOD_NO2.OptionsColumn.AllowEdit = False
        Me.colPERIOD_NO2.OptionsColumn.AllowFocus = False
        Me.colPERIOD_NO2.Visible = True
        Me.colPERIOD_NO2.Width = 45
        '
        'colBEGIN_DATE
        '
        Me.colBEGIN_DATE.AppearanceCell.BackColor = System.Drawing.Color.MintCream
        Me.colBEGIN_DATE.AppearanceCell.Options.UseBackColor = True
        Me.colBEGIN_DATE.Caption = "เริ่ม"
        Me.colBEGIN_DATE.ColumnEdit = Me.ResDate
        Me.colBEGIN_DATE.FieldName = "BEGIN_DATE"
        Me.colBEGIN_DATE.Name = "colBEGIN_DATE"
        Me.colBEGIN_DATE.Visible = True
        Me.colBEGIN_DATE.Width = 98
        '
        'ResDate
        '
        Me.ResDate.AutoHeight = False
        Me.ResDate.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.ResDate.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.ResDate.Mask.ShowPlaceHolders = False
        Me.ResDate.Name = "ResDate"
        '
        'colEND_DATE
        '
        Me.colEND_DATE.AppearanceCell.BackColor = System.Drawing.Color.MintCream
        Me.colEND_DATE.AppearanceCell.Options.UseBackColor = True
        Me.colEND_DATE.Caption = "ถึง"
        Me.colEND_DATE.ColumnEdit = Me.ResDate
        Me.colEND_DATE.FieldName = "END_DATE"
        Me.colEND_DATE.Name = "colEND_DATE"
        Me.colEND_DATE.Visible = True
        Me.colEND_DATE.Width = 100
        '
        'GridBand3
        '
        Me.GridBand3.Caption = "ชุดที่ 1"
        Me.GridBand3.Columns.Add(Me.colBEGIN_DATE1)
        Me.GridBand3.Columns.Add(Me.colEND_DATE1)
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.Width = 221
        '
        'colBEGIN_DATE1
        '
        Me.colBEGIN_DATE1.AppearanceCell.BackColor = System.Drawing.Color.Ivory
        Me.colBEGIN_DATE1.AppearanceCell.Options.UseBackColor = True
        Me.colBEGIN_DATE1.Caption = "เริ่มวันที่"
        Me.colBEGIN_DATE1.ColumnEdit = Me.ResDate
        Me.colBEGIN_DATE1.FieldName = "BEGIN_DATE1"
        Me.colBEGIN_DATE1.Name = "colBEGIN_DATE1"
        Me.colBEGIN_DATE1.Visible = True
        Me.colBEGIN_DATE1.Width = 107
        '
        'colEND_DATE1
        '
        Me.colEND_DATE1.AppearanceCell.BackColor = System.Drawing.Color.Ivory
        Me.colEND_DATE1.AppearanceCell.Options.UseBackColor = True
        Me.colEND_DATE1.Caption = "ถึงวันที่"
        Me.colEND_DATE1.ColumnEdit = Me.ResDate
        Me.colEND_DATE1.FieldName = "END_DATE1"
        Me.colEND_DATE1.Name = "colEND_DATE1"
        Me.colEND_DATE1.Visible = True
        Me.colEND_DATE1.Width = 114
        '
        'GridBand4
        '
        Me.GridBand4.Caption = "ชุดที่ 2"
        Me.GridBand4.Columns.Add(Me.colBEGIN_DATE2)
        Me.GridBand4.Columns.Add(Me.colEND_DATE2)
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.Width = 228
        '
        'colBEGIN_DATE2
        '
        Me.colBEGIN_DATE2.AppearanceCell.BackColor = System.Drawing.Color.Azure
        Me.colBEGIN_DATE2.AppearanceCell.Options.UseBackColor = True
        Me.colBEGIN_DATE2.Caption = "เริ่มวันที่"
        Me.colBEGIN_DATE2.ColumnEdit = Me.ResDate
        Me.colBEGIN_DATE2.FieldName = "BEGIN_DATE2"
        Me.colBEGIN_DATE2.Name = "colBEGIN_DATE2"
        Me.colBEGIN_DATE2.Visible = True
        Me.colBEGIN_DATE2.Width = 111
        '
        'colEND_DATE2
        '
        Me.colEND_DATE2.AppearanceCell.BackColor = System.Drawing.Color.Azure
        Me.colEND_DATE2.AppearanceCell.Options.UseBackColor = True
        Me.colEND_DATE2.Caption = "ถึงวันที่"
        Me.colEND_DATE2.ColumnEdit = Me.ResDate
        Me.colEND_DATE2.FieldName = "END_DATE2"
        Me.colEND_DATE2.Name = "colEND_DATE2"
        Me.colEND_DATE2.Visible = True
        Me.colEND_DATE2.Width = 117
        '
        'sqlconn
        '
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridBand1"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 692
        '
        'colPERIOD_NO1
        '
        Me.colPERIOD_NO1.Caption = "PERIOD_NO"
        Me.colPERIOD_NO1.FieldName = "PERIOD_NO"
        Me.colPERIOD_NO1.Name = "colPERIOD_NO1"
        Me.colPERIOD_NO1.Visible = True
        '
        'colBEGIN_DATE3
        '
        Me.colBEGIN_DATE3.Caption = "BEGIN_DATE"
        Me.colBEGIN_DATE3.FieldName = "BEGIN_DATE"
        Me.colBEGIN_DATE3.Name = "colBEGIN_DATE3"
        Me.colBEGIN_DATE3.Visible = True
        '
        'colEND_DATE3
        '
        Me.colEND_DATE3.Caption = "END_DATE"
        Me.colEND_DATE3.FieldName = "END_DATE"
        Me.colEND_DATE3.Name = "colEND_DATE3"
        Me.colEND_DATE3.Visible = True
        '
        'colBEGIN_DATE11
        '
        Me.colBEGIN_DATE11.Caption = "BEGIN_DATE1"
        Me.colBEGIN_DATE11.FieldName = "BEGIN_DATE1"
        Me.colBEGIN_DATE11.Name = "colBEGIN_DATE11"
        Me.colBEGIN_DATE11.Visible = True
        '
        'colEND_DATE11
        '
        Me.colEND_DATE11.Caption = "END_DATE1"
        Me.colEND_DATE11.FieldName = "END_DATE1"
        Me.colEND_DATE11.Name = "colEND_DATE11"
        Me.colEND_DATE11.Visible = True
        '
        'colMONTH1
        '
        Me.colMONTH1.Caption = "MONTH1"
        Me.colMONTH1.FieldName = "MONTH1"
        Me.colMONTH1.Name = "colMONTH1"
        Me.colMONTH1.Visible = True
        '
        'colYEAR1
        '
        Me.colYEAR1.Caption = "YEAR1"
        Me.colYEAR1.FieldName = "YEAR1"
        Me.colYEAR1.Name = "colYEAR1"
        Me.colYEAR1.Visible = True
        '
        'colBEGIN_DATE21
        '
        Me.colBEGIN_DATE21.Caption = "BEGIN_DATE2"
        Me.colBEGIN_DATE21.FieldName = "BEGIN_DATE2"
        Me.colBEGIN_DATE21.Name = "colBEGIN_DATE21"
        Me.colBEGIN_DATE21.Visible = True
        '
        'colEND_DATE21
        '
        Me.colEND_DATE21.Caption = "END_DATE2"
        Me.colEND_DATE21.FieldName = "END_DATE2"
        Me.colEND_DATE21.Name = "colEND_DATE21"
        Me.colEND_DATE21.Visible = True
        '
        'colMONTH2
        '
        Me.colMONTH2.Caption = "MONTH2"
        Me.colMONTH2.FieldName = "MONTH2"
        Me.colMONTH2.Name = "colMONTH2"
        Me.colMONTH2.Visible = True
        '
        'colYEAR2
        '
        Me.colYEAR2.Caption = "YEAR2"
        Me.colYEAR2.FieldName = "YEAR2"
        Me.colYEAR2.Name = "colYEAR2"
        Me.colYEAR2.Visible = True
        '
        'colPERIOD_NO
        '
        Me.colPERIOD_NO.Caption = "งวดที่"
        Me.colPERIOD_NO.FieldName = "PERIOD_NO"
        Me.colPERIOD_NO.Name = "colPERIOD_NO"
        Me.colPERIOD_NO.Visible = True
        Me.colPERIOD_NO.VisibleIndex = 0
        Me.colPERIOD_NO.Width = 45
        '
        'PED09
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(724, 468)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "PED09"
        Me.Text = "PED09"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TbxYEAR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxUpdateUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TbxYEAR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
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
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colPERIOD_NO2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colBEGIN_DATE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colEND_DATE As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colBEGIN_DATE1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colEND_DATE1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colBEGIN_DATE2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colEND_DATE2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPERIOD_NO1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colBEGIN_DATE3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colEND_DATE3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colBEGIN_DATE11 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colEND_DATE11 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colMONTH1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colYEAR1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colBEGIN_DATE21 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colEND_DATE21 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colMONTH2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colYEAR2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents colPERIOD_NO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents ResDate As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
