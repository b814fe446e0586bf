<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class config
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.setOK = New System.Windows.Forms.Button()
        Me.setCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(12, 12)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(77, 17)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Exibir Data"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'setOK
        '
        Me.setOK.Location = New System.Drawing.Point(12, 35)
        Me.setOK.Name = "setOK"
        Me.setOK.Size = New System.Drawing.Size(58, 24)
        Me.setOK.TabIndex = 1
        Me.setOK.Text = "OK"
        Me.setOK.UseVisualStyleBackColor = True
        '
        'setCancel
        '
        Me.setCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.setCancel.Location = New System.Drawing.Point(76, 35)
        Me.setCancel.Name = "setCancel"
        Me.setCancel.Size = New System.Drawing.Size(58, 24)
        Me.setCancel.TabIndex = 2
        Me.setCancel.Text = "Cancela"
        Me.setCancel.UseVisualStyleBackColor = True
        '
        'incluirData
        '
        Me.AcceptButton = Me.setOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.setCancel
        Me.ClientSize = New System.Drawing.Size(186, 65)
        Me.ControlBox = False
        Me.Controls.Add(Me.setCancel)
        Me.Controls.Add(Me.setOK)
        Me.Controls.Add(Me.CheckBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "incluirData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configurar Proteção de Tela"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox

    Friend WithEvents setOK As System.Windows.Forms.Button
    Friend WithEvents setCancel As System.Windows.Forms.Button
End Class
