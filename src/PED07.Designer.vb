<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PED07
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
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl
        Me.TbxNW_HOUR10 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_HOUR4 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_HOUR8 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_HOUR7 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_HOUR9 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_HOUR3 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_OTHER2 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_HOUR2 = New DevExpress.XtraEditors.TextEdit
        Me.TbxNW_OTHER1 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.TbxNW_HOUR1 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl
        Me.TbxNW_HOUR6 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.TbxNW_HOUR5 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl
        Me.TbxNW_TOTAL = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl
        Me.ChkMARK_TYPE = New DevExpress.XtraEditors.CheckEdit
        Me.TbxHOUR_OT3 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.TbxHOUR_OT1 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.TbxHOUR_OT2 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.TbxHOUR_OT0 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.TbxOT_PLUS = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.TbxEND_DATE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.TbxBEGIN_DATE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.TbxNUMBER = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.TbxGCODE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.TbxMONTH = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.TbxYEAR = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.TbxPERIOD = New DevExpress.XtraEditors.TextEdit
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        Me.TbxPCODE = New BrimeLia.TextBoxSearchPFRF
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.TbxNW_HOUR10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_OTHER2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_OTHER1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_HOUR5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNW_TOTAL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkMARK_TYPE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxHOUR_OT3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxHOUR_OT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxHOUR_OT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxHOUR_OT0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxOT_PLUS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TbxEND_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxBEGIN_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNUMBER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGCODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMONTH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxYEAR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPERIOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GroupControl1.Size = New System.Drawing.Size(676, 500)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "[PED07]  MASTER DATA ROUND DAY OFF - แฟ้มหยุดงานประจำงวด"
        '
        'PanelControl4
        '
        Me.PanelControl4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl4.Controls.Add(Me.LabelControl4)
        Me.PanelControl4.Controls.Add(Me.LabelControl8)
        Me.PanelControl4.Controls.Add(Me.LabelControl9)
        Me.PanelControl4.Controls.Add(Me.LabelControl12)
        Me.PanelControl4.Controls.Add(Me.LabelControl11)
        Me.PanelControl4.Controls.Add(Me.LabelControl14)
        Me.PanelControl4.Controls.Add(Me.LabelControl24)
        Me.PanelControl4.Controls.Add(Me.LabelControl25)
        Me.PanelControl4.Controls.Add(Me.TbxNW_HOUR10)
        Me.PanelControl4.Controls.Add(Me.TbxNW_HOUR4)
        Me.PanelControl4.Controls.Add(Me.TbxNW_HOUR8)
        Me.PanelControl4.Controls.Add(Me.TbxNW_HOUR7)
        Me.PanelControl4.Controls.Add(Me.TbxNW_HOUR9)
        Me.PanelControl4.Controls.Add(Me.TbxNW_HOUR3)
        Me.PanelControl4.Controls.Add(Me.TbxNW_OTHER2)
        Me.PanelControl4.Controls.Add(Me.TbxNW_HOUR2)
        Me.PanelControl4.Controls.Add(Me.TbxNW_OTHER1)
        Me.PanelControl4.Controls.Add(Me.LabelControl21)
        Me.PanelControl4.Controls.Add(Me.TbxNW_HOUR1)
        Me.PanelControl4.Controls.Add(Me.LabelControl26)
        Me.PanelControl4.Controls.Add(Me.TbxNW_HOUR6)
        Me.PanelControl4.Controls.Add(Me.LabelControl19)
        Me.PanelControl4.Controls.Add(Me.TbxNW_HOUR5)
        Me.PanelControl4.Controls.Add(Me.LabelControl27)
        Me.PanelControl4.Controls.Add(Me.TbxNW_TOTAL)
        Me.PanelControl4.Controls.Add(Me.LabelControl29)
        Me.PanelControl4.Controls.Add(Me.ChkMARK_TYPE)
        Me.PanelControl4.Controls.Add(Me.TbxHOUR_OT3)
        Me.PanelControl4.Controls.Add(Me.LabelControl18)
        Me.PanelControl4.Controls.Add(Me.TbxHOUR_OT1)
        Me.PanelControl4.Controls.Add(Me.LabelControl17)
        Me.PanelControl4.Controls.Add(Me.TbxHOUR_OT2)
        Me.PanelControl4.Controls.Add(Me.LabelControl16)
        Me.PanelControl4.Controls.Add(Me.TbxHOUR_OT0)
        Me.PanelControl4.Controls.Add(Me.LabelControl15)
        Me.PanelControl4.Controls.Add(Me.TbxOT_PLUS)
        Me.PanelControl4.Controls.Add(Me.LabelControl20)
        Me.PanelControl4.Location = New System.Drawing.Point(6, 138)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(658, 303)
        Me.PanelControl4.TabIndex = 1
        Me.PanelControl4.Text = "PanelControl4"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(303, 64)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(46, 16)
        Me.LabelControl4.TabIndex = 57
        Me.LabelControl4.Text = "ลาคลอด"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(278, 38)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(71, 16)
        Me.LabelControl8.TabIndex = 56
        Me.LabelControl8.Text = "พักงาน (ชม.)"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(105, 64)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(49, 16)
        Me.LabelControl9.TabIndex = 55
        Me.LabelControl9.Text = "อุปสมบท"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(98, 38)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(56, 16)
        Me.LabelControl12.TabIndex = 54
        Me.LabelControl12.Text = "ขาด (ชม.)"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(320, 168)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(29, 16)
        Me.LabelControl11.TabIndex = 53
        Me.LabelControl11.Text = "ทหาร"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(132, 168)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(22, 16)
        Me.LabelControl14.TabIndex = 52
        Me.LabelControl14.Text = "ปนง"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Location = New System.Drawing.Point(300, 142)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(50, 16)
        Me.LabelControl24.TabIndex = 44
        Me.LabelControl24.Text = "ลืม (ครั้ง)"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Location = New System.Drawing.Point(98, 142)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(56, 16)
        Me.LabelControl25.TabIndex = 58
        Me.LabelControl25.Text = "สาย (ครั้ง)"
        '
        'TbxNW_HOUR10
        '
        Me.TbxNW_HOUR10.EnterMoveNextControl = True
        Me.TbxNW_HOUR10.Location = New System.Drawing.Point(355, 62)
        Me.TbxNW_HOUR10.Name = "TbxNW_HOUR10"
        Me.TbxNW_HOUR10.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR10.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_HOUR10.Size = New System.Drawing.Size(61, 20)
        Me.TbxNW_HOUR10.TabIndex = 8
        '
        'TbxNW_HOUR4
        '
        Me.TbxNW_HOUR4.EnterMoveNextControl = True
        Me.TbxNW_HOUR4.Location = New System.Drawing.Point(355, 36)
        Me.TbxNW_HOUR4.Name = "TbxNW_HOUR4"
        Me.TbxNW_HOUR4.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR4.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_HOUR4.Size = New System.Drawing.Size(61, 20)
        Me.TbxNW_HOUR4.TabIndex = 6
        '
        'TbxNW_HOUR8
        '
        Me.TbxNW_HOUR8.EnterMoveNextControl = True
        Me.TbxNW_HOUR8.Location = New System.Drawing.Point(355, 166)
        Me.TbxNW_HOUR8.Name = "TbxNW_HOUR8"
        Me.TbxNW_HOUR8.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR8.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_HOUR8.Size = New System.Drawing.Size(61, 20)
        Me.TbxNW_HOUR8.TabIndex = 15
        '
        'TbxNW_HOUR7
        '
        Me.TbxNW_HOUR7.EnterMoveNextControl = True
        Me.TbxNW_HOUR7.Location = New System.Drawing.Point(160, 166)
        Me.TbxNW_HOUR7.Name = "TbxNW_HOUR7"
        Me.TbxNW_HOUR7.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR7.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_HOUR7.Size = New System.Drawing.Size(56, 20)
        Me.TbxNW_HOUR7.TabIndex = 14
        '
        'TbxNW_HOUR9
        '
        Me.TbxNW_HOUR9.EnterMoveNextControl = True
        Me.TbxNW_HOUR9.Location = New System.Drawing.Point(160, 62)
        Me.TbxNW_HOUR9.Name = "TbxNW_HOUR9"
        Me.TbxNW_HOUR9.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR9.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_HOUR9.Size = New System.Drawing.Size(56, 20)
        Me.TbxNW_HOUR9.TabIndex = 7
        '
        'TbxNW_HOUR3
        '
        Me.TbxNW_HOUR3.EnterMoveNextControl = True
        Me.TbxNW_HOUR3.Location = New System.Drawing.Point(160, 36)
        Me.TbxNW_HOUR3.Name = "TbxNW_HOUR3"
        Me.TbxNW_HOUR3.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR3.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_HOUR3.Size = New System.Drawing.Size(56, 20)
        Me.TbxNW_HOUR3.TabIndex = 5
        '
        'TbxNW_OTHER2
        '
        Me.TbxNW_OTHER2.EnterMoveNextControl = True
        Me.TbxNW_OTHER2.Location = New System.Drawing.Point(355, 88)
        Me.TbxNW_OTHER2.Name = "TbxNW_OTHER2"
        Me.TbxNW_OTHER2.Properties.Mask.EditMask = "n"
        Me.TbxNW_OTHER2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_OTHER2.Size = New System.Drawing.Size(61, 20)
        Me.TbxNW_OTHER2.TabIndex = 10
        '
        'TbxNW_HOUR2
        '
        Me.TbxNW_HOUR2.EnterMoveNextControl = True
        Me.TbxNW_HOUR2.Location = New System.Drawing.Point(355, 10)
        Me.TbxNW_HOUR2.Name = "TbxNW_HOUR2"
        Me.TbxNW_HOUR2.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_HOUR2.Size = New System.Drawing.Size(61, 20)
        Me.TbxNW_HOUR2.TabIndex = 4
        '
        'TbxNW_OTHER1
        '
        Me.TbxNW_OTHER1.EnterMoveNextControl = True
        Me.TbxNW_OTHER1.Location = New System.Drawing.Point(160, 88)
        Me.TbxNW_OTHER1.Name = "TbxNW_OTHER1"
        Me.TbxNW_OTHER1.Properties.Mask.EditMask = "n"
        Me.TbxNW_OTHER1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_OTHER1.Size = New System.Drawing.Size(56, 20)
        Me.TbxNW_OTHER1.TabIndex = 9
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Location = New System.Drawing.Point(292, 90)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(58, 16)
        Me.LabelControl21.TabIndex = 49
        Me.LabelControl21.Text = "ลาป่วยอื่นๆ"
        '
        'TbxNW_HOUR1
        '
        Me.TbxNW_HOUR1.EnterMoveNextControl = True
        Me.TbxNW_HOUR1.Location = New System.Drawing.Point(160, 10)
        Me.TbxNW_HOUR1.Name = "TbxNW_HOUR1"
        Me.TbxNW_HOUR1.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_HOUR1.Size = New System.Drawing.Size(56, 20)
        Me.TbxNW_HOUR1.TabIndex = 3
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Location = New System.Drawing.Point(279, 12)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(70, 16)
        Me.LabelControl26.TabIndex = 49
        Me.LabelControl26.Text = "ลาป่วย (ชม.)"
        '
        'TbxNW_HOUR6
        '
        Me.TbxNW_HOUR6.EnterMoveNextControl = True
        Me.TbxNW_HOUR6.Location = New System.Drawing.Point(355, 140)
        Me.TbxNW_HOUR6.Name = "TbxNW_HOUR6"
        Me.TbxNW_HOUR6.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR6.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_HOUR6.Size = New System.Drawing.Size(61, 20)
        Me.TbxNW_HOUR6.TabIndex = 13
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Appearance.Options.UseTextOptions = True
        Me.LabelControl19.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl19.Location = New System.Drawing.Point(105, 90)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(51, 16)
        Me.LabelControl19.TabIndex = 48
        Me.LabelControl19.Text = "ลากิจอื่นๆ"
        '
        'TbxNW_HOUR5
        '
        Me.TbxNW_HOUR5.EnterMoveNextControl = True
        Me.TbxNW_HOUR5.Location = New System.Drawing.Point(160, 140)
        Me.TbxNW_HOUR5.Name = "TbxNW_HOUR5"
        Me.TbxNW_HOUR5.Properties.Mask.EditMask = "n"
        Me.TbxNW_HOUR5.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_HOUR5.Size = New System.Drawing.Size(56, 20)
        Me.TbxNW_HOUR5.TabIndex = 12
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.Appearance.Options.UseTextOptions = True
        Me.LabelControl27.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl27.Location = New System.Drawing.Point(91, 12)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(63, 16)
        Me.LabelControl27.TabIndex = 48
        Me.LabelControl27.Text = "ลากิจ (ชม.)"
        '
        'TbxNW_TOTAL
        '
        Me.TbxNW_TOTAL.EnterMoveNextControl = True
        Me.TbxNW_TOTAL.Location = New System.Drawing.Point(160, 114)
        Me.TbxNW_TOTAL.Name = "TbxNW_TOTAL"
        Me.TbxNW_TOTAL.Properties.Mask.EditMask = "n"
        Me.TbxNW_TOTAL.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxNW_TOTAL.Size = New System.Drawing.Size(56, 20)
        Me.TbxNW_TOTAL.TabIndex = 11
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Location = New System.Drawing.Point(134, 116)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(20, 16)
        Me.LabelControl29.TabIndex = 51
        Me.LabelControl29.Text = "รวม"
        '
        'ChkMARK_TYPE
        '
        Me.ChkMARK_TYPE.Location = New System.Drawing.Point(140, 262)
        Me.ChkMARK_TYPE.Name = "ChkMARK_TYPE"
        Me.ChkMARK_TYPE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMARK_TYPE.Properties.Appearance.Options.UseFont = True
        Me.ChkMARK_TYPE.Properties.Caption = "ปั๊มบัตรต่อเนื่อง"
        Me.ChkMARK_TYPE.Size = New System.Drawing.Size(109, 21)
        Me.ChkMARK_TYPE.TabIndex = 20
        '
        'TbxHOUR_OT3
        '
        Me.TbxHOUR_OT3.EnterMoveNextControl = True
        Me.TbxHOUR_OT3.Location = New System.Drawing.Point(355, 235)
        Me.TbxHOUR_OT3.Name = "TbxHOUR_OT3"
        Me.TbxHOUR_OT3.Size = New System.Drawing.Size(61, 20)
        Me.TbxHOUR_OT3.TabIndex = 19
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(265, 237)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl18.TabIndex = 20
        Me.LabelControl18.Text = "OT 3 เท่า (ชม.)"
        '
        'TbxHOUR_OT1
        '
        Me.TbxHOUR_OT1.EnterMoveNextControl = True
        Me.TbxHOUR_OT1.Location = New System.Drawing.Point(355, 209)
        Me.TbxHOUR_OT1.Name = "TbxHOUR_OT1"
        Me.TbxHOUR_OT1.Size = New System.Drawing.Size(61, 20)
        Me.TbxHOUR_OT1.TabIndex = 17
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(253, 211)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(96, 16)
        Me.LabelControl17.TabIndex = 20
        Me.LabelControl17.Text = "OT 1.5 เท่า (ชม.)"
        '
        'TbxHOUR_OT2
        '
        Me.TbxHOUR_OT2.EnterMoveNextControl = True
        Me.TbxHOUR_OT2.Location = New System.Drawing.Point(160, 235)
        Me.TbxHOUR_OT2.Name = "TbxHOUR_OT2"
        Me.TbxHOUR_OT2.Size = New System.Drawing.Size(61, 20)
        Me.TbxHOUR_OT2.TabIndex = 18
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(69, 237)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl16.TabIndex = 20
        Me.LabelControl16.Text = "OT 2 เท่า (ชม.)"
        '
        'TbxHOUR_OT0
        '
        Me.TbxHOUR_OT0.EnterMoveNextControl = True
        Me.TbxHOUR_OT0.Location = New System.Drawing.Point(160, 209)
        Me.TbxHOUR_OT0.Name = "TbxHOUR_OT0"
        Me.TbxHOUR_OT0.Size = New System.Drawing.Size(61, 20)
        Me.TbxHOUR_OT0.TabIndex = 16
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(69, 211)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(85, 16)
        Me.LabelControl15.TabIndex = 20
        Me.LabelControl15.Text = "OT 1 เท่า (ชม.)"
        '
        'TbxOT_PLUS
        '
        Me.TbxOT_PLUS.EnterMoveNextControl = True
        Me.TbxOT_PLUS.Location = New System.Drawing.Point(355, 262)
        Me.TbxOT_PLUS.Name = "TbxOT_PLUS"
        Me.TbxOT_PLUS.Size = New System.Drawing.Size(61, 20)
        Me.TbxOT_PLUS.TabIndex = 21
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(255, 264)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(94, 16)
        Me.LabelControl20.TabIndex = 20
        Me.LabelControl20.Text = "ช่วยเหลือล่วงเวลา"
        '
        'PanelControl5
        '
        Me.PanelControl5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelControl5.Controls.Add(Me.LabelControl6)
        Me.PanelControl5.Controls.Add(Me.LabelControl5)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl5.Location = New System.Drawing.Point(5, 447)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(447, 41)
        Me.PanelControl5.TabIndex = 9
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
        Me.PanelControl1.Controls.Add(Me.TbxEND_DATE)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.TbxBEGIN_DATE)
        Me.PanelControl1.Controls.Add(Me.LabelControl13)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.TbxPCODE)
        Me.PanelControl1.Controls.Add(Me.TbxNUMBER)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.TbxGCODE)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.TbxMONTH)
        Me.PanelControl1.Controls.Add(Me.LabelControl22)
        Me.PanelControl1.Controls.Add(Me.TbxYEAR)
        Me.PanelControl1.Controls.Add(Me.LabelControl10)
        Me.PanelControl1.Controls.Add(Me.LabelControl23)
        Me.PanelControl1.Controls.Add(Me.TbxPERIOD)
        Me.PanelControl1.Location = New System.Drawing.Point(5, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(659, 89)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'TbxEND_DATE
        '
        Me.TbxEND_DATE.EnterMoveNextControl = True
        Me.TbxEND_DATE.Location = New System.Drawing.Point(518, 11)
        Me.TbxEND_DATE.Name = "TbxEND_DATE"
        Me.TbxEND_DATE.Properties.Appearance.BackColor = System.Drawing.Color.Azure
        Me.TbxEND_DATE.Properties.Appearance.Options.UseBackColor = True
        Me.TbxEND_DATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxEND_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxEND_DATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxEND_DATE.Size = New System.Drawing.Size(99, 20)
        Me.TbxEND_DATE.TabIndex = 2
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl7.Location = New System.Drawing.Point(475, 13)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(37, 16)
        Me.LabelControl7.TabIndex = 22
        Me.LabelControl7.Text = "ถึงวันที่"
        '
        'TbxBEGIN_DATE
        '
        Me.TbxBEGIN_DATE.EnterMoveNextControl = True
        Me.TbxBEGIN_DATE.Location = New System.Drawing.Point(356, 11)
        Me.TbxBEGIN_DATE.Name = "TbxBEGIN_DATE"
        Me.TbxBEGIN_DATE.Properties.Appearance.BackColor = System.Drawing.Color.Azure
        Me.TbxBEGIN_DATE.Properties.Appearance.Options.UseBackColor = True
        Me.TbxBEGIN_DATE.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxBEGIN_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxBEGIN_DATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxBEGIN_DATE.Size = New System.Drawing.Size(99, 20)
        Me.TbxBEGIN_DATE.TabIndex = 1
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseTextOptions = True
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl13.Location = New System.Drawing.Point(327, 13)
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
        Me.TbxNUMBER.Properties.ReadOnly = True
        Me.TbxNUMBER.Size = New System.Drawing.Size(61, 20)
        Me.TbxNUMBER.TabIndex = 3
        Me.TbxNUMBER.TabStop = False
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
        Me.TbxGCODE.Properties.ReadOnly = True
        Me.TbxGCODE.Size = New System.Drawing.Size(61, 20)
        Me.TbxGCODE.TabIndex = 4
        Me.TbxGCODE.TabStop = False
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
        'TbxMONTH
        '
        Me.TbxMONTH.EnterMoveNextControl = True
        Me.TbxMONTH.Location = New System.Drawing.Point(161, 63)
        Me.TbxMONTH.Name = "TbxMONTH"
        Me.TbxMONTH.Properties.Mask.EditMask = "d"
        Me.TbxMONTH.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxMONTH.Properties.Mask.ShowPlaceHolders = False
        Me.TbxMONTH.Properties.ReadOnly = True
        Me.TbxMONTH.Size = New System.Drawing.Size(36, 20)
        Me.TbxMONTH.TabIndex = 0
        Me.TbxMONTH.TabStop = False
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(223, 65)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(8, 16)
        Me.LabelControl22.TabIndex = 23
        Me.LabelControl22.Text = "ปี"
        '
        'TbxYEAR
        '
        Me.TbxYEAR.EnterMoveNextControl = True
        Me.TbxYEAR.Location = New System.Drawing.Point(237, 63)
        Me.TbxYEAR.Name = "TbxYEAR"
        Me.TbxYEAR.Properties.Mask.EditMask = "\d\d\d\d"
        Me.TbxYEAR.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxYEAR.Properties.Mask.ShowPlaceHolders = False
        Me.TbxYEAR.Properties.ReadOnly = True
        Me.TbxYEAR.Size = New System.Drawing.Size(56, 20)
        Me.TbxYEAR.TabIndex = 1
        Me.TbxYEAR.TabStop = False
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(127, 65)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(28, 16)
        Me.LabelControl10.TabIndex = 24
        Me.LabelControl10.Text = "เดือน"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Location = New System.Drawing.Point(322, 65)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(29, 16)
        Me.LabelControl23.TabIndex = 24
        Me.LabelControl23.Text = "งวดที่"
        '
        'TbxPERIOD
        '
        Me.TbxPERIOD.EnterMoveNextControl = True
        Me.TbxPERIOD.Location = New System.Drawing.Point(357, 63)
        Me.TbxPERIOD.Name = "TbxPERIOD"
        Me.TbxPERIOD.Properties.Mask.EditMask = "d"
        Me.TbxPERIOD.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxPERIOD.Properties.Mask.ShowPlaceHolders = False
        Me.TbxPERIOD.Properties.ReadOnly = True
        Me.TbxPERIOD.Size = New System.Drawing.Size(36, 20)
        Me.TbxPERIOD.TabIndex = 2
        Me.TbxPERIOD.TabStop = False
        '
        'BtnClear
        '
        Me.BtnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClear.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.Appearance.Options.UseFont = True
        Me.BtnClear.Location = New System.Drawing.Point(464, 447)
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
        Me.BtnSave.Location = New System.Drawing.Point(556, 447)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(108, 41)
        Me.BtnSave.TabIndex = 2
        Me.BtnSave.Text = "SAVE"
        '
        'sqlconn
        '
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'TbxPCODE
        '
        Me.TbxPCODE.Location = New System.Drawing.Point(161, 9)
        Me.TbxPCODE.Name = "TbxPCODE"
        Me.TbxPCODE.Size = New System.Drawing.Size(136, 22)
        Me.TbxPCODE.TabIndex = 0
        '
        'PED07
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(676, 500)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "PED07"
        Me.Text = "PED07"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.TbxNW_HOUR10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_OTHER2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_OTHER1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_HOUR5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNW_TOTAL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkMARK_TYPE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxHOUR_OT3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxHOUR_OT1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxHOUR_OT2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxHOUR_OT0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxOT_PLUS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TbxEND_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxBEGIN_DATE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNUMBER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGCODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMONTH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxYEAR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPERIOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TbxBEGIN_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxPCODE As BrimeLia.TextBoxSearchPFRF
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxUpdateUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ChkMARK_TYPE As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TbxNUMBER As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxHOUR_OT3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxHOUR_OT1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxHOUR_OT2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxHOUR_OT0 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxOT_PLUS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxGCODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxEND_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxPERIOD As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxMONTH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxYEAR As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxNW_HOUR10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_HOUR4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_HOUR8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_HOUR7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_HOUR9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_HOUR3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_OTHER2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_HOUR2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNW_OTHER1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxNW_HOUR1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxNW_HOUR6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxNW_HOUR5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxNW_TOTAL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
End Class
