<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PED06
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
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit()
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.TbxVACATION_DATE = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxVACATION_MONTH = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxVACATION_YEAR = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.ChkSECOND_FLAG = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkHOLIDAY_FLAG = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkMARK_TYPE = New DevExpress.XtraEditors.CheckEdit()
        Me.TbxVACATION_TYPE3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxVACATION_TYPE2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxVACATION_HOUR3 = New DevExpress.XtraEditors.TextEdit()
        Me.TbxVACATION_TYPE1 = New DevExpress.XtraEditors.TextEdit()
        Me.TbxVACATION_HOUR2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxVACATION_HOUR1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxNUMBER = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxOT3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxOT1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxOT2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxOT0 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxOT_PLUS = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxOT_SEC = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxREM = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxGCODE = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.sqlconn = New System.Data.SqlClient.SqlConnection()
        Me.TbxPCODE = New BrimeLia.TextBoxSearchPFRF()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TbxVACATION_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxVACATION_MONTH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxVACATION_YEAR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.ChkSECOND_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkHOLIDAY_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkMARK_TYPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxVACATION_TYPE3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxVACATION_TYPE2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxVACATION_HOUR3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxVACATION_TYPE1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxVACATION_HOUR2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxVACATION_HOUR1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNUMBER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOT3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOT0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOT_PLUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOT_SEC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxREM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGCODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GroupControl1.Size = New System.Drawing.Size(702, 488)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "[PED06]  MASTER DATA DAY OFF - แฟ้มการหยุดงานประจำวัน"
        '
        'PanelControl5
        '
        Me.PanelControl5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelControl5.Controls.Add(Me.LabelControl6)
        Me.PanelControl5.Controls.Add(Me.LabelControl5)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl5.Location = New System.Drawing.Point(12, 435)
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
        Me.PanelControl1.Controls.Add(Me.TbxVACATION_DATE)
        Me.PanelControl1.Controls.Add(Me.LabelControl13)
        Me.PanelControl1.Controls.Add(Me.TbxVACATION_MONTH)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.TbxVACATION_YEAR)
        Me.PanelControl1.Controls.Add(Me.LabelControl10)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.TbxPCODE)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(678, 51)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'TbxVACATION_DATE
        '
        Me.TbxVACATION_DATE.EnterMoveNextControl = True
        Me.TbxVACATION_DATE.Location = New System.Drawing.Point(355, 18)
        Me.TbxVACATION_DATE.Name = "TbxVACATION_DATE"
        Me.TbxVACATION_DATE.Properties.Appearance.BackColor = System.Drawing.Color.Azure
        Me.TbxVACATION_DATE.Properties.Appearance.Options.UseBackColor = True
        Me.TbxVACATION_DATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxVACATION_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxVACATION_DATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxVACATION_DATE.Size = New System.Drawing.Size(99, 20)
        Me.TbxVACATION_DATE.TabIndex = 1
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseTextOptions = True
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl13.Location = New System.Drawing.Point(326, 20)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(23, 16)
        Me.LabelControl13.TabIndex = 22
        Me.LabelControl13.Text = "วันที่"
        '
        'TbxVACATION_MONTH
        '
        Me.TbxVACATION_MONTH.EnterMoveNextControl = True
        Me.TbxVACATION_MONTH.Location = New System.Drawing.Point(528, 18)
        Me.TbxVACATION_MONTH.Name = "TbxVACATION_MONTH"
        Me.TbxVACATION_MONTH.Properties.Mask.ShowPlaceHolders = False
        Me.TbxVACATION_MONTH.Size = New System.Drawing.Size(36, 20)
        Me.TbxVACATION_MONTH.TabIndex = 2
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(494, 20)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(28, 16)
        Me.LabelControl7.TabIndex = 20
        Me.LabelControl7.Text = "เดือน"
        '
        'TbxVACATION_YEAR
        '
        Me.TbxVACATION_YEAR.EnterMoveNextControl = True
        Me.TbxVACATION_YEAR.Location = New System.Drawing.Point(604, 18)
        Me.TbxVACATION_YEAR.Name = "TbxVACATION_YEAR"
        Me.TbxVACATION_YEAR.Properties.Mask.EditMask = "\d\d\d\d"
        Me.TbxVACATION_YEAR.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxVACATION_YEAR.Properties.Mask.ShowPlaceHolders = False
        Me.TbxVACATION_YEAR.Size = New System.Drawing.Size(56, 20)
        Me.TbxVACATION_YEAR.TabIndex = 3
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(590, 20)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(8, 16)
        Me.LabelControl10.TabIndex = 20
        Me.LabelControl10.Text = "ปี"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(79, 20)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(75, 16)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "รหัสพนักงาน"
        '
        'BtnClear
        '
        Me.BtnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClear.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.Appearance.Options.UseFont = True
        Me.BtnClear.Location = New System.Drawing.Point(490, 435)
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
        Me.BtnSave.Location = New System.Drawing.Point(582, 435)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(108, 41)
        Me.BtnSave.TabIndex = 2
        Me.BtnSave.Text = "SAVE"
        Me.BtnSave.Visible = False
        '
        'PanelControl4
        '
        Me.PanelControl4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl4.Controls.Add(Me.ChkSECOND_FLAG)
        Me.PanelControl4.Controls.Add(Me.ChkHOLIDAY_FLAG)
        Me.PanelControl4.Controls.Add(Me.ChkMARK_TYPE)
        Me.PanelControl4.Controls.Add(Me.TbxVACATION_TYPE3)
        Me.PanelControl4.Controls.Add(Me.LabelControl14)
        Me.PanelControl4.Controls.Add(Me.TbxVACATION_TYPE2)
        Me.PanelControl4.Controls.Add(Me.LabelControl11)
        Me.PanelControl4.Controls.Add(Me.TbxVACATION_HOUR3)
        Me.PanelControl4.Controls.Add(Me.TbxVACATION_TYPE1)
        Me.PanelControl4.Controls.Add(Me.TbxVACATION_HOUR2)
        Me.PanelControl4.Controls.Add(Me.LabelControl12)
        Me.PanelControl4.Controls.Add(Me.LabelControl4)
        Me.PanelControl4.Controls.Add(Me.LabelControl9)
        Me.PanelControl4.Controls.Add(Me.TbxVACATION_HOUR1)
        Me.PanelControl4.Controls.Add(Me.LabelControl8)
        Me.PanelControl4.Controls.Add(Me.TbxNUMBER)
        Me.PanelControl4.Controls.Add(Me.LabelControl1)
        Me.PanelControl4.Controls.Add(Me.TbxOT3)
        Me.PanelControl4.Controls.Add(Me.LabelControl18)
        Me.PanelControl4.Controls.Add(Me.TbxOT1)
        Me.PanelControl4.Controls.Add(Me.LabelControl17)
        Me.PanelControl4.Controls.Add(Me.TbxOT2)
        Me.PanelControl4.Controls.Add(Me.LabelControl16)
        Me.PanelControl4.Controls.Add(Me.TbxOT0)
        Me.PanelControl4.Controls.Add(Me.LabelControl15)
        Me.PanelControl4.Controls.Add(Me.TbxOT_PLUS)
        Me.PanelControl4.Controls.Add(Me.LabelControl20)
        Me.PanelControl4.Controls.Add(Me.TbxOT_SEC)
        Me.PanelControl4.Controls.Add(Me.LabelControl19)
        Me.PanelControl4.Controls.Add(Me.TbxREM)
        Me.PanelControl4.Controls.Add(Me.LabelControl21)
        Me.PanelControl4.Controls.Add(Me.TbxGCODE)
        Me.PanelControl4.Controls.Add(Me.LabelControl3)
        Me.PanelControl4.Location = New System.Drawing.Point(12, 100)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(678, 329)
        Me.PanelControl4.TabIndex = 1
        Me.PanelControl4.Text = "PanelControl4"
        '
        'ChkSECOND_FLAG
        '
        Me.ChkSECOND_FLAG.Location = New System.Drawing.Point(338, 263)
        Me.ChkSECOND_FLAG.Name = "ChkSECOND_FLAG"
        Me.ChkSECOND_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSECOND_FLAG.Properties.Appearance.Options.UseFont = True
        Me.ChkSECOND_FLAG.Properties.Caption = "เข้ากะ"
        Me.ChkSECOND_FLAG.Size = New System.Drawing.Size(109, 21)
        Me.ChkSECOND_FLAG.TabIndex = 16
        '
        'ChkHOLIDAY_FLAG
        '
        Me.ChkHOLIDAY_FLAG.Location = New System.Drawing.Point(137, 263)
        Me.ChkHOLIDAY_FLAG.Name = "ChkHOLIDAY_FLAG"
        Me.ChkHOLIDAY_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHOLIDAY_FLAG.Properties.Appearance.Options.UseFont = True
        Me.ChkHOLIDAY_FLAG.Properties.Caption = "วันหยุด"
        Me.ChkHOLIDAY_FLAG.Size = New System.Drawing.Size(109, 21)
        Me.ChkHOLIDAY_FLAG.TabIndex = 15
        '
        'ChkMARK_TYPE
        '
        Me.ChkMARK_TYPE.Location = New System.Drawing.Point(137, 236)
        Me.ChkMARK_TYPE.Name = "ChkMARK_TYPE"
        Me.ChkMARK_TYPE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMARK_TYPE.Properties.Appearance.Options.UseFont = True
        Me.ChkMARK_TYPE.Properties.Caption = "ปั๊มบัตรต่อเนื่อง"
        Me.ChkMARK_TYPE.Size = New System.Drawing.Size(109, 21)
        Me.ChkMARK_TYPE.TabIndex = 13
        '
        'TbxVACATION_TYPE3
        '
        Me.TbxVACATION_TYPE3.EnterMoveNextControl = True
        Me.TbxVACATION_TYPE3.Location = New System.Drawing.Point(160, 115)
        Me.TbxVACATION_TYPE3.Name = "TbxVACATION_TYPE3"
        Me.TbxVACATION_TYPE3.Size = New System.Drawing.Size(34, 20)
        Me.TbxVACATION_TYPE3.TabIndex = 6
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(79, 117)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(76, 16)
        Me.LabelControl14.TabIndex = 20
        Me.LabelControl14.Text = "ประเภทหยุด 3"
        '
        'TbxVACATION_TYPE2
        '
        Me.TbxVACATION_TYPE2.EnterMoveNextControl = True
        Me.TbxVACATION_TYPE2.Location = New System.Drawing.Point(160, 89)
        Me.TbxVACATION_TYPE2.Name = "TbxVACATION_TYPE2"
        Me.TbxVACATION_TYPE2.Size = New System.Drawing.Size(34, 20)
        Me.TbxVACATION_TYPE2.TabIndex = 4
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(79, 91)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(76, 16)
        Me.LabelControl11.TabIndex = 20
        Me.LabelControl11.Text = "ประเภทหยุด 2"
        '
        'TbxVACATION_HOUR3
        '
        Me.TbxVACATION_HOUR3.EnterMoveNextControl = True
        Me.TbxVACATION_HOUR3.Location = New System.Drawing.Point(355, 115)
        Me.TbxVACATION_HOUR3.Name = "TbxVACATION_HOUR3"
        Me.TbxVACATION_HOUR3.Size = New System.Drawing.Size(61, 20)
        Me.TbxVACATION_HOUR3.TabIndex = 7
        '
        'TbxVACATION_TYPE1
        '
        Me.TbxVACATION_TYPE1.EnterMoveNextControl = True
        Me.TbxVACATION_TYPE1.Location = New System.Drawing.Point(160, 63)
        Me.TbxVACATION_TYPE1.Name = "TbxVACATION_TYPE1"
        Me.TbxVACATION_TYPE1.Size = New System.Drawing.Size(34, 20)
        Me.TbxVACATION_TYPE1.TabIndex = 2
        '
        'TbxVACATION_HOUR2
        '
        Me.TbxVACATION_HOUR2.EnterMoveNextControl = True
        Me.TbxVACATION_HOUR2.Location = New System.Drawing.Point(355, 89)
        Me.TbxVACATION_HOUR2.Name = "TbxVACATION_HOUR2"
        Me.TbxVACATION_HOUR2.Size = New System.Drawing.Size(61, 20)
        Me.TbxVACATION_HOUR2.TabIndex = 5
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(224, 117)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(125, 16)
        Me.LabelControl12.TabIndex = 20
        Me.LabelControl12.Text = "ชม.หยุด หรือจำนวนครั้ง"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(79, 65)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(76, 16)
        Me.LabelControl4.TabIndex = 20
        Me.LabelControl4.Text = "ประเภทหยุด 1"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(224, 91)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(125, 16)
        Me.LabelControl9.TabIndex = 20
        Me.LabelControl9.Text = "ชม.หยุด หรือจำนวนครั้ง"
        '
        'TbxVACATION_HOUR1
        '
        Me.TbxVACATION_HOUR1.EnterMoveNextControl = True
        Me.TbxVACATION_HOUR1.Location = New System.Drawing.Point(355, 63)
        Me.TbxVACATION_HOUR1.Name = "TbxVACATION_HOUR1"
        Me.TbxVACATION_HOUR1.Size = New System.Drawing.Size(61, 20)
        Me.TbxVACATION_HOUR1.TabIndex = 3
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(224, 65)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(125, 16)
        Me.LabelControl8.TabIndex = 20
        Me.LabelControl8.Text = "ชม.หยุด หรือจำนวนครั้ง"
        '
        'TbxNUMBER
        '
        Me.TbxNUMBER.EnterMoveNextControl = True
        Me.TbxNUMBER.Location = New System.Drawing.Point(160, 16)
        Me.TbxNUMBER.Name = "TbxNUMBER"
        Me.TbxNUMBER.Size = New System.Drawing.Size(61, 20)
        Me.TbxNUMBER.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(103, 18)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(51, 16)
        Me.LabelControl1.TabIndex = 20
        Me.LabelControl1.Text = "เลขที่บัตร"
        '
        'TbxOT3
        '
        Me.TbxOT3.EnterMoveNextControl = True
        Me.TbxOT3.Location = New System.Drawing.Point(355, 182)
        Me.TbxOT3.Name = "TbxOT3"
        Me.TbxOT3.Size = New System.Drawing.Size(61, 20)
        Me.TbxOT3.TabIndex = 11
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(297, 184)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(51, 16)
        Me.LabelControl18.TabIndex = 20
        Me.LabelControl18.Text = "OT 3 เท่า"
        '
        'TbxOT1
        '
        Me.TbxOT1.EnterMoveNextControl = True
        Me.TbxOT1.Location = New System.Drawing.Point(355, 156)
        Me.TbxOT1.Name = "TbxOT1"
        Me.TbxOT1.Size = New System.Drawing.Size(61, 20)
        Me.TbxOT1.TabIndex = 9
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(287, 158)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(62, 16)
        Me.LabelControl17.TabIndex = 20
        Me.LabelControl17.Text = "OT 1.5 เท่า"
        '
        'TbxOT2
        '
        Me.TbxOT2.EnterMoveNextControl = True
        Me.TbxOT2.Location = New System.Drawing.Point(160, 182)
        Me.TbxOT2.Name = "TbxOT2"
        Me.TbxOT2.Size = New System.Drawing.Size(61, 20)
        Me.TbxOT2.TabIndex = 10
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(103, 184)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(51, 16)
        Me.LabelControl16.TabIndex = 20
        Me.LabelControl16.Text = "OT 2 เท่า"
        '
        'TbxOT0
        '
        Me.TbxOT0.EnterMoveNextControl = True
        Me.TbxOT0.Location = New System.Drawing.Point(160, 156)
        Me.TbxOT0.Name = "TbxOT0"
        Me.TbxOT0.Size = New System.Drawing.Size(61, 20)
        Me.TbxOT0.TabIndex = 8
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(103, 158)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(51, 16)
        Me.LabelControl15.TabIndex = 20
        Me.LabelControl15.Text = "OT 1 เท่า"
        '
        'TbxOT_PLUS
        '
        Me.TbxOT_PLUS.EnterMoveNextControl = True
        Me.TbxOT_PLUS.Location = New System.Drawing.Point(355, 237)
        Me.TbxOT_PLUS.Name = "TbxOT_PLUS"
        Me.TbxOT_PLUS.Size = New System.Drawing.Size(61, 20)
        Me.TbxOT_PLUS.TabIndex = 14
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(255, 239)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(94, 16)
        Me.LabelControl20.TabIndex = 20
        Me.LabelControl20.Text = "ช่วยเหลือล่วงเวลา"
        '
        'TbxOT_SEC
        '
        Me.TbxOT_SEC.EnterMoveNextControl = True
        Me.TbxOT_SEC.Location = New System.Drawing.Point(160, 208)
        Me.TbxOT_SEC.Name = "TbxOT_SEC"
        Me.TbxOT_SEC.Size = New System.Drawing.Size(61, 20)
        Me.TbxOT_SEC.TabIndex = 12
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(59, 210)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(95, 16)
        Me.LabelControl19.TabIndex = 20
        Me.LabelControl19.Text = "หน่วยงานที่ทำ OT"
        '
        'TbxREM
        '
        Me.TbxREM.EnterMoveNextControl = True
        Me.TbxREM.Location = New System.Drawing.Point(160, 290)
        Me.TbxREM.Name = "TbxREM"
        Me.TbxREM.Size = New System.Drawing.Size(404, 20)
        Me.TbxREM.TabIndex = 17
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Location = New System.Drawing.Point(105, 292)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(50, 16)
        Me.LabelControl21.TabIndex = 20
        Me.LabelControl21.Text = "หมายเหตุ"
        '
        'TbxGCODE
        '
        Me.TbxGCODE.EnterMoveNextControl = True
        Me.TbxGCODE.Location = New System.Drawing.Point(355, 16)
        Me.TbxGCODE.Name = "TbxGCODE"
        Me.TbxGCODE.Size = New System.Drawing.Size(61, 20)
        Me.TbxGCODE.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(297, 18)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(52, 16)
        Me.LabelControl3.TabIndex = 20
        Me.LabelControl3.Text = "รหัสหน่วย"
        '
        'sqlconn
        '
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'TbxPCODE
        '
        Me.TbxPCODE.Location = New System.Drawing.Point(160, 16)
        Me.TbxPCODE.Name = "TbxPCODE"
        Me.TbxPCODE.Size = New System.Drawing.Size(136, 22)
        Me.TbxPCODE.TabIndex = 0
        '
        'PED06
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(702, 488)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "PED06"
        Me.Text = "PED06"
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
        CType(Me.TbxVACATION_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxVACATION_MONTH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxVACATION_YEAR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.ChkSECOND_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkHOLIDAY_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkMARK_TYPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxVACATION_TYPE3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxVACATION_TYPE2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxVACATION_HOUR3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxVACATION_TYPE1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxVACATION_HOUR2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxVACATION_HOUR1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNUMBER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOT3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOT0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOT_PLUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOT_SEC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxREM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGCODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxUpdateUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TbxVACATION_MONTH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxVACATION_YEAR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxPCODE As TextBoxSearchPFRF
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TbxVACATION_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxNUMBER As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxGCODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkSECOND_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkHOLIDAY_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkMARK_TYPE As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TbxVACATION_TYPE3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxVACATION_TYPE2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxVACATION_HOUR3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxVACATION_TYPE1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxVACATION_HOUR2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxVACATION_HOUR1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxOT3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxOT1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxOT2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxOT0 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxOT_PLUS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxOT_SEC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxREM As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
End Class
