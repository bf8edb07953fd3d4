<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PED12_EDIT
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
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colVACATION_DATE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colVACATION_TYPE1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ResVocation = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.colVACATION_HOUR1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ResNumber = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colVACATION_TYPE2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colVACATION_HOUR2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colVACATION_TYPE3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colVACATION_HOUR3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOT0 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ResDecimal = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colOT1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOT2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOT3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOT_PLUS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colHOLIDAY_FLAG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ResCheck = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.ResMonth = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.TbxEDATE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.TbxBDATE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.TbxPCODE = New TextBoxSearchPFRF
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResVocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResDecimal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TbxEDATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxBDATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("EucrosiaUPC", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.GridControl1)
        Me.GroupControl1.Controls.Add(Me.PanelControl5)
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.BtnClear)
        Me.GroupControl1.Controls.Add(Me.BtnSave)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(951, 518)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "[PED12_EDIT]  Monthly Employee Edit"
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.DataMember = "Table1"
        Me.GridControl1.DataSource = Me.DataSet1
        '
        '
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(12, 111)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ResMonth, Me.ResNumber, Me.ResDecimal, Me.ResCheck, Me.ResVocation})
        Me.GridControl1.Size = New System.Drawing.Size(927, 348)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn12, Me.DataColumn13})
        Me.DataTable1.TableName = "Table1"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "VACATION_DATE"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "VACATION_TYPE1"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "VACATION_HOUR1"
        Me.DataColumn3.DataType = GetType(Integer)
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "VACATION_TYPE2"
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "VACATION_HOUR2"
        Me.DataColumn5.DataType = GetType(Integer)
        '
        'DataColumn6
        '
        Me.DataColumn6.ColumnName = "VACATION_TYPE3"
        '
        'DataColumn7
        '
        Me.DataColumn7.ColumnName = "VACATION_HOUR3"
        Me.DataColumn7.DataType = GetType(Integer)
        '
        'DataColumn8
        '
        Me.DataColumn8.ColumnName = "OT0"
        Me.DataColumn8.DataType = GetType(Decimal)
        '
        'DataColumn9
        '
        Me.DataColumn9.ColumnName = "OT1"
        Me.DataColumn9.DataType = GetType(Decimal)
        '
        'DataColumn10
        '
        Me.DataColumn10.ColumnName = "OT2"
        Me.DataColumn10.DataType = GetType(Decimal)
        '
        'DataColumn11
        '
        Me.DataColumn11.ColumnName = "OT3"
        Me.DataColumn11.DataType = GetType(Decimal)
        '
        'DataColumn12
        '
        Me.DataColumn12.ColumnName = "OT_PLUS"
        Me.DataColumn12.DataType = GetType(Decimal)
        '
        'DataColumn13
        '
        Me.DataColumn13.ColumnName = "HOLIDAY_FLAG"
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colVACATION_DATE, Me.colVACATION_TYPE1, Me.colVACATION_HOUR1, Me.colVACATION_TYPE2, Me.colVACATION_HOUR2, Me.colVACATION_TYPE3, Me.colVACATION_HOUR3, Me.colOT0, Me.colOT1, Me.colOT2, Me.colOT3, Me.colOT_PLUS, Me.colHOLIDAY_FLAG})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowColumnMoving = False
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsCustomization.AllowSort = False
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'colVACATION_DATE
        '
        Me.colVACATION_DATE.Caption = "วันที่"
        Me.colVACATION_DATE.FieldName = "VACATION_DATE"
        Me.colVACATION_DATE.Name = "colVACATION_DATE"
        Me.colVACATION_DATE.Visible = True
        Me.colVACATION_DATE.VisibleIndex = 0
        Me.colVACATION_DATE.Width = 84
        '
        'colVACATION_TYPE1
        '
        Me.colVACATION_TYPE1.Caption = "ประเภทลาหยุด 1"
        Me.colVACATION_TYPE1.ColumnEdit = Me.ResVocation
        Me.colVACATION_TYPE1.FieldName = "VACATION_TYPE1"
        Me.colVACATION_TYPE1.Name = "colVACATION_TYPE1"
        Me.colVACATION_TYPE1.Visible = True
        Me.colVACATION_TYPE1.VisibleIndex = 1
        Me.colVACATION_TYPE1.Width = 97
        '
        'ResVocation
        '
        Me.ResVocation.AutoHeight = False
        Me.ResVocation.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ResVocation.Name = "ResVocation"
        Me.ResVocation.NullText = ""
        '
        'colVACATION_HOUR1
        '
        Me.colVACATION_HOUR1.Caption = "ชม. หยุด 1"
        Me.colVACATION_HOUR1.ColumnEdit = Me.ResNumber
        Me.colVACATION_HOUR1.FieldName = "VACATION_HOUR1"
        Me.colVACATION_HOUR1.Name = "colVACATION_HOUR1"
        Me.colVACATION_HOUR1.Visible = True
        Me.colVACATION_HOUR1.VisibleIndex = 2
        Me.colVACATION_HOUR1.Width = 71
        '
        'ResNumber
        '
        Me.ResNumber.AutoHeight = False
        Me.ResNumber.Mask.EditMask = "d"
        Me.ResNumber.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ResNumber.Name = "ResNumber"
        '
        'colVACATION_TYPE2
        '
        Me.colVACATION_TYPE2.Caption = "ประเภทลาหยุด 2"
        Me.colVACATION_TYPE2.ColumnEdit = Me.ResVocation
        Me.colVACATION_TYPE2.FieldName = "VACATION_TYPE2"
        Me.colVACATION_TYPE2.Name = "colVACATION_TYPE2"
        Me.colVACATION_TYPE2.Visible = True
        Me.colVACATION_TYPE2.VisibleIndex = 3
        Me.colVACATION_TYPE2.Width = 97
        '
        'colVACATION_HOUR2
        '
        Me.colVACATION_HOUR2.Caption = "ชม. หยุด 2"
        Me.colVACATION_HOUR2.ColumnEdit = Me.ResNumber
        Me.colVACATION_HOUR2.FieldName = "VACATION_HOUR2"
        Me.colVACATION_HOUR2.Name = "colVACATION_HOUR2"
        Me.colVACATION_HOUR2.Visible = True
        Me.colVACATION_HOUR2.VisibleIndex = 4
        Me.colVACATION_HOUR2.Width = 65
        '
        'colVACATION_TYPE3
        '
        Me.colVACATION_TYPE3.Caption = "ประเภทลาหยุด 3"
        Me.colVACATION_TYPE3.ColumnEdit = Me.ResVocation
        Me.colVACATION_TYPE3.FieldName = "VACATION_TYPE3"
        Me.colVACATION_TYPE3.Name = "colVACATION_TYPE3"
        Me.colVACATION_TYPE3.Visible = True
        Me.colVACATION_TYPE3.VisibleIndex = 5
        Me.colVACATION_TYPE3.Width = 96
        '
        'colVACATION_HOUR3
        '
        Me.colVACATION_HOUR3.Caption = "ชม. หยุด 3"
        Me.colVACATION_HOUR3.ColumnEdit = Me.ResNumber
        Me.colVACATION_HOUR3.FieldName = "VACATION_HOUR3"
        Me.colVACATION_HOUR3.Name = "colVACATION_HOUR3"
        Me.colVACATION_HOUR3.Visible = True
        Me.colVACATION_HOUR3.VisibleIndex = 6
        Me.colVACATION_HOUR3.Width = 73
        '
        'colOT0
        '
        Me.colOT0.Caption = "OT0"
        Me.colOT0.ColumnEdit = Me.ResDecimal
        Me.colOT0.FieldName = "OT0"
        Me.colOT0.Name = "colOT0"
        Me.colOT0.Visible = True
        Me.colOT0.VisibleIndex = 7
        Me.colOT0.Width = 43
        '
        'ResDecimal
        '
        Me.ResDecimal.AutoHeight = False
        Me.ResDecimal.Mask.EditMask = "f"
        Me.ResDecimal.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ResDecimal.Name = "ResDecimal"
        '
        'colOT1
        '
        Me.colOT1.Caption = "OT1"
        Me.colOT1.ColumnEdit = Me.ResDecimal
        Me.colOT1.FieldName = "OT1"
        Me.colOT1.Name = "colOT1"
        Me.colOT1.Visible = True
        Me.colOT1.VisibleIndex = 8
        Me.colOT1.Width = 52
        '
        'colOT2
        '
        Me.colOT2.Caption = "OT2"
        Me.colOT2.ColumnEdit = Me.ResDecimal
        Me.colOT2.FieldName = "OT2"
        Me.colOT2.Name = "colOT2"
        Me.colOT2.Visible = True
        Me.colOT2.VisibleIndex = 9
        Me.colOT2.Width = 48
        '
        'colOT3
        '
        Me.colOT3.Caption = "OT3"
        Me.colOT3.ColumnEdit = Me.ResDecimal
        Me.colOT3.FieldName = "OT3"
        Me.colOT3.Name = "colOT3"
        Me.colOT3.Visible = True
        Me.colOT3.VisibleIndex = 10
        Me.colOT3.Width = 51
        '
        'colOT_PLUS
        '
        Me.colOT_PLUS.Caption = "OT_PLUS"
        Me.colOT_PLUS.ColumnEdit = Me.ResDecimal
        Me.colOT_PLUS.FieldName = "OT_PLUS"
        Me.colOT_PLUS.Name = "colOT_PLUS"
        Me.colOT_PLUS.Visible = True
        Me.colOT_PLUS.VisibleIndex = 11
        '
        'colHOLIDAY_FLAG
        '
        Me.colHOLIDAY_FLAG.Caption = "วันหยุด"
        Me.colHOLIDAY_FLAG.ColumnEdit = Me.ResCheck
        Me.colHOLIDAY_FLAG.FieldName = "HOLIDAY_FLAG"
        Me.colHOLIDAY_FLAG.Name = "colHOLIDAY_FLAG"
        Me.colHOLIDAY_FLAG.Visible = True
        Me.colHOLIDAY_FLAG.VisibleIndex = 12
        Me.colHOLIDAY_FLAG.Width = 61
        '
        'ResCheck
        '
        Me.ResCheck.AutoHeight = False
        Me.ResCheck.Name = "ResCheck"
        Me.ResCheck.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.ResCheck.ValueChecked = "*"
        Me.ResCheck.ValueUnchecked = Nothing
        '
        'ResMonth
        '
        Me.ResMonth.AutoHeight = False
        Me.ResMonth.Mask.EditMask = "([1-9]|1[012])"
        Me.ResMonth.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.ResMonth.Name = "ResMonth"
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.Name = "GridView2"
        '
        'PanelControl5
        '
        Me.PanelControl5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelControl5.Controls.Add(Me.LabelControl6)
        Me.PanelControl5.Controls.Add(Me.LabelControl5)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl5.Location = New System.Drawing.Point(12, 465)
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
        Me.PanelControl1.Controls.Add(Me.TbxEDATE)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.TbxBDATE)
        Me.PanelControl1.Controls.Add(Me.LabelControl13)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.TbxPCODE)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(927, 62)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'TbxEDATE
        '
        Me.TbxEDATE.EnterMoveNextControl = True
        Me.TbxEDATE.Location = New System.Drawing.Point(348, 33)
        Me.TbxEDATE.Name = "TbxEDATE"
        Me.TbxEDATE.Properties.Appearance.BackColor = System.Drawing.Color.Azure
        Me.TbxEDATE.Properties.Appearance.Options.UseBackColor = True
        Me.TbxEDATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxEDATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxEDATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxEDATE.Size = New System.Drawing.Size(99, 20)
        Me.TbxEDATE.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl1.Location = New System.Drawing.Point(305, 35)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(37, 16)
        Me.LabelControl1.TabIndex = 27
        Me.LabelControl1.Text = "ถึงวันที่"
        '
        'TbxBDATE
        '
        Me.TbxBDATE.EnterMoveNextControl = True
        Me.TbxBDATE.Location = New System.Drawing.Point(130, 33)
        Me.TbxBDATE.Name = "TbxBDATE"
        Me.TbxBDATE.Properties.Appearance.BackColor = System.Drawing.Color.Azure
        Me.TbxBDATE.Properties.Appearance.Options.UseBackColor = True
        Me.TbxBDATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxBDATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxBDATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxBDATE.Size = New System.Drawing.Size(99, 20)
        Me.TbxBDATE.TabIndex = 1
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseTextOptions = True
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl13.Location = New System.Drawing.Point(71, 35)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(53, 16)
        Me.LabelControl13.TabIndex = 27
        Me.LabelControl13.Text = "ตั้งแต่วันที่"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(49, 9)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(75, 16)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "รหัสพนักงาน"
        '
        'TbxPCODE
        '
        Me.TbxPCODE.Location = New System.Drawing.Point(130, 5)
        Me.TbxPCODE.Name = "TbxPCODE"
        Me.TbxPCODE.Size = New System.Drawing.Size(136, 22)
        Me.TbxPCODE.TabIndex = 0
        '
        'BtnClear
        '
        Me.BtnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClear.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.Appearance.Options.UseFont = True
        Me.BtnClear.Location = New System.Drawing.Point(739, 465)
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
        Me.BtnSave.Location = New System.Drawing.Point(831, 465)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(108, 41)
        Me.BtnSave.TabIndex = 2
        Me.BtnSave.Text = "SAVE"
        '
        'sqlconn
        '
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'PED12_EDIT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(951, 518)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "PED12_EDIT"
        Me.Text = "PED12_EDIT"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResVocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResDecimal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResCheck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TbxEDATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxBDATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxUpdateUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ResMonth As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ResNumber As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxPCODE As TextBoxSearchPFRF
    Friend WithEvents TbxEDATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxBDATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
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
    Friend WithEvents colVACATION_DATE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVACATION_TYPE1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVACATION_HOUR1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVACATION_TYPE2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVACATION_HOUR2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVACATION_TYPE3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colVACATION_HOUR3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOT0 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOT1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOT2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOT3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOT_PLUS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHOLIDAY_FLAG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ResDecimal As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ResCheck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ResVocation As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
