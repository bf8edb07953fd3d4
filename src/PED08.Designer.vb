<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PED08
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
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.TbxLEVEL = New DevExpress.XtraEditors.TextEdit
        Me.TbxEMPLOYEE_CLASS = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.TbxNEW_SALARY = New DevExpress.XtraEditors.TextEdit
        Me.TbxPOS_SALARY = New DevExpress.XtraEditors.TextEdit
        Me.TbxSCORE = New DevExpress.XtraEditors.TextEdit
        Me.TbxEXTRA_INCREMENT = New DevExpress.XtraEditors.TextEdit
        Me.TbxNEW_RATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxINCREMENT = New DevExpress.XtraEditors.TextEdit
        Me.TbxPOS_INCREMENT = New DevExpress.XtraEditors.TextEdit
        Me.TbxPOS_RATE = New DevExpress.XtraEditors.TextEdit
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.TbxGRADE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl
        Me.LueED_CODE = New DevExpress.XtraEditors.LookUpEdit
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl
        Me.TbxED_NAME = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.TbxGPOSITION = New DevExpress.XtraEditors.TextEdit
        Me.TbxYEAR = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.TbxPOS_DATE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.TbxNUMBER = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.TbxGCODE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        Me.ChkSALARY_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.ChkFUND_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.TbxPCODE = New BrimeLia.TextBoxSearchPFRF
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.TbxLEVEL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxEMPLOYEE_CLASS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNEW_SALARY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPOS_SALARY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSCORE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxEXTRA_INCREMENT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNEW_RATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxINCREMENT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPOS_INCREMENT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPOS_RATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TbxGRADE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LueED_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxED_NAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGPOSITION.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxYEAR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPOS_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNUMBER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGCODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkSALARY_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkFUND_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.AppearanceCaption.Font = New System.Drawing.Font("EucrosiaUPC", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.GroupControl1.AppearanceCaption.Options.UseFont = True
        Me.GroupControl1.Controls.Add(Me.PanelControl4)
        Me.GroupControl1.Controls.Add(Me.PanelControl5)
        Me.GroupControl1.Controls.Add(Me.PanelControl1)
        Me.GroupControl1.Controls.Add(Me.BtnClear)
        Me.GroupControl1.Controls.Add(Me.BtnSave)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(676, 404)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "[PED08]  MASTER DATA SALARY - แฟ้ม เลขที่บัตร ง/ด ตำแหน่งใหม่"
        '
        'PanelControl4
        '
        Me.PanelControl4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl4.Controls.Add(Me.ChkFUND_FLAG)
        Me.PanelControl4.Controls.Add(Me.ChkSALARY_FLAG)
        Me.PanelControl4.Controls.Add(Me.LabelControl18)
        Me.PanelControl4.Controls.Add(Me.LabelControl17)
        Me.PanelControl4.Controls.Add(Me.TbxLEVEL)
        Me.PanelControl4.Controls.Add(Me.TbxEMPLOYEE_CLASS)
        Me.PanelControl4.Controls.Add(Me.LabelControl11)
        Me.PanelControl4.Controls.Add(Me.LabelControl10)
        Me.PanelControl4.Controls.Add(Me.LabelControl19)
        Me.PanelControl4.Controls.Add(Me.LabelControl16)
        Me.PanelControl4.Controls.Add(Me.LabelControl14)
        Me.PanelControl4.Controls.Add(Me.LabelControl15)
        Me.PanelControl4.Controls.Add(Me.LabelControl12)
        Me.PanelControl4.Controls.Add(Me.LabelControl9)
        Me.PanelControl4.Controls.Add(Me.TbxNEW_SALARY)
        Me.PanelControl4.Controls.Add(Me.TbxPOS_SALARY)
        Me.PanelControl4.Controls.Add(Me.TbxSCORE)
        Me.PanelControl4.Controls.Add(Me.TbxEXTRA_INCREMENT)
        Me.PanelControl4.Controls.Add(Me.TbxNEW_RATE)
        Me.PanelControl4.Controls.Add(Me.TbxINCREMENT)
        Me.PanelControl4.Controls.Add(Me.TbxPOS_INCREMENT)
        Me.PanelControl4.Controls.Add(Me.TbxPOS_RATE)
        Me.PanelControl4.Location = New System.Drawing.Point(6, 138)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(658, 214)
        Me.PanelControl4.TabIndex = 1
        Me.PanelControl4.Text = "PanelControl4"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(277, 145)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(28, 16)
        Me.LabelControl18.TabIndex = 34
        Me.LabelControl18.Text = "ระดับ"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(68, 145)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(86, 16)
        Me.LabelControl17.TabIndex = 34
        Me.LabelControl17.Text = "ประเภทพนักงาน"
        '
        'TbxLEVEL
        '
        Me.TbxLEVEL.EnterMoveNextControl = True
        Me.TbxLEVEL.Location = New System.Drawing.Point(311, 143)
        Me.TbxLEVEL.Name = "TbxLEVEL"
        Me.TbxLEVEL.Size = New System.Drawing.Size(56, 20)
        Me.TbxLEVEL.TabIndex = 10
        '
        'TbxEMPLOYEE_CLASS
        '
        Me.TbxEMPLOYEE_CLASS.EnterMoveNextControl = True
        Me.TbxEMPLOYEE_CLASS.Location = New System.Drawing.Point(160, 143)
        Me.TbxEMPLOYEE_CLASS.Name = "TbxEMPLOYEE_CLASS"
        Me.TbxEMPLOYEE_CLASS.Size = New System.Drawing.Size(56, 20)
        Me.TbxEMPLOYEE_CLASS.TabIndex = 9
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(86, 72)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(68, 16)
        Me.LabelControl11.TabIndex = 57
        Me.LabelControl11.Text = "เงินเดือนใหม่"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(90, 46)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(64, 16)
        Me.LabelControl10.TabIndex = 57
        Me.LabelControl10.Text = "เงินเดือนเก่า"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(394, 145)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(38, 16)
        Me.LabelControl19.TabIndex = 57
        Me.LabelControl19.Text = "คะแนน"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(394, 46)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(40, 16)
        Me.LabelControl16.TabIndex = 57
        Me.LabelControl16.Text = "เงินปรับ"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(410, 20)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(22, 16)
        Me.LabelControl14.TabIndex = 57
        Me.LabelControl14.Text = "ใหม่"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(289, 46)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(16, 16)
        Me.LabelControl15.TabIndex = 57
        Me.LabelControl15.Text = "ขึ้น"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(289, 20)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(16, 16)
        Me.LabelControl12.TabIndex = 1
        Me.LabelControl12.Text = "ขึ้น"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(78, 20)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(76, 16)
        Me.LabelControl9.TabIndex = 57
        Me.LabelControl9.Text = "ค่าตำแหน่งเก่า"
        '
        'TbxNEW_SALARY
        '
        Me.TbxNEW_SALARY.EnterMoveNextControl = True
        Me.TbxNEW_SALARY.Location = New System.Drawing.Point(160, 70)
        Me.TbxNEW_SALARY.Name = "TbxNEW_SALARY"
        Me.TbxNEW_SALARY.Properties.Mask.EditMask = "n"
        Me.TbxNEW_SALARY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNEW_SALARY.Size = New System.Drawing.Size(96, 20)
        Me.TbxNEW_SALARY.TabIndex = 6
        '
        'TbxPOS_SALARY
        '
        Me.TbxPOS_SALARY.EnterMoveNextControl = True
        Me.TbxPOS_SALARY.Location = New System.Drawing.Point(160, 44)
        Me.TbxPOS_SALARY.Name = "TbxPOS_SALARY"
        Me.TbxPOS_SALARY.Properties.Mask.EditMask = "n"
        Me.TbxPOS_SALARY.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxPOS_SALARY.Size = New System.Drawing.Size(96, 20)
        Me.TbxPOS_SALARY.TabIndex = 3
        '
        'TbxSCORE
        '
        Me.TbxSCORE.EnterMoveNextControl = True
        Me.TbxSCORE.Location = New System.Drawing.Point(438, 143)
        Me.TbxSCORE.Name = "TbxSCORE"
        Me.TbxSCORE.Properties.Mask.EditMask = "n"
        Me.TbxSCORE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxSCORE.Size = New System.Drawing.Size(62, 20)
        Me.TbxSCORE.TabIndex = 11
        '
        'TbxEXTRA_INCREMENT
        '
        Me.TbxEXTRA_INCREMENT.EnterMoveNextControl = True
        Me.TbxEXTRA_INCREMENT.Location = New System.Drawing.Point(438, 44)
        Me.TbxEXTRA_INCREMENT.Name = "TbxEXTRA_INCREMENT"
        Me.TbxEXTRA_INCREMENT.Properties.Mask.EditMask = "n"
        Me.TbxEXTRA_INCREMENT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxEXTRA_INCREMENT.Size = New System.Drawing.Size(62, 20)
        Me.TbxEXTRA_INCREMENT.TabIndex = 5
        '
        'TbxNEW_RATE
        '
        Me.TbxNEW_RATE.EnterMoveNextControl = True
        Me.TbxNEW_RATE.Location = New System.Drawing.Point(438, 18)
        Me.TbxNEW_RATE.Name = "TbxNEW_RATE"
        Me.TbxNEW_RATE.Properties.Mask.EditMask = "n"
        Me.TbxNEW_RATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNEW_RATE.Size = New System.Drawing.Size(62, 20)
        Me.TbxNEW_RATE.TabIndex = 2
        '
        'TbxINCREMENT
        '
        Me.TbxINCREMENT.EnterMoveNextControl = True
        Me.TbxINCREMENT.Location = New System.Drawing.Point(311, 44)
        Me.TbxINCREMENT.Name = "TbxINCREMENT"
        Me.TbxINCREMENT.Properties.Mask.EditMask = "n"
        Me.TbxINCREMENT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxINCREMENT.Size = New System.Drawing.Size(62, 20)
        Me.TbxINCREMENT.TabIndex = 4
        '
        'TbxPOS_INCREMENT
        '
        Me.TbxPOS_INCREMENT.EnterMoveNextControl = True
        Me.TbxPOS_INCREMENT.Location = New System.Drawing.Point(311, 18)
        Me.TbxPOS_INCREMENT.Name = "TbxPOS_INCREMENT"
        Me.TbxPOS_INCREMENT.Properties.Mask.EditMask = "n"
        Me.TbxPOS_INCREMENT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxPOS_INCREMENT.Size = New System.Drawing.Size(62, 20)
        Me.TbxPOS_INCREMENT.TabIndex = 1
        '
        'TbxPOS_RATE
        '
        Me.TbxPOS_RATE.EnterMoveNextControl = True
        Me.TbxPOS_RATE.Location = New System.Drawing.Point(160, 18)
        Me.TbxPOS_RATE.Name = "TbxPOS_RATE"
        Me.TbxPOS_RATE.Properties.Mask.EditMask = "n"
        Me.TbxPOS_RATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxPOS_RATE.Size = New System.Drawing.Size(96, 20)
        Me.TbxPOS_RATE.TabIndex = 0
        '
        'PanelControl5
        '
        Me.PanelControl5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelControl5.Controls.Add(Me.LabelControl6)
        Me.PanelControl5.Controls.Add(Me.LabelControl5)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl5.Location = New System.Drawing.Point(5, 358)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(447, 41)
        Me.PanelControl5.TabIndex = 14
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
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Controls.Add(Me.TbxGRADE)
        Me.PanelControl1.Controls.Add(Me.LabelControl30)
        Me.PanelControl1.Controls.Add(Me.LueED_CODE)
        Me.PanelControl1.Controls.Add(Me.LabelControl29)
        Me.PanelControl1.Controls.Add(Me.TbxED_NAME)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.TbxGPOSITION)
        Me.PanelControl1.Controls.Add(Me.TbxYEAR)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.TbxPOS_DATE)
        Me.PanelControl1.Controls.Add(Me.LabelControl13)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.TbxPCODE)
        Me.PanelControl1.Controls.Add(Me.TbxNUMBER)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.TbxGCODE)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(5, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(659, 89)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(446, 65)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(26, 16)
        Me.LabelControl8.TabIndex = 34
        Me.LabelControl8.Text = "เกรด"
        '
        'TbxGRADE
        '
        Me.TbxGRADE.EnterMoveNextControl = True
        Me.TbxGRADE.Location = New System.Drawing.Point(478, 63)
        Me.TbxGRADE.Name = "TbxGRADE"
        Me.TbxGRADE.Size = New System.Drawing.Size(56, 20)
        Me.TbxGRADE.TabIndex = 8
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.Location = New System.Drawing.Point(240, 65)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(17, 16)
        Me.LabelControl30.TabIndex = 32
        Me.LabelControl30.Text = "วุฒิ"
        '
        'LueED_CODE
        '
        Me.LueED_CODE.EnterMoveNextControl = True
        Me.LueED_CODE.Location = New System.Drawing.Point(161, 63)
        Me.LueED_CODE.Name = "LueED_CODE"
        Me.LueED_CODE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LueED_CODE.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ED_CODE", "ED_CODE", 40), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ED_NAME", "ED_NAME", 80), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("BRANCH", "BRANCH", 80)})
        Me.LueED_CODE.Properties.DisplayMember = "ED_CODE"
        Me.LueED_CODE.Properties.NullText = ""
        Me.LueED_CODE.Properties.PopupWidth = 200
        Me.LueED_CODE.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
        Me.LueED_CODE.Properties.ValueMember = "ED_CODE"
        Me.LueED_CODE.Size = New System.Drawing.Size(61, 20)
        Me.LueED_CODE.TabIndex = 6
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Location = New System.Drawing.Point(116, 65)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(39, 16)
        Me.LabelControl29.TabIndex = 30
        Me.LabelControl29.Text = "รหัสวุฒิ"
        '
        'TbxED_NAME
        '
        Me.TbxED_NAME.EnterMoveNextControl = True
        Me.TbxED_NAME.Location = New System.Drawing.Point(263, 63)
        Me.TbxED_NAME.Name = "TbxED_NAME"
        Me.TbxED_NAME.Properties.ReadOnly = True
        Me.TbxED_NAME.Size = New System.Drawing.Size(150, 20)
        Me.TbxED_NAME.TabIndex = 7
        Me.TbxED_NAME.TabStop = False
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(428, 39)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(44, 16)
        Me.LabelControl7.TabIndex = 28
        Me.LabelControl7.Text = "ตำแหน่ง"
        '
        'TbxGPOSITION
        '
        Me.TbxGPOSITION.EnterMoveNextControl = True
        Me.TbxGPOSITION.Location = New System.Drawing.Point(478, 37)
        Me.TbxGPOSITION.Name = "TbxGPOSITION"
        Me.TbxGPOSITION.Size = New System.Drawing.Size(99, 20)
        Me.TbxGPOSITION.TabIndex = 5
        '
        'TbxYEAR
        '
        Me.TbxYEAR.EnterMoveNextControl = True
        Me.TbxYEAR.Location = New System.Drawing.Point(357, 11)
        Me.TbxYEAR.Name = "TbxYEAR"
        Me.TbxYEAR.Properties.Appearance.BackColor = System.Drawing.Color.Azure
        Me.TbxYEAR.Properties.Appearance.Options.UseBackColor = True
        Me.TbxYEAR.Properties.Mask.EditMask = "\d\d\d\d"
        Me.TbxYEAR.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxYEAR.Properties.Mask.ShowPlaceHolders = False
        Me.TbxYEAR.Size = New System.Drawing.Size(56, 20)
        Me.TbxYEAR.TabIndex = 1
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(343, 13)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(8, 16)
        Me.LabelControl4.TabIndex = 26
        Me.LabelControl4.Text = "ปี"
        '
        'TbxPOS_DATE
        '
        Me.TbxPOS_DATE.EnterMoveNextControl = True
        Me.TbxPOS_DATE.Location = New System.Drawing.Point(478, 11)
        Me.TbxPOS_DATE.Name = "TbxPOS_DATE"
        Me.TbxPOS_DATE.Properties.Appearance.BackColor = System.Drawing.Color.Azure
        Me.TbxPOS_DATE.Properties.Appearance.Options.UseBackColor = True
        Me.TbxPOS_DATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxPOS_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxPOS_DATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxPOS_DATE.Size = New System.Drawing.Size(99, 20)
        Me.TbxPOS_DATE.TabIndex = 2
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseTextOptions = True
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl13.Location = New System.Drawing.Point(449, 13)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(23, 16)
        Me.LabelControl13.TabIndex = 22
        Me.LabelControl13.Text = "วันที่"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(80, 13)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(75, 16)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "รหัสพนักงาน"
        '
        'TbxNUMBER
        '
        Me.TbxNUMBER.EnterMoveNextControl = True
        Me.TbxNUMBER.Location = New System.Drawing.Point(161, 37)
        Me.TbxNUMBER.Name = "TbxNUMBER"
        Me.TbxNUMBER.Size = New System.Drawing.Size(61, 20)
        Me.TbxNUMBER.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(299, 39)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(52, 16)
        Me.LabelControl3.TabIndex = 20
        Me.LabelControl3.Text = "รหัสหน่วย"
        '
        'TbxGCODE
        '
        Me.TbxGCODE.EnterMoveNextControl = True
        Me.TbxGCODE.Location = New System.Drawing.Point(357, 37)
        Me.TbxGCODE.Name = "TbxGCODE"
        Me.TbxGCODE.Size = New System.Drawing.Size(56, 20)
        Me.TbxGCODE.TabIndex = 4
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(104, 39)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(51, 16)
        Me.LabelControl1.TabIndex = 20
        Me.LabelControl1.Text = "เลขที่บัตร"
        '
        'BtnClear
        '
        Me.BtnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClear.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.Appearance.Options.UseFont = True
        Me.BtnClear.Location = New System.Drawing.Point(464, 358)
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
        Me.BtnSave.Location = New System.Drawing.Point(556, 358)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(108, 41)
        Me.BtnSave.TabIndex = 2
        Me.BtnSave.Text = "SAVE"
        '
        'sqlconn
        '
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'ChkSALARY_FLAG
        '
        Me.ChkSALARY_FLAG.Location = New System.Drawing.Point(158, 107)
        Me.ChkSALARY_FLAG.Name = "ChkSALARY_FLAG"
        Me.ChkSALARY_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSALARY_FLAG.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.ChkSALARY_FLAG.Properties.Appearance.Options.UseFont = True
        Me.ChkSALARY_FLAG.Properties.Appearance.Options.UseForeColor = True
        Me.ChkSALARY_FLAG.Properties.Caption = "เป็นพนง.กินเงินเดือนแล้ว"
        Me.ChkSALARY_FLAG.Size = New System.Drawing.Size(178, 21)
        Me.ChkSALARY_FLAG.TabIndex = 7
        '
        'ChkFUND_FLAG
        '
        Me.ChkFUND_FLAG.Location = New System.Drawing.Point(369, 107)
        Me.ChkFUND_FLAG.Name = "ChkFUND_FLAG"
        Me.ChkFUND_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkFUND_FLAG.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.ChkFUND_FLAG.Properties.Appearance.Options.UseFont = True
        Me.ChkFUND_FLAG.Properties.Appearance.Options.UseForeColor = True
        Me.ChkFUND_FLAG.Properties.Caption = "เข้ากองทุนเงินสะสม"
        Me.ChkFUND_FLAG.Size = New System.Drawing.Size(146, 21)
        Me.ChkFUND_FLAG.TabIndex = 8
        '
        'TbxPCODE
        '
        Me.TbxPCODE.BackColor = System.Drawing.Color.Azure
        Me.TbxPCODE.Location = New System.Drawing.Point(161, 9)
        Me.TbxPCODE.Name = "TbxPCODE"
        Me.TbxPCODE.Size = New System.Drawing.Size(136, 22)
        Me.TbxPCODE.TabIndex = 0
        '
        'PED08
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(676, 404)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "PED08"
        Me.Text = "PED08"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.TbxLEVEL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxEMPLOYEE_CLASS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNEW_SALARY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPOS_SALARY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxSCORE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxEXTRA_INCREMENT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNEW_RATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxINCREMENT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPOS_INCREMENT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPOS_RATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TbxGRADE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LueED_CODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxED_NAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGPOSITION.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxYEAR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPOS_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNUMBER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGCODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkSALARY_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkFUND_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxUpdateUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TbxPOS_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxPCODE As TextBoxSearchPFRF
    Friend WithEvents TbxNUMBER As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxGCODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TbxYEAR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxGPOSITION As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LueED_CODE As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxED_NAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxGRADE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxNEW_SALARY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxPOS_SALARY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNEW_RATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxPOS_INCREMENT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxPOS_RATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxEXTRA_INCREMENT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxINCREMENT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxLEVEL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxEMPLOYEE_CLASS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxSCORE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
    Friend WithEvents ChkSALARY_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkFUND_FLAG As DevExpress.XtraEditors.CheckEdit
End Class
