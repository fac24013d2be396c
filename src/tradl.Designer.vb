<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tradl
    Inherits dorneza.tracuu

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'tradl
        '
        Me.Name = "tradl"
        Me.Text = "Tra cứu điều luật"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
