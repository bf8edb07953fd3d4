<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PED21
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
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxPCODE = New BrimeLia.TextBoxSearchPFRF()
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.TbxINTERST_AMT = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxPREMIUM_AMT = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxCHD_BIRTHDAY3 = New DevExpress.XtraEditors.TextEdit()
        Me.TbxCHD_BIRTHDAY2 = New DevExpress.XtraEditors.TextEdit()
        Me.TbxCHD_BIRTHDAY1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxCHD_ND = New DevExpress.XtraEditors.TextEdit()
        Me.TbxLOAN_PCODE = New DevExpress.XtraEditors.TextEdit()
        Me.TbxCHD_ED = New DevExpress.XtraEditors.TextEdit()
        Me.ChkMARRY_FLAG2 = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkCOMR_LOAN_FLAG = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkINTEREST_FLAG = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkPREMIUM_FLAG = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkFINA_LOAN_FLAG = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkMARRY_FLAG1 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxCHD_SCHOOL3 = New DevExpress.XtraEditors.TextEdit()
        Me.TbxCHD_SCHOOL2 = New DevExpress.XtraEditors.TextEdit()
        Me.TbxCHD_SCHOOL1 = New DevExpress.XtraEditors.TextEdit()
        Me.TbxCHD_NAME3 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxCHD_NAME2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxCHD_NAME1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.TbxMARRY_NAME = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.sqlconn = New System.Data.SqlClient.SqlConnection()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.TbxINTERST_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPREMIUM_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCHD_BIRTHDAY3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCHD_BIRTHDAY2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCHD_BIRTHDAY1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCHD_ND.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxLOAN_PCODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCHD_ED.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkMARRY_FLAG2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkCOMR_LOAN_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkINTEREST_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkPREMIUM_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkFINA_LOAN_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkMARRY_FLAG1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCHD_SCHOOL3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCHD_SCHOOL2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCHD_SCHOOL1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCHD_NAME3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCHD_NAME2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCHD_NAME1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxMARRY_NAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GroupControl1.Size = New System.Drawing.Size(714, 525)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "[PED21]  MASTER DATA EMPLOYEE STATUS - แฟ้มข้อมูลสถานะภาพของพนักงาน"
        '
        'PanelControl5
        '
        Me.PanelControl5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelControl5.Controls.Add(Me.LabelControl6)
        Me.PanelControl5.Controls.Add(Me.LabelControl5)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl5.Location = New System.Drawing.Point(12, 472)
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
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.TbxPCODE)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(690, 39)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(34, 13)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(75, 16)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "รหัสพนักงาน"
        '
        'TbxPCODE
        '
        Me.TbxPCODE.Location = New System.Drawing.Point(115, 9)
        Me.TbxPCODE.Name = "TbxPCODE"
        Me.TbxPCODE.Size = New System.Drawing.Size(136, 22)
        Me.TbxPCODE.TabIndex = 0
        '
        'BtnClear
        '
        Me.BtnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClear.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.Appearance.Options.UseFont = True
        Me.BtnClear.Location = New System.Drawing.Point(502, 472)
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
        Me.BtnSave.Location = New System.Drawing.Point(594, 472)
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
        Me.PanelControl4.Controls.Add(Me.TbxINTERST_AMT)
        Me.PanelControl4.Controls.Add(Me.LabelControl22)
        Me.PanelControl4.Controls.Add(Me.TbxPREMIUM_AMT)
        Me.PanelControl4.Controls.Add(Me.LabelControl21)
        Me.PanelControl4.Controls.Add(Me.LabelControl20)
        Me.PanelControl4.Controls.Add(Me.LabelControl19)
        Me.PanelControl4.Controls.Add(Me.TbxCHD_BIRTHDAY3)
        Me.PanelControl4.Controls.Add(Me.TbxCHD_BIRTHDAY2)
        Me.PanelControl4.Controls.Add(Me.TbxCHD_BIRTHDAY1)
        Me.PanelControl4.Controls.Add(Me.LabelControl16)
        Me.PanelControl4.Controls.Add(Me.LabelControl12)
        Me.PanelControl4.Controls.Add(Me.LabelControl13)
        Me.PanelControl4.Controls.Add(Me.LabelControl4)
        Me.PanelControl4.Controls.Add(Me.LabelControl18)
        Me.PanelControl4.Controls.Add(Me.LabelControl17)
        Me.PanelControl4.Controls.Add(Me.LabelControl8)
        Me.PanelControl4.Controls.Add(Me.TbxCHD_ND)
        Me.PanelControl4.Controls.Add(Me.TbxLOAN_PCODE)
        Me.PanelControl4.Controls.Add(Me.TbxCHD_ED)
        Me.PanelControl4.Controls.Add(Me.ChkMARRY_FLAG2)
        Me.PanelControl4.Controls.Add(Me.ChkCOMR_LOAN_FLAG)
        Me.PanelControl4.Controls.Add(Me.ChkINTEREST_FLAG)
        Me.PanelControl4.Controls.Add(Me.ChkPREMIUM_FLAG)
        Me.PanelControl4.Controls.Add(Me.ChkFINA_LOAN_FLAG)
        Me.PanelControl4.Controls.Add(Me.ChkMARRY_FLAG1)
        Me.PanelControl4.Controls.Add(Me.LabelControl3)
        Me.PanelControl4.Controls.Add(Me.TbxCHD_SCHOOL3)
        Me.PanelControl4.Controls.Add(Me.TbxCHD_SCHOOL2)
        Me.PanelControl4.Controls.Add(Me.TbxCHD_SCHOOL1)
        Me.PanelControl4.Controls.Add(Me.TbxCHD_NAME3)
        Me.PanelControl4.Controls.Add(Me.LabelControl15)
        Me.PanelControl4.Controls.Add(Me.TbxCHD_NAME2)
        Me.PanelControl4.Controls.Add(Me.LabelControl11)
        Me.PanelControl4.Controls.Add(Me.TbxCHD_NAME1)
        Me.PanelControl4.Controls.Add(Me.LabelControl14)
        Me.PanelControl4.Controls.Add(Me.LabelControl9)
        Me.PanelControl4.Controls.Add(Me.LabelControl10)
        Me.PanelControl4.Controls.Add(Me.TbxMARRY_NAME)
        Me.PanelControl4.Controls.Add(Me.LabelControl7)
        Me.PanelControl4.Controls.Add(Me.LabelControl1)
        Me.PanelControl4.Controls.Add(Me.LabelControl24)
        Me.PanelControl4.Location = New System.Drawing.Point(12, 88)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(690, 378)
        Me.PanelControl4.TabIndex = 1
        Me.PanelControl4.Text = "PanelControl4"
        '
        'TbxINTERST_AMT
        '
        Me.TbxINTERST_AMT.EnterMoveNextControl = True
        Me.TbxINTERST_AMT.Location = New System.Drawing.Point(315, 334)
        Me.TbxINTERST_AMT.Name = "TbxINTERST_AMT"
        Me.TbxINTERST_AMT.Properties.Mask.EditMask = "n"
        Me.TbxINTERST_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxINTERST_AMT.Size = New System.Drawing.Size(56, 20)
        Me.TbxINTERST_AMT.TabIndex = 20
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Appearance.Options.UseTextOptions = True
        Me.LabelControl22.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl22.Location = New System.Drawing.Point(377, 336)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(23, 16)
        Me.LabelControl22.TabIndex = 27
        Me.LabelControl22.Text = "บาท"
        '
        'TbxPREMIUM_AMT
        '
        Me.TbxPREMIUM_AMT.EnterMoveNextControl = True
        Me.TbxPREMIUM_AMT.Location = New System.Drawing.Point(315, 307)
        Me.TbxPREMIUM_AMT.Name = "TbxPREMIUM_AMT"
        Me.TbxPREMIUM_AMT.Properties.Mask.EditMask = "n"
        Me.TbxPREMIUM_AMT.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxPREMIUM_AMT.Size = New System.Drawing.Size(56, 20)
        Me.TbxPREMIUM_AMT.TabIndex = 18
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Appearance.Options.UseTextOptions = True
        Me.LabelControl21.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl21.Location = New System.Drawing.Point(256, 336)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(53, 16)
        Me.LabelControl21.TabIndex = 27
        Me.LabelControl21.Text = "จำนวนเงิน"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Appearance.Options.UseTextOptions = True
        Me.LabelControl20.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl20.Location = New System.Drawing.Point(377, 309)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(23, 16)
        Me.LabelControl20.TabIndex = 27
        Me.LabelControl20.Text = "บาท"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Appearance.Options.UseTextOptions = True
        Me.LabelControl19.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl19.Location = New System.Drawing.Point(256, 309)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(53, 16)
        Me.LabelControl19.TabIndex = 27
        Me.LabelControl19.Text = "จำนวนเงิน"
        '
        'TbxCHD_BIRTHDAY3
        '
        Me.TbxCHD_BIRTHDAY3.EnterMoveNextControl = True
        Me.TbxCHD_BIRTHDAY3.Location = New System.Drawing.Point(435, 201)
        Me.TbxCHD_BIRTHDAY3.Name = "TbxCHD_BIRTHDAY3"
        Me.TbxCHD_BIRTHDAY3.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxCHD_BIRTHDAY3.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxCHD_BIRTHDAY3.Properties.Mask.ShowPlaceHolders = False
        Me.TbxCHD_BIRTHDAY3.Size = New System.Drawing.Size(99, 20)
        Me.TbxCHD_BIRTHDAY3.TabIndex = 12
        '
        'TbxCHD_BIRTHDAY2
        '
        Me.TbxCHD_BIRTHDAY2.EnterMoveNextControl = True
        Me.TbxCHD_BIRTHDAY2.Location = New System.Drawing.Point(435, 149)
        Me.TbxCHD_BIRTHDAY2.Name = "TbxCHD_BIRTHDAY2"
        Me.TbxCHD_BIRTHDAY2.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxCHD_BIRTHDAY2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxCHD_BIRTHDAY2.Properties.Mask.ShowPlaceHolders = False
        Me.TbxCHD_BIRTHDAY2.Size = New System.Drawing.Size(99, 20)
        Me.TbxCHD_BIRTHDAY2.TabIndex = 9
        '
        'TbxCHD_BIRTHDAY1
        '
        Me.TbxCHD_BIRTHDAY1.EnterMoveNextControl = True
        Me.TbxCHD_BIRTHDAY1.Location = New System.Drawing.Point(435, 97)
        Me.TbxCHD_BIRTHDAY1.Name = "TbxCHD_BIRTHDAY1"
        Me.TbxCHD_BIRTHDAY1.Properties.Mask.EditMask = "([012][1-9]|[123]0|31)/(0[1-9]|1[012])/[0-9]{4}"
        Me.TbxCHD_BIRTHDAY1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxCHD_BIRTHDAY1.Properties.Mask.ShowPlaceHolders = False
        Me.TbxCHD_BIRTHDAY1.Size = New System.Drawing.Size(99, 20)
        Me.TbxCHD_BIRTHDAY1.TabIndex = 6
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Appearance.Options.UseTextOptions = True
        Me.LabelControl16.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl16.Location = New System.Drawing.Point(395, 203)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(34, 16)
        Me.LabelControl16.TabIndex = 25
        Me.LabelControl16.Text = "วันเกิด"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseTextOptions = True
        Me.LabelControl12.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl12.Location = New System.Drawing.Point(395, 151)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(34, 16)
        Me.LabelControl12.TabIndex = 25
        Me.LabelControl12.Text = "วันเกิด"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseTextOptions = True
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.LabelControl13.Location = New System.Drawing.Point(395, 99)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(34, 16)
        Me.LabelControl13.TabIndex = 25
        Me.LabelControl13.Text = "วันเกิด"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(240, 47)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(69, 16)
        Me.LabelControl4.TabIndex = 23
        Me.LabelControl4.Text = "บุตรไม่ศึกษา"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(222, 255)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(133, 16)
        Me.LabelControl18.TabIndex = 23
        Me.LabelControl18.Text = "(ว่าง คือ ไม่มีผู้ค้ำประกัน)"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(29, 255)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(125, 16)
        Me.LabelControl17.TabIndex = 23
        Me.LabelControl17.Text = "รหัสพนักงานผู้ค้ำประกัน"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(55, 47)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(54, 16)
        Me.LabelControl8.TabIndex = 23
        Me.LabelControl8.Text = "บุตรศึกษา"
        '
        'TbxCHD_ND
        '
        Me.TbxCHD_ND.EnterMoveNextControl = True
        Me.TbxCHD_ND.Location = New System.Drawing.Point(315, 45)
        Me.TbxCHD_ND.Name = "TbxCHD_ND"
        Me.TbxCHD_ND.Properties.Mask.EditMask = "d"
        Me.TbxCHD_ND.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxCHD_ND.Size = New System.Drawing.Size(56, 20)
        Me.TbxCHD_ND.TabIndex = 3
        '
        'TbxLOAN_PCODE
        '
        Me.TbxLOAN_PCODE.EnterMoveNextControl = True
        Me.TbxLOAN_PCODE.Location = New System.Drawing.Point(160, 253)
        Me.TbxLOAN_PCODE.Name = "TbxLOAN_PCODE"
        Me.TbxLOAN_PCODE.Size = New System.Drawing.Size(56, 20)
        Me.TbxLOAN_PCODE.TabIndex = 14
        '
        'TbxCHD_ED
        '
        Me.TbxCHD_ED.EnterMoveNextControl = True
        Me.TbxCHD_ED.Location = New System.Drawing.Point(115, 45)
        Me.TbxCHD_ED.Name = "TbxCHD_ED"
        Me.TbxCHD_ED.Properties.Mask.EditMask = "d"
        Me.TbxCHD_ED.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxCHD_ED.Size = New System.Drawing.Size(56, 20)
        Me.TbxCHD_ED.TabIndex = 2
        '
        'ChkMARRY_FLAG2
        '
        Me.ChkMARRY_FLAG2.Location = New System.Drawing.Point(313, 17)
        Me.ChkMARRY_FLAG2.Name = "ChkMARRY_FLAG2"
        Me.ChkMARRY_FLAG2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMARRY_FLAG2.Properties.Appearance.Options.UseFont = True
        Me.ChkMARRY_FLAG2.Properties.Caption = "มีรายได้"
        Me.ChkMARRY_FLAG2.Size = New System.Drawing.Size(103, 21)
        Me.ChkMARRY_FLAG2.TabIndex = 1
        '
        'ChkCOMR_LOAN_FLAG
        '
        Me.ChkCOMR_LOAN_FLAG.Location = New System.Drawing.Point(313, 279)
        Me.ChkCOMR_LOAN_FLAG.Name = "ChkCOMR_LOAN_FLAG"
        Me.ChkCOMR_LOAN_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCOMR_LOAN_FLAG.Properties.Appearance.Options.UseFont = True
        Me.ChkCOMR_LOAN_FLAG.Properties.Caption = "กู้เงินบริษัทฯ"
        Me.ChkCOMR_LOAN_FLAG.Size = New System.Drawing.Size(103, 21)
        Me.ChkCOMR_LOAN_FLAG.TabIndex = 16
        '
        'ChkINTEREST_FLAG
        '
        Me.ChkINTEREST_FLAG.Location = New System.Drawing.Point(113, 333)
        Me.ChkINTEREST_FLAG.Name = "ChkINTEREST_FLAG"
        Me.ChkINTEREST_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkINTEREST_FLAG.Properties.Appearance.Options.UseFont = True
        Me.ChkINTEREST_FLAG.Properties.Caption = "มีดอกเบี้ยผ่อนบ้าน"
        Me.ChkINTEREST_FLAG.Size = New System.Drawing.Size(126, 21)
        Me.ChkINTEREST_FLAG.TabIndex = 19
        '
        'ChkPREMIUM_FLAG
        '
        Me.ChkPREMIUM_FLAG.Location = New System.Drawing.Point(113, 306)
        Me.ChkPREMIUM_FLAG.Name = "ChkPREMIUM_FLAG"
        Me.ChkPREMIUM_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPREMIUM_FLAG.Properties.Appearance.Options.UseFont = True
        Me.ChkPREMIUM_FLAG.Properties.Caption = "มีเบี้ยประกันฯ"
        Me.ChkPREMIUM_FLAG.Size = New System.Drawing.Size(103, 21)
        Me.ChkPREMIUM_FLAG.TabIndex = 17
        '
        'ChkFINA_LOAN_FLAG
        '
        Me.ChkFINA_LOAN_FLAG.Location = New System.Drawing.Point(113, 279)
        Me.ChkFINA_LOAN_FLAG.Name = "ChkFINA_LOAN_FLAG"
        Me.ChkFINA_LOAN_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkFINA_LOAN_FLAG.Properties.Appearance.Options.UseFont = True
        Me.ChkFINA_LOAN_FLAG.Properties.Caption = "กู้เงินกองทุนฯ"
        Me.ChkFINA_LOAN_FLAG.Size = New System.Drawing.Size(103, 21)
        Me.ChkFINA_LOAN_FLAG.TabIndex = 15
        '
        'ChkMARRY_FLAG1
        '
        Me.ChkMARRY_FLAG1.Location = New System.Drawing.Point(113, 18)
        Me.ChkMARRY_FLAG1.Name = "ChkMARRY_FLAG1"
        Me.ChkMARRY_FLAG1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMARRY_FLAG1.Properties.Appearance.Options.UseFont = True
        Me.ChkMARRY_FLAG1.Properties.Caption = "แต่งงานแล้ว"
        Me.ChkMARRY_FLAG1.Size = New System.Drawing.Size(103, 21)
        Me.ChkMARRY_FLAG1.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(246, 20)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(61, 16)
        Me.LabelControl3.TabIndex = 20
        Me.LabelControl3.Text = "สามี/ภรรยา"
        '
        'TbxCHD_SCHOOL3
        '
        Me.TbxCHD_SCHOOL3.EnterMoveNextControl = True
        Me.TbxCHD_SCHOOL3.Location = New System.Drawing.Point(115, 227)
        Me.TbxCHD_SCHOOL3.Name = "TbxCHD_SCHOOL3"
        Me.TbxCHD_SCHOOL3.Size = New System.Drawing.Size(256, 20)
        Me.TbxCHD_SCHOOL3.TabIndex = 13
        '
        'TbxCHD_SCHOOL2
        '
        Me.TbxCHD_SCHOOL2.EnterMoveNextControl = True
        Me.TbxCHD_SCHOOL2.Location = New System.Drawing.Point(115, 175)
        Me.TbxCHD_SCHOOL2.Name = "TbxCHD_SCHOOL2"
        Me.TbxCHD_SCHOOL2.Size = New System.Drawing.Size(256, 20)
        Me.TbxCHD_SCHOOL2.TabIndex = 10
        '
        'TbxCHD_SCHOOL1
        '
        Me.TbxCHD_SCHOOL1.EnterMoveNextControl = True
        Me.TbxCHD_SCHOOL1.Location = New System.Drawing.Point(115, 123)
        Me.TbxCHD_SCHOOL1.Name = "TbxCHD_SCHOOL1"
        Me.TbxCHD_SCHOOL1.Size = New System.Drawing.Size(256, 20)
        Me.TbxCHD_SCHOOL1.TabIndex = 7
        '
        'TbxCHD_NAME3
        '
        Me.TbxCHD_NAME3.EnterMoveNextControl = True
        Me.TbxCHD_NAME3.Location = New System.Drawing.Point(115, 201)
        Me.TbxCHD_NAME3.Name = "TbxCHD_NAME3"
        Me.TbxCHD_NAME3.Size = New System.Drawing.Size(256, 20)
        Me.TbxCHD_NAME3.TabIndex = 11
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(69, 229)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(40, 16)
        Me.LabelControl15.TabIndex = 20
        Me.LabelControl15.Text = "ชื่อ ร.ร."
        '
        'TbxCHD_NAME2
        '
        Me.TbxCHD_NAME2.EnterMoveNextControl = True
        Me.TbxCHD_NAME2.Location = New System.Drawing.Point(115, 149)
        Me.TbxCHD_NAME2.Name = "TbxCHD_NAME2"
        Me.TbxCHD_NAME2.Size = New System.Drawing.Size(256, 20)
        Me.TbxCHD_NAME2.TabIndex = 8
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(69, 177)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(40, 16)
        Me.LabelControl11.TabIndex = 20
        Me.LabelControl11.Text = "ชื่อ ร.ร."
        '
        'TbxCHD_NAME1
        '
        Me.TbxCHD_NAME1.EnterMoveNextControl = True
        Me.TbxCHD_NAME1.Location = New System.Drawing.Point(115, 97)
        Me.TbxCHD_NAME1.Name = "TbxCHD_NAME1"
        Me.TbxCHD_NAME1.Size = New System.Drawing.Size(256, 20)
        Me.TbxCHD_NAME1.TabIndex = 5
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(60, 203)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(49, 16)
        Me.LabelControl14.TabIndex = 20
        Me.LabelControl14.Text = "ชื่อบุตร 3"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(69, 125)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(40, 16)
        Me.LabelControl9.TabIndex = 20
        Me.LabelControl9.Text = "ชื่อ ร.ร."
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(60, 151)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(49, 16)
        Me.LabelControl10.TabIndex = 20
        Me.LabelControl10.Text = "ชื่อบุตร 2"
        '
        'TbxMARRY_NAME
        '
        Me.TbxMARRY_NAME.EnterMoveNextControl = True
        Me.TbxMARRY_NAME.Location = New System.Drawing.Point(115, 71)
        Me.TbxMARRY_NAME.Name = "TbxMARRY_NAME"
        Me.TbxMARRY_NAME.Size = New System.Drawing.Size(256, 20)
        Me.TbxMARRY_NAME.TabIndex = 4
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(60, 99)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(49, 16)
        Me.LabelControl7.TabIndex = 20
        Me.LabelControl7.Text = "ชื่อบุตร 1"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(46, 20)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(59, 16)
        Me.LabelControl1.TabIndex = 20
        Me.LabelControl1.Text = "สถานะภาพ"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Location = New System.Drawing.Point(32, 73)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(77, 16)
        Me.LabelControl24.TabIndex = 20
        Me.LabelControl24.Text = "ชื่อสามี/ภรรยา"
        '
        'sqlconn
        '
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'PED21
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(714, 525)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "PED21"
        Me.Text = "PED21"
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
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.TbxINTERST_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPREMIUM_AMT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCHD_BIRTHDAY3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCHD_BIRTHDAY2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCHD_BIRTHDAY1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCHD_ND.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxLOAN_PCODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCHD_ED.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkMARRY_FLAG2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkCOMR_LOAN_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkINTEREST_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkPREMIUM_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkFINA_LOAN_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkMARRY_FLAG1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCHD_SCHOOL3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCHD_SCHOOL2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCHD_SCHOOL1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCHD_NAME3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCHD_NAME2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxCHD_NAME1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxMARRY_NAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents TbxPCODE As TextBoxSearchPFRF
    Friend WithEvents ChkMARRY_FLAG1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TbxMARRY_NAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkMARRY_FLAG2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxCHD_ND As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCHD_ED As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCHD_NAME1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxCHD_BIRTHDAY1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxCHD_SCHOOL1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxCHD_BIRTHDAY3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCHD_BIRTHDAY2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxLOAN_PCODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChkCOMR_LOAN_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkINTEREST_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkPREMIUM_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkFINA_LOAN_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TbxCHD_SCHOOL3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCHD_SCHOOL2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCHD_NAME3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxCHD_NAME2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxINTERST_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxPREMIUM_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
End Class
