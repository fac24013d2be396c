<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class saoluu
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lten = New System.Windows.Forms.Label()
        Me.Bsaoluu = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "File sao lưu"
        '
        'Lten
        '
        Me.Lten.AutoSize = True
        Me.Lten.Location = New System.Drawing.Point(120, 30)
        Me.Lten.Name = "Lten"
        Me.Lten.Size = New System.Drawing.Size(60, 17)
        Me.Lten.TabIndex = 1
        Me.Lten.Text = "Lten"
        '
        'Bsaoluu
        '
        Me.Bsaoluu.Location = New System.Drawing.Point(170, 75)
        Me.Bsaoluu.Name = "Bsaoluu"
        Me.Bsaoluu.Size = New System.Drawing.Size(140, 30)
        Me.Bsaoluu.TabIndex = 2
        Me.Bsaoluu.Text = "Sao lưu"
        Me.Bsaoluu.UseVisualStyleBackColor = True
        '
        'saoluu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 130)
        Me.Controls.Add(Me.Bsaoluu)
        Me.Controls.Add(Me.Lten)
        Me.Controls.Add(Me.Label1)
        Me.Name = "saoluu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sao lưu dữ liệu"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lten As System.Windows.Forms.Label
    Friend WithEvents Bsaoluu As System.Windows.Forms.Button
End Class
