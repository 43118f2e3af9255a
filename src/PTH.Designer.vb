<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PTH
    Inherits Converter

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'PTH
        '
        Me.Name = "PTH"
        Me.Text = "PDF to HTML"
        Me.ResumeLayout(False)

    End Sub
End Class
