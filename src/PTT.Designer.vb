<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PTT
    Inherits Converter

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'PTT
        '
        Me.Name = "PTT"
        Me.Text = "PDF to Text"
        Me.ResumeLayout(False)

    End Sub
End Class
