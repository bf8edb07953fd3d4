<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TextBoxSearchPFRF
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.TbxKey = New System.Windows.Forms.TextBox
        Me.BtnSearch = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'TbxKey
        '
        Me.TbxKey.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TbxKey.Location = New System.Drawing.Point(0, 0)
        Me.TbxKey.Name = "TbxKey"
        Me.TbxKey.Size = New System.Drawing.Size(114, 20)
        Me.TbxKey.TabIndex = 0
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSearch.Location = New System.Drawing.Point(114, 0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(22, 22)
        Me.BtnSearch.TabIndex = 1
        Me.BtnSearch.TabStop = False
        Me.BtnSearch.Text = "..."
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'TextBoxSearchPFRF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TbxKey)
        Me.Controls.Add(Me.BtnSearch)
        Me.Name = "TextBoxSearchPFRF"
        Me.Size = New System.Drawing.Size(136, 22)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TbxKey As System.Windows.Forms.TextBox
    Friend WithEvents BtnSearch As System.Windows.Forms.Button

End Class
