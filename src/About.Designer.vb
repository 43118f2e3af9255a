<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lTitle = New System.Windows.Forms.Label
        Me.lVersion = New System.Windows.Forms.Label
        Me.lCopyright = New System.Windows.Forms.Label
        Me.bOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lTitle
        '
        Me.lTitle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lTitle.Location = New System.Drawing.Point(12, 12)
        Me.lTitle.Name = "lTitle"
        Me.lTitle.Size = New System.Drawing.Size(300, 24)
        '
        'lVersion
        '
        Me.lVersion.Location = New System.Drawing.Point(12, 44)
        Me.lVersion.Name = "lVersion"
        Me.lVersion.Size = New System.Drawing.Size(300, 20)
        '
        'lCopyright
        '
        Me.lCopyright.Location = New System.Drawing.Point(12, 68)
        Me.lCopyright.Name = "lCopyright"
        Me.lCopyright.Size = New System.Drawing.Size(300, 20)
        '
        'bOK
        '
        Me.bOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bOK.Location = New System.Drawing.Point(237, 100)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(75, 26)
        Me.bOK.Text = "OK"
        '
        'About
        '
        Me.AcceptButton = Me.bOK
        Me.CancelButton = Me.bOK
        Me.ClientSize = New System.Drawing.Size(324, 138)
        Me.Controls.Add(Me.lTitle)
        Me.Controls.Add(Me.lVersion)
        Me.Controls.Add(Me.lCopyright)
        Me.Controls.Add(Me.bOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lTitle As System.Windows.Forms.Label
    Friend WithEvents lVersion As System.Windows.Forms.Label
    Friend WithEvents lCopyright As System.Windows.Forms.Label
    Friend WithEvents bOK As System.Windows.Forms.Button
End Class
