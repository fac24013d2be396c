<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class kiemtra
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
        Me.dluoi = New System.Windows.Forms.DataGridView()
        Me.Lsoloi = New System.Windows.Forms.Label()
        CType(Me.dluoi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dluoi
        '
        Me.dluoi.AllowUserToAddRows = False
        Me.dluoi.AllowUserToDeleteRows = False
        Me.dluoi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dluoi.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dluoi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dluoi.Location = New System.Drawing.Point(12, 12)
        Me.dluoi.Name = "dluoi"
        Me.dluoi.ReadOnly = True
        Me.dluoi.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dluoi.Size = New System.Drawing.Size(760, 400)
        Me.dluoi.TabIndex = 0
        '
        'Lsoloi
        '
        Me.Lsoloi.AutoSize = True
        Me.Lsoloi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lsoloi.Location = New System.Drawing.Point(12, 425)
        Me.Lsoloi.Name = "Lsoloi"
        Me.Lsoloi.Size = New System.Drawing.Size(60, 17)
        Me.Lsoloi.TabIndex = 1
        Me.Lsoloi.Text = "Lsoloi"
        '
        'kiemtra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 452)
        Me.Controls.Add(Me.Lsoloi)
        Me.Controls.Add(Me.dluoi)
        Me.Name = "kiemtra"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Kiểm tra dữ liệu"
        CType(Me.dluoi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dluoi As System.Windows.Forms.DataGridView
    Friend WithEvents Lsoloi As System.Windows.Forms.Label
End Class
