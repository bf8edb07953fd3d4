<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PEP11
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
        Me.ChkMB_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.TbxGNAME = New DevExpress.XtraEditors.TextEdit
        Me.TbxPNAME = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.TbxPCODE = New BrimeLia.TextBoxSearchPFRF
        Me.TbxNUMBER = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.TbxGCODE = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.BtnSave = New DevExpress.XtraEditors.SimpleButton
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.ChkMB_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TbxGNAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxPNAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxNUMBER.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxGCODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GroupControl1.Size = New System.Drawing.Size(677, 265)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "[PEP11]  โปรแกรมกรอกแก้ไขเบี้ยขยัน"
        '
        'PanelControl4
        '
        Me.PanelControl4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PanelControl4.Controls.Add(Me.ChkMB_FLAG)
        Me.PanelControl4.Location = New System.Drawing.Point(6, 138)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(659, 75)
        Me.PanelControl4.TabIndex = 1
        Me.PanelControl4.Text = "PanelControl4"
        '
        'ChkMB_FLAG
        '
        Me.ChkMB_FLAG.Location = New System.Drawing.Point(274, 24)
        Me.ChkMB_FLAG.Name = "ChkMB_FLAG"
        Me.ChkMB_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkMB_FLAG.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.ChkMB_FLAG.Properties.Appearance.Options.UseFont = True
        Me.ChkMB_FLAG.Properties.Appearance.Options.UseForeColor = True
        Me.ChkMB_FLAG.Properties.Caption = "ได้เบี้ยขยัน"
        Me.ChkMB_FLAG.Size = New System.Drawing.Size(125, 21)
        Me.ChkMB_FLAG.TabIndex = 7
        '
        'PanelControl5
        '
        Me.PanelControl5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelControl5.Controls.Add(Me.LabelControl6)
        Me.PanelControl5.Controls.Add(Me.LabelControl5)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateTime)
        Me.PanelControl5.Controls.Add(Me.TbxUpdateUser)
        Me.PanelControl5.Location = New System.Drawing.Point(5, 219)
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
        Me.PanelControl1.Controls.Add(Me.TbxGNAME)
        Me.PanelControl1.Controls.Add(Me.TbxPNAME)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.TbxPCODE)
        Me.PanelControl1.Controls.Add(Me.TbxNUMBER)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Controls.Add(Me.TbxGCODE)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Location = New System.Drawing.Point(5, 43)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(660, 89)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'TbxGNAME
        '
        Me.TbxGNAME.EnterMoveNextControl = True
        Me.TbxGNAME.Location = New System.Drawing.Point(370, 46)
        Me.TbxGNAME.Name = "TbxGNAME"
        Me.TbxGNAME.Properties.ReadOnly = True
        Me.TbxGNAME.Size = New System.Drawing.Size(228, 20)
        Me.TbxGNAME.TabIndex = 32
        Me.TbxGNAME.TabStop = False
        '
        'TbxPNAME
        '
        Me.TbxPNAME.EnterMoveNextControl = True
        Me.TbxPNAME.Location = New System.Drawing.Point(303, 20)
        Me.TbxPNAME.Name = "TbxPNAME"
        Me.TbxPNAME.Properties.ReadOnly = True
        Me.TbxPNAME.Size = New System.Drawing.Size(295, 20)
        Me.TbxPNAME.TabIndex = 31
        Me.TbxPNAME.TabStop = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(80, 22)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(75, 16)
        Me.LabelControl2.TabIndex = 28
        Me.LabelControl2.Text = "รหัสพนักงาน"
        '
        'TbxPCODE
        '
        Me.TbxPCODE.Location = New System.Drawing.Point(161, 18)
        Me.TbxPCODE.Name = "TbxPCODE"
        Me.TbxPCODE.Size = New System.Drawing.Size(136, 22)
        Me.TbxPCODE.TabIndex = 27
        '
        'TbxNUMBER
        '
        Me.TbxNUMBER.EnterMoveNextControl = True
        Me.TbxNUMBER.Location = New System.Drawing.Point(161, 46)
        Me.TbxNUMBER.Name = "TbxNUMBER"
        Me.TbxNUMBER.Properties.ReadOnly = True
        Me.TbxNUMBER.Size = New System.Drawing.Size(61, 20)
        Me.TbxNUMBER.TabIndex = 25
        Me.TbxNUMBER.TabStop = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(104, 48)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(51, 16)
        Me.LabelControl1.TabIndex = 29
        Me.LabelControl1.Text = "เลขที่บัตร"
        '
        'TbxGCODE
        '
        Me.TbxGCODE.EnterMoveNextControl = True
        Me.TbxGCODE.Location = New System.Drawing.Point(303, 46)
        Me.TbxGCODE.Name = "TbxGCODE"
        Me.TbxGCODE.Properties.ReadOnly = True
        Me.TbxGCODE.Size = New System.Drawing.Size(61, 20)
        Me.TbxGCODE.TabIndex = 26
        Me.TbxGCODE.TabStop = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(245, 48)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(52, 16)
        Me.LabelControl3.TabIndex = 30
        Me.LabelControl3.Text = "รหัสหน่วย"
        '
        'BtnClear
        '
        Me.BtnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClear.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnClear.Appearance.Options.UseFont = True
        Me.BtnClear.Location = New System.Drawing.Point(465, 219)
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
        Me.BtnSave.Location = New System.Drawing.Point(557, 219)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(108, 41)
        Me.BtnSave.TabIndex = 2
        Me.BtnSave.Text = "SAVE"
        '
        'sqlconn
        '
        Me.sqlconn.FireInfoMessageEventOnUserErrors = False
        '
        'PEP11
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(677, 265)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "PEP11"
        Me.Text = "PEP11"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.ChkMB_FLAG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.TbxGNAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxPNAME.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxNUMBER.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbxGCODE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ChkMB_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxUpdateUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TbxGNAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxPNAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxPCODE As BrimeLia.TextBoxSearchPFRF
    Friend WithEvents TbxNUMBER As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TbxGCODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
End Class
