<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PED19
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
        Me.TbxLINE_NO = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.ChkHOLIDAY_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.TbxWORK_DATE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.TbxGCODE = New BrimeLia.TextBoxSearchPFRF
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.TbxMONTH = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.TbxYEAR = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.TbxSUB_OT = New DevExpress.XtraEditors.TextEdit
        Me.TbxDAY_OT = New DevExpress.XtraEditors.TextEdit
        Me.TbxMON_OT = New DevExpress.XtraEditors.TextEdit
        Me.TbxHEAD_OT = New DevExpress.XtraEditors.TextEdit
        Me.TbxSUB_NO_HOUR = New DevExpress.XtraEditors.TextEdit
        Me.TbxDAY_NO_HOUR = New DevExpress.XtraEditors.TextEdit
        Me.TbxMON_NO_HOUR = New DevExpress.XtraEditors.TextEdit
        Me.TbxHEAD_NO_HOUR = New DevExpress.XtraEditors.TextEdit
        Me.TbxSUB_HOUR = New DevExpress.XtraEditors.TextEdit
        Me.TbxDAY_HOUR = New DevExpress.XtraEditors.TextEdit
        Me.TbxMON_HOUR = New DevExpress.XtraEditors.TextEdit
        Me.TbxHEAD_HOUR = New DevExpress.XtraEditors.TextEdit
        Me.TbxSUB_MAN = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.TbxDAY_MAN = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.TbxMON_MAN = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.TbxHEAD_MAN = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TbxLINE_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkHOLIDAY_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxWORK_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.TbxMONTH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxYEAR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSUB_OT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDAY_OT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMON_OT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxHEAD_OT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSUB_NO_HOUR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDAY_NO_HOUR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMON_NO_HOUR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxHEAD_NO_HOUR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSUB_HOUR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDAY_HOUR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMON_HOUR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxHEAD_HOUR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSUB_MAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDAY_MAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMON_MAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxHEAD_MAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GroupControl1.Size = New System.Drawing.Size(727, 424)
        Me.GroupControl1.TabIndex = 3
        Me.GroupControl1.Text = "[PED19]  MASTER DATA WORK DAYS - แฟ้มจำนวนวันทำงาน"
        '
        'PanelControl5
        '
        Me.PanelControl5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelControl5.Controls.Add(Me.LabelControl6)
        Me.PanelControl5.Controls.Add(Me.LabelControl5)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl5.Location = New System.Drawing.Point(12, 371)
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
        Me.PanelControl1.Controls.Add(Me.TbxLINE_NO)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.ChkHOLIDAY_FLAG)
        Me.PanelControl1.Controls.Add(Me.TbxWORK_DATE)
        Me.PanelControl1.Controls.Add(Me.LabelControl13)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.TbxGCODE)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(703, 51)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'TbxLINE_NO
        '
        Me.TbxLINE_NO.EnterMoveNextControl = True
        Me.TbxLINE_NO.Location = New System.Drawing.Point(622, 15)
        Me.TbxLINE_NO.Name = "TbxLINE_NO"
        Me.TbxLINE_NO.Size = New System.Drawing.Size(61, 20)
        Me.TbxLINE_NO.TabIndex = 26
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(591, 17)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(25, 16)
        Me.LabelControl1.TabIndex = 27
        Me.LabelControl1.Text = "LINE"
        '
        'ChkHOLIDAY_FLAG
        '
        Me.ChkHOLIDAY_FLAG.Location = New System.Drawing.Point(437, 14)
        Me.ChkHOLIDAY_FLAG.Name = "ChkHOLIDAY_FLAG"
        Me.ChkHOLIDAY_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHOLIDAY_FLAG.Properties.Appearance.Options.UseFont = True
        Me.ChkHOLIDAY_FLAG.Properties.Caption = "HOLIDAY-FLAG"
        Me.ChkHOLIDAY_FLAG.Size = New System.Drawing.Size(107, 21)
        Me.ChkHOLIDAY_FLAG.TabIndex = 25
        '
        'TbxWORK_DATE
        '
        Me.TbxWORK_DATE.EnterMoveNextControl = True
        Me.TbxWORK_DATE.Location = New System.Drawing.Point(290, 15)
        Me.TbxWORK_DATE.Name = "TbxWORK_DATE"
        Me.TbxWORK_DATE.Properties.Appearance.BackColor = System.Drawing.Color.Azure
        Me.TbxWORK_DATE.Properties.Appearance.Options.UseBackColor = True
        Me.TbxWORK_DATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxWORK_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxWORK_DATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxWORK_DATE.Size = New System.Drawing.Size(99, 20)
        Me.TbxWORK_DATE.TabIndex = 23
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseTextOptions = True
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl13.Location = New System.Drawing.Point(212, 17)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(72, 16)
        Me.LabelControl13.TabIndex = 24
        Me.LabelControl13.Text = "WORK-DATE"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(16, 17)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(81, 16)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "รหัสหน่วยงาน"
        '
        'TbxGCODE
        '
        Me.TbxGCODE.BackColor = System.Drawing.Color.Azure
        Me.TbxGCODE.Location = New System.Drawing.Point(103, 14)
        Me.TbxGCODE.Name = "TbxGCODE"
        Me.TbxGCODE.Size = New System.Drawing.Size(101, 22)
        Me.TbxGCODE.TabIndex = 4
        '
        'BtnClear
        '
        Me.BtnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClear.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.Appearance.Options.UseFont = True
        Me.BtnClear.Location = New System.Drawing.Point(515, 371)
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
        Me.BtnSave.Enabled = False
        Me.BtnSave.Location = New System.Drawing.Point(607, 371)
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
        Me.PanelControl4.Controls.Add(Me.TbxMONTH)
        Me.PanelControl4.Controls.Add(Me.LabelControl22)
        Me.PanelControl4.Controls.Add(Me.TbxYEAR)
        Me.PanelControl4.Controls.Add(Me.LabelControl23)
        Me.PanelControl4.Controls.Add(Me.LabelControl21)
        Me.PanelControl4.Controls.Add(Me.LabelControl17)
        Me.PanelControl4.Controls.Add(Me.LabelControl11)
        Me.PanelControl4.Controls.Add(Me.LabelControl7)
        Me.PanelControl4.Controls.Add(Me.LabelControl20)
        Me.PanelControl4.Controls.Add(Me.LabelControl15)
        Me.PanelControl4.Controls.Add(Me.LabelControl10)
        Me.PanelControl4.Controls.Add(Me.LabelControl4)
        Me.PanelControl4.Controls.Add(Me.LabelControl19)
        Me.PanelControl4.Controls.Add(Me.LabelControl14)
        Me.PanelControl4.Controls.Add(Me.LabelControl9)
        Me.PanelControl4.Controls.Add(Me.LabelControl16)
        Me.PanelControl4.Controls.Add(Me.TbxSUB_OT)
        Me.PanelControl4.Controls.Add(Me.TbxDAY_OT)
        Me.PanelControl4.Controls.Add(Me.TbxMON_OT)
        Me.PanelControl4.Controls.Add(Me.TbxHEAD_OT)
        Me.PanelControl4.Controls.Add(Me.TbxSUB_NO_HOUR)
        Me.PanelControl4.Controls.Add(Me.TbxDAY_NO_HOUR)
        Me.PanelControl4.Controls.Add(Me.TbxMON_NO_HOUR)
        Me.PanelControl4.Controls.Add(Me.TbxHEAD_NO_HOUR)
        Me.PanelControl4.Controls.Add(Me.TbxSUB_HOUR)
        Me.PanelControl4.Controls.Add(Me.TbxDAY_HOUR)
        Me.PanelControl4.Controls.Add(Me.TbxMON_HOUR)
        Me.PanelControl4.Controls.Add(Me.TbxHEAD_HOUR)
        Me.PanelControl4.Controls.Add(Me.TbxSUB_MAN)
        Me.PanelControl4.Controls.Add(Me.LabelControl18)
        Me.PanelControl4.Controls.Add(Me.TbxDAY_MAN)
        Me.PanelControl4.Controls.Add(Me.LabelControl12)
        Me.PanelControl4.Controls.Add(Me.TbxMON_MAN)
        Me.PanelControl4.Controls.Add(Me.LabelControl8)
        Me.PanelControl4.Controls.Add(Me.TbxHEAD_MAN)
        Me.PanelControl4.Controls.Add(Me.LabelControl3)
        Me.PanelControl4.Location = New System.Drawing.Point(12, 100)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(703, 265)
        Me.PanelControl4.TabIndex = 1
        Me.PanelControl4.Text = "PanelControl4"
        '
        'TbxMONTH
        '
        Me.TbxMONTH.EnterMoveNextControl = True
        Me.TbxMONTH.Location = New System.Drawing.Point(290, 131)
        Me.TbxMONTH.Name = "TbxMONTH"
        Me.TbxMONTH.Properties.Mask.EditMask = "d"
        Me.TbxMONTH.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxMONTH.Properties.Mask.ShowPlaceHolders = False
        Me.TbxMONTH.Properties.ReadOnly = True
        Me.TbxMONTH.Size = New System.Drawing.Size(36, 20)
        Me.TbxMONTH.TabIndex = 60
        Me.TbxMONTH.TabStop = False
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(67, 133)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl22.TabIndex = 62
        Me.LabelControl22.Text = "YEAR"
        '
        'TbxYEAR
        '
        Me.TbxYEAR.EnterMoveNextControl = True
        Me.TbxYEAR.Location = New System.Drawing.Point(103, 131)
        Me.TbxYEAR.Name = "TbxYEAR"
        Me.TbxYEAR.Properties.Mask.EditMask = "\d\d\d\d"
        Me.TbxYEAR.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxYEAR.Properties.Mask.ShowPlaceHolders = False
        Me.TbxYEAR.Properties.ReadOnly = True
        Me.TbxYEAR.Size = New System.Drawing.Size(56, 20)
        Me.TbxYEAR.TabIndex = 61
        Me.TbxYEAR.TabStop = False
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Location = New System.Drawing.Point(241, 133)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(43, 16)
        Me.LabelControl23.TabIndex = 63
        Me.LabelControl23.Text = "MONTH"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Location = New System.Drawing.Point(571, 94)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(45, 16)
        Me.LabelControl21.TabIndex = 59
        Me.LabelControl21.Text = "SUB-OT"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(571, 68)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(45, 16)
        Me.LabelControl17.TabIndex = 59
        Me.LabelControl17.Text = "DAY-OT"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(567, 42)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(49, 16)
        Me.LabelControl11.TabIndex = 59
        Me.LabelControl11.Text = "MON-OT"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(563, 16)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(53, 16)
        Me.LabelControl7.TabIndex = 59
        Me.LabelControl7.Text = "HEAD-OT"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(376, 94)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(83, 16)
        Me.LabelControl20.TabIndex = 59
        Me.LabelControl20.Text = "SUB-NO-HOUR"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(376, 68)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(83, 16)
        Me.LabelControl15.TabIndex = 59
        Me.LabelControl15.Text = "DAY-NO-HOUR"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(372, 42)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(87, 16)
        Me.LabelControl10.TabIndex = 59
        Me.LabelControl10.Text = "MON-NO-HOUR"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(368, 16)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(91, 16)
        Me.LabelControl4.TabIndex = 59
        Me.LabelControl4.Text = "HEAD-NO-HOUR"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(223, 94)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(61, 16)
        Me.LabelControl19.TabIndex = 59
        Me.LabelControl19.Text = "SUB-HOUR"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(223, 68)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(61, 16)
        Me.LabelControl14.TabIndex = 59
        Me.LabelControl14.Text = "DAY-HOUR"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(219, 42)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(65, 16)
        Me.LabelControl9.TabIndex = 59
        Me.LabelControl9.Text = "MON-HOUR"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(215, 16)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(69, 16)
        Me.LabelControl16.TabIndex = 59
        Me.LabelControl16.Text = "HEAD-HOUR"
        '
        'TbxSUB_OT
        '
        Me.TbxSUB_OT.EnterMoveNextControl = True
        Me.TbxSUB_OT.Location = New System.Drawing.Point(622, 92)
        Me.TbxSUB_OT.Name = "TbxSUB_OT"
        Me.TbxSUB_OT.Properties.Mask.EditMask = "n"
        Me.TbxSUB_OT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxSUB_OT.Properties.ReadOnly = True
        Me.TbxSUB_OT.Size = New System.Drawing.Size(62, 20)
        Me.TbxSUB_OT.TabIndex = 58
        Me.TbxSUB_OT.TabStop = False
        '
        'TbxDAY_OT
        '
        Me.TbxDAY_OT.EnterMoveNextControl = True
        Me.TbxDAY_OT.Location = New System.Drawing.Point(622, 66)
        Me.TbxDAY_OT.Name = "TbxDAY_OT"
        Me.TbxDAY_OT.Properties.Mask.EditMask = "n"
        Me.TbxDAY_OT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxDAY_OT.Properties.ReadOnly = True
        Me.TbxDAY_OT.Size = New System.Drawing.Size(62, 20)
        Me.TbxDAY_OT.TabIndex = 58
        Me.TbxDAY_OT.TabStop = False
        '
        'TbxMON_OT
        '
        Me.TbxMON_OT.EnterMoveNextControl = True
        Me.TbxMON_OT.Location = New System.Drawing.Point(622, 40)
        Me.TbxMON_OT.Name = "TbxMON_OT"
        Me.TbxMON_OT.Properties.Mask.EditMask = "n"
        Me.TbxMON_OT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxMON_OT.Properties.ReadOnly = True
        Me.TbxMON_OT.Size = New System.Drawing.Size(62, 20)
        Me.TbxMON_OT.TabIndex = 58
        Me.TbxMON_OT.TabStop = False
        '
        'TbxHEAD_OT
        '
        Me.TbxHEAD_OT.EnterMoveNextControl = True
        Me.TbxHEAD_OT.Location = New System.Drawing.Point(622, 14)
        Me.TbxHEAD_OT.Name = "TbxHEAD_OT"
        Me.TbxHEAD_OT.Properties.Mask.EditMask = "n"
        Me.TbxHEAD_OT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxHEAD_OT.Properties.ReadOnly = True
        Me.TbxHEAD_OT.Size = New System.Drawing.Size(62, 20)
        Me.TbxHEAD_OT.TabIndex = 58
        Me.TbxHEAD_OT.TabStop = False
        '
        'TbxSUB_NO_HOUR
        '
        Me.TbxSUB_NO_HOUR.EnterMoveNextControl = True
        Me.TbxSUB_NO_HOUR.Location = New System.Drawing.Point(465, 92)
        Me.TbxSUB_NO_HOUR.Name = "TbxSUB_NO_HOUR"
        Me.TbxSUB_NO_HOUR.Properties.Mask.EditMask = "n"
        Me.TbxSUB_NO_HOUR.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxSUB_NO_HOUR.Properties.ReadOnly = True
        Me.TbxSUB_NO_HOUR.Size = New System.Drawing.Size(62, 20)
        Me.TbxSUB_NO_HOUR.TabIndex = 58
        Me.TbxSUB_NO_HOUR.TabStop = False
        '
        'TbxDAY_NO_HOUR
        '
        Me.TbxDAY_NO_HOUR.EnterMoveNextControl = True
        Me.TbxDAY_NO_HOUR.Location = New System.Drawing.Point(465, 66)
        Me.TbxDAY_NO_HOUR.Name = "TbxDAY_NO_HOUR"
        Me.TbxDAY_NO_HOUR.Properties.Mask.EditMask = "n"
        Me.TbxDAY_NO_HOUR.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxDAY_NO_HOUR.Properties.ReadOnly = True
        Me.TbxDAY_NO_HOUR.Size = New System.Drawing.Size(62, 20)
        Me.TbxDAY_NO_HOUR.TabIndex = 58
        Me.TbxDAY_NO_HOUR.TabStop = False
        '
        'TbxMON_NO_HOUR
        '
        Me.TbxMON_NO_HOUR.EnterMoveNextControl = True
        Me.TbxMON_NO_HOUR.Location = New System.Drawing.Point(465, 40)
        Me.TbxMON_NO_HOUR.Name = "TbxMON_NO_HOUR"
        Me.TbxMON_NO_HOUR.Properties.Mask.EditMask = "n"
        Me.TbxMON_NO_HOUR.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxMON_NO_HOUR.Properties.ReadOnly = True
        Me.TbxMON_NO_HOUR.Size = New System.Drawing.Size(62, 20)
        Me.TbxMON_NO_HOUR.TabIndex = 58
        Me.TbxMON_NO_HOUR.TabStop = False
        '
        'TbxHEAD_NO_HOUR
        '
        Me.TbxHEAD_NO_HOUR.EnterMoveNextControl = True
        Me.TbxHEAD_NO_HOUR.Location = New System.Drawing.Point(465, 14)
        Me.TbxHEAD_NO_HOUR.Name = "TbxHEAD_NO_HOUR"
        Me.TbxHEAD_NO_HOUR.Properties.Mask.EditMask = "n"
        Me.TbxHEAD_NO_HOUR.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxHEAD_NO_HOUR.Properties.ReadOnly = True
        Me.TbxHEAD_NO_HOUR.Size = New System.Drawing.Size(62, 20)
        Me.TbxHEAD_NO_HOUR.TabIndex = 58
        Me.TbxHEAD_NO_HOUR.TabStop = False
        '
        'TbxSUB_HOUR
        '
        Me.TbxSUB_HOUR.EnterMoveNextControl = True
        Me.TbxSUB_HOUR.Location = New System.Drawing.Point(290, 92)
        Me.TbxSUB_HOUR.Name = "TbxSUB_HOUR"
        Me.TbxSUB_HOUR.Properties.Mask.EditMask = "n"
        Me.TbxSUB_HOUR.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxSUB_HOUR.Properties.ReadOnly = True
        Me.TbxSUB_HOUR.Size = New System.Drawing.Size(62, 20)
        Me.TbxSUB_HOUR.TabIndex = 58
        Me.TbxSUB_HOUR.TabStop = False
        '
        'TbxDAY_HOUR
        '
        Me.TbxDAY_HOUR.EnterMoveNextControl = True
        Me.TbxDAY_HOUR.Location = New System.Drawing.Point(290, 66)
        Me.TbxDAY_HOUR.Name = "TbxDAY_HOUR"
        Me.TbxDAY_HOUR.Properties.Mask.EditMask = "n"
        Me.TbxDAY_HOUR.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxDAY_HOUR.Properties.ReadOnly = True
        Me.TbxDAY_HOUR.Size = New System.Drawing.Size(62, 20)
        Me.TbxDAY_HOUR.TabIndex = 58
        Me.TbxDAY_HOUR.TabStop = False
        '
        'TbxMON_HOUR
        '
        Me.TbxMON_HOUR.EnterMoveNextControl = True
        Me.TbxMON_HOUR.Location = New System.Drawing.Point(290, 40)
        Me.TbxMON_HOUR.Name = "TbxMON_HOUR"
        Me.TbxMON_HOUR.Properties.Mask.EditMask = "n"
        Me.TbxMON_HOUR.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxMON_HOUR.Properties.ReadOnly = True
        Me.TbxMON_HOUR.Size = New System.Drawing.Size(62, 20)
        Me.TbxMON_HOUR.TabIndex = 58
        Me.TbxMON_HOUR.TabStop = False
        '
        'TbxHEAD_HOUR
        '
        Me.TbxHEAD_HOUR.EnterMoveNextControl = True
        Me.TbxHEAD_HOUR.Location = New System.Drawing.Point(290, 14)
        Me.TbxHEAD_HOUR.Name = "TbxHEAD_HOUR"
        Me.TbxHEAD_HOUR.Properties.Mask.EditMask = "n"
        Me.TbxHEAD_HOUR.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxHEAD_HOUR.Properties.ReadOnly = True
        Me.TbxHEAD_HOUR.Size = New System.Drawing.Size(62, 20)
        Me.TbxHEAD_HOUR.TabIndex = 58
        Me.TbxHEAD_HOUR.TabStop = False
        '
        'TbxSUB_MAN
        '
        Me.TbxSUB_MAN.EnterMoveNextControl = True
        Me.TbxSUB_MAN.Location = New System.Drawing.Point(103, 92)
        Me.TbxSUB_MAN.Name = "TbxSUB_MAN"
        Me.TbxSUB_MAN.Properties.ReadOnly = True
        Me.TbxSUB_MAN.Size = New System.Drawing.Size(61, 20)
        Me.TbxSUB_MAN.TabIndex = 26
        Me.TbxSUB_MAN.TabStop = False
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(43, 94)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(54, 16)
        Me.LabelControl18.TabIndex = 27
        Me.LabelControl18.Text = "SUB-MAN"
        '
        'TbxDAY_MAN
        '
        Me.TbxDAY_MAN.EnterMoveNextControl = True
        Me.TbxDAY_MAN.Location = New System.Drawing.Point(103, 66)
        Me.TbxDAY_MAN.Name = "TbxDAY_MAN"
        Me.TbxDAY_MAN.Properties.ReadOnly = True
        Me.TbxDAY_MAN.Size = New System.Drawing.Size(61, 20)
        Me.TbxDAY_MAN.TabIndex = 26
        Me.TbxDAY_MAN.TabStop = False
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(43, 68)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(54, 16)
        Me.LabelControl12.TabIndex = 27
        Me.LabelControl12.Text = "DAY-MAN"
        '
        'TbxMON_MAN
        '
        Me.TbxMON_MAN.EnterMoveNextControl = True
        Me.TbxMON_MAN.Location = New System.Drawing.Point(103, 40)
        Me.TbxMON_MAN.Name = "TbxMON_MAN"
        Me.TbxMON_MAN.Properties.ReadOnly = True
        Me.TbxMON_MAN.Size = New System.Drawing.Size(61, 20)
        Me.TbxMON_MAN.TabIndex = 26
        Me.TbxMON_MAN.TabStop = False
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(39, 42)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(58, 16)
        Me.LabelControl8.TabIndex = 27
        Me.LabelControl8.Text = "MON-MAN"
        '
        'TbxHEAD_MAN
        '
        Me.TbxHEAD_MAN.EnterMoveNextControl = True
        Me.TbxHEAD_MAN.Location = New System.Drawing.Point(103, 14)
        Me.TbxHEAD_MAN.Name = "TbxHEAD_MAN"
        Me.TbxHEAD_MAN.Properties.ReadOnly = True
        Me.TbxHEAD_MAN.Size = New System.Drawing.Size(61, 20)
        Me.TbxHEAD_MAN.TabIndex = 26
        Me.TbxHEAD_MAN.TabStop = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(35, 16)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(62, 16)
        Me.LabelControl3.TabIndex = 27
        Me.LabelControl3.Text = "HEAD-MAN"
        '
        'sqlconn
        '
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'PED19
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 424)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "PED19"
        Me.Text = "PED19"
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
        CType(Me.TbxLINE_NO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkHOLIDAY_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxWORK_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.TbxMONTH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxYEAR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSUB_OT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDAY_OT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMON_OT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxHEAD_OT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSUB_NO_HOUR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDAY_NO_HOUR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMON_NO_HOUR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxHEAD_NO_HOUR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSUB_HOUR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDAY_HOUR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMON_HOUR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxHEAD_HOUR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSUB_MAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxDAY_MAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMON_MAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxHEAD_MAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxGCODE As BrimeLia.TextBoxSearchPFRF
    Friend WithEvents ChkHOLIDAY_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TbxWORK_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxLINE_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxHEAD_MAN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxSUB_OT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxDAY_OT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMON_OT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxHEAD_OT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxSUB_NO_HOUR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxDAY_NO_HOUR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMON_NO_HOUR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxHEAD_NO_HOUR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxSUB_HOUR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxDAY_HOUR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMON_HOUR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxHEAD_HOUR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxSUB_MAN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxDAY_MAN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxMON_MAN As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxMONTH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxYEAR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
End Class
