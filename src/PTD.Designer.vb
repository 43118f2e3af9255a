<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PTD
    Inherits Converter

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.cbFormat.Items.AddRange(New Object() {"DOC", "RTF"})
        '
        'PTD
        '
        Me.Name = "PTD"
        Me.Text = "PDF to Word"
        Me.ResumeLayout(False)

    End Sub
End Class
