<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PTJ
    Inherits Converter

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.cbFormat.Items.AddRange(New Object() {"JPG", "PNG", "BMP", "TIF", "GIF", "PCX", "TGA"})
        '
        'PTJ
        '
        Me.Name = "PTJ"
        Me.Text = "PDF to JPG"
        Me.ResumeLayout(False)

    End Sub
End Class
