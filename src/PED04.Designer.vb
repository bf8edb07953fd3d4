<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PED04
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
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.TbxNW_HOUR10 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_HOUR4 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_HOUR8 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_HOUR7 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_HOUR9 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_HOUR3 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_HOUR2 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_HOUR1 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.TbxNW_HOUR6 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_HOUR5 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.TbxNW_TOTAL = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        Me.TbxPCODE = New BrimeLia.TextBoxSearchPFRF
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
        CType(Me.TbxNW_HOUR10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_TOTAL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GroupControl1.Size = New System.Drawing.Size(698, 433)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "[PED04]  MASTER DATA YEARLY DAY OFF - แฟ้มการหยุดงานในรอบปี BONUS"
        '
        'PanelControl5
        '
        Me.PanelControl5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelControl5.Controls.Add(Me.LabelControl6)
        Me.PanelControl5.Controls.Add(Me.LabelControl5)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl5.Location = New System.Drawing.Point(12, 380)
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
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.TbxPCODE)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(674, 51)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'TbxYEAR
        '
        Me.TbxYEAR.EnterMoveNextControl = True
        Me.TbxYEAR.Location = New System.Drawing.Point(355, 18)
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
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(341, 20)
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
        Me.BtnClear.Location = New System.Drawing.Point(486, 380)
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
        Me.BtnSave.Location = New System.Drawing.Point(578, 380)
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
        Me.PanelControl4.Controls.Add(Me.LabelControl3)
        Me.PanelControl4.Controls.Add(Me.LabelControl19)
        Me.PanelControl4.Controls.Add(Me.LabelControl1)
        Me.PanelControl4.Controls.Add(Me.LabelControl12)
        Me.PanelControl4.Controls.Add(Me.LabelControl21)
        Me.PanelControl4.Controls.Add(Me.LabelControl14)
        Me.PanelControl4.Controls.Add(Me.LabelControl20)
        Me.PanelControl4.Controls.Add(Me.LabelControl15)
        Me.PanelControl4.Controls.Add(Me.TbxNW_HOUR10)
        Me.PanelControl4.Controls.Add(Me.TbxNW_HOUR4)
        Me.PanelControl4.Controls.Add(Me.TbxNW_HOUR8)
        Me.PanelControl4.Controls.Add(Me.TbxNW_HOUR7)
        Me.PanelControl4.Controls.Add(Me.TbxNW_HOUR9)
        Me.PanelControl4.Controls.Add(Me.TbxNW_HOUR3)
        Me.PanelControl4.Controls.Add(Me.TbxNW_HOUR2)
        Me.PanelControl4.Controls.Add(Me.TbxNW_HOUR1)
        Me.PanelControl4.Controls.Add(Me.LabelControl16)
        Me.PanelControl4.Controls.Add(Me.TbxNW_HOUR6)
        Me.PanelControl4.Controls.Add(Me.TbxNW_HOUR5)
        Me.PanelControl4.Controls.Add(Me.LabelControl18)
        Me.PanelControl4.Controls.Add(Me.TbxNW_TOTAL)
        Me.PanelControl4.Controls.Add(Me.LabelControl4)
        Me.PanelControl4.Controls.Add(Me.LabelControl17)
        Me.PanelControl4.Location = New System.Drawing.Point(12, 100)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(674, 274)
        Me.PanelControl4.TabIndex = 1
        Me.PanelControl4.Text = "PanelControl4"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(303, 72)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(46, 16)
        Me.LabelControl3.TabIndex = 34
        Me.LabelControl3.Text = "ลาคลอด"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(312, 46)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(37, 16)
        Me.LabelControl19.TabIndex = 34
        Me.LabelControl19.Text = "พักงาน"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(105, 72)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(49, 16)
        Me.LabelControl1.TabIndex = 33
        Me.LabelControl1.Text = "อุปสมบท"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(132, 46)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(22, 16)
        Me.LabelControl12.TabIndex = 33
        Me.LabelControl12.Text = "ขาด"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Location = New System.Drawing.Point(320, 168)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(29, 16)
        Me.LabelControl21.TabIndex = 32
        Me.LabelControl21.Text = "ทหาร"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(132, 168)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(22, 16)
        Me.LabelControl14.TabIndex = 31
        Me.LabelControl14.Text = "ปนง"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(333, 142)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(16, 16)
        Me.LabelControl20.TabIndex = 8
        Me.LabelControl20.Text = "ลืม"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(132, 142)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(22, 16)
        Me.LabelControl15.TabIndex = 35
        Me.LabelControl15.Text = "สาย"
        '
        'TbxNW_HOUR10
        '
        Me.TbxNW_HOUR10.EnterMoveNextControl = True
        Me.TbxNW_HOUR10.Location = New System.Drawing.Point(355, 70)
        Me.TbxNW_HOUR10.Name = "TbxNW_HOUR10"
        Me.TbxNW_HOUR10.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR10.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_HOUR10.Size = New System.Drawing.Size(61, 20)
        Me.TbxNW_HOUR10.TabIndex = 5
        '
        'TbxNW_HOUR4
        '
        Me.TbxNW_HOUR4.EnterMoveNextControl = True
        Me.TbxNW_HOUR4.Location = New System.Drawing.Point(355, 44)
        Me.TbxNW_HOUR4.Name = "TbxNW_HOUR4"
        Me.TbxNW_HOUR4.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR4.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_HOUR4.Size = New System.Drawing.Size(61, 20)
        Me.TbxNW_HOUR4.TabIndex = 3
        '
        'TbxNW_HOUR8
        '
        Me.TbxNW_HOUR8.EnterMoveNextControl = True
        Me.TbxNW_HOUR8.Location = New System.Drawing.Point(355, 166)
        Me.TbxNW_HOUR8.Name = "TbxNW_HOUR8"
        Me.TbxNW_HOUR8.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR8.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_HOUR8.Size = New System.Drawing.Size(61, 20)
        Me.TbxNW_HOUR8.TabIndex = 10
        '
        'TbxNW_HOUR7
        '
        Me.TbxNW_HOUR7.EnterMoveNextControl = True
        Me.TbxNW_HOUR7.Location = New System.Drawing.Point(160, 166)
        Me.TbxNW_HOUR7.Name = "TbxNW_HOUR7"
        Me.TbxNW_HOUR7.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR7.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_HOUR7.Size = New System.Drawing.Size(56, 20)
        Me.TbxNW_HOUR7.TabIndex = 9
        '
        'TbxNW_HOUR9
        '
        Me.TbxNW_HOUR9.EnterMoveNextControl = True
        Me.TbxNW_HOUR9.Location = New System.Drawing.Point(160, 70)
        Me.TbxNW_HOUR9.Name = "TbxNW_HOUR9"
        Me.TbxNW_HOUR9.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR9.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_HOUR9.Size = New System.Drawing.Size(56, 20)
        Me.TbxNW_HOUR9.TabIndex = 4
        '
        'TbxNW_HOUR3
        '
        Me.TbxNW_HOUR3.EnterMoveNextControl = True
        Me.TbxNW_HOUR3.Location = New System.Drawing.Point(160, 44)
        Me.TbxNW_HOUR3.Name = "TbxNW_HOUR3"
        Me.TbxNW_HOUR3.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR3.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_HOUR3.Size = New System.Drawing.Size(56, 20)
        Me.TbxNW_HOUR3.TabIndex = 2
        '
        'TbxNW_HOUR2
        '
        Me.TbxNW_HOUR2.EnterMoveNextControl = True
        Me.TbxNW_HOUR2.Location = New System.Drawing.Point(355, 18)
        Me.TbxNW_HOUR2.Name = "TbxNW_HOUR2"
        Me.TbxNW_HOUR2.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_HOUR2.Size = New System.Drawing.Size(61, 20)
        Me.TbxNW_HOUR2.TabIndex = 1
        '
        'TbxNW_HOUR1
        '
        Me.TbxNW_HOUR1.EnterMoveNextControl = True
        Me.TbxNW_HOUR1.Location = New System.Drawing.Point(160, 18)
        Me.TbxNW_HOUR1.Name = "TbxNW_HOUR1"
        Me.TbxNW_HOUR1.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_HOUR1.Size = New System.Drawing.Size(56, 20)
        Me.TbxNW_HOUR1.TabIndex = 0
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(313, 20)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(36, 16)
        Me.LabelControl16.TabIndex = 29
        Me.LabelControl16.Text = "ลาป่วย"
        '
        'TbxNW_HOUR6
        '
        Me.TbxNW_HOUR6.EnterMoveNextControl = True
        Me.TbxNW_HOUR6.Location = New System.Drawing.Point(355, 140)
        Me.TbxNW_HOUR6.Name = "TbxNW_HOUR6"
        Me.TbxNW_HOUR6.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR6.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_HOUR6.Size = New System.Drawing.Size(61, 20)
        Me.TbxNW_HOUR6.TabIndex = 8
        '
        'TbxNW_HOUR5
        '
        Me.TbxNW_HOUR5.EnterMoveNextControl = True
        Me.TbxNW_HOUR5.Location = New System.Drawing.Point(160, 140)
        Me.TbxNW_HOUR5.Name = "TbxNW_HOUR5"
        Me.TbxNW_HOUR5.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR5.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_HOUR5.Size = New System.Drawing.Size(56, 20)
        Me.TbxNW_HOUR5.TabIndex = 7
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseTextOptions = True
        Me.LabelControl18.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl18.Location = New System.Drawing.Point(125, 20)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(29, 16)
        Me.LabelControl18.TabIndex = 27
        Me.LabelControl18.Text = "ลากิจ"
        '
        'TbxNW_TOTAL
        '
        Me.TbxNW_TOTAL.EnterMoveNextControl = True
        Me.TbxNW_TOTAL.Location = New System.Drawing.Point(160, 96)
        Me.TbxNW_TOTAL.Name = "TbxNW_TOTAL"
        Me.TbxNW_TOTAL.Properties.Mask.EditMask = "n"
        Me.TbxNW_TOTAL.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_TOTAL.Size = New System.Drawing.Size(56, 20)
        Me.TbxNW_TOTAL.TabIndex = 6
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(222, 98)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(108, 16)
        Me.LabelControl4.TabIndex = 30
        Me.LabelControl4.Text = "(รวม ก/ป/ข/พ/อ/ค)"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(134, 98)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(20, 16)
        Me.LabelControl17.TabIndex = 30
        Me.LabelControl17.Text = "รวม"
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
        'PED04
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(698, 433)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "PED04"
        Me.Text = "PED04"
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
        Me.PanelControl4.PerformLayout()
        CType(Me.TbxNW_HOUR10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_TOTAL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxPCODE As BrimeLia.TextBoxSearchPFRF
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxUpdateUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxYEAR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxNW_HOUR10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_HOUR4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_HOUR8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_HOUR7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_HOUR9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_HOUR3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_HOUR2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_HOUR1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxNW_HOUR6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_HOUR5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxNW_TOTAL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
End Class
