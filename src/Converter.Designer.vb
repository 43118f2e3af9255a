<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Converter
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbFiles = New System.Windows.Forms.ListBox
        Me.bAdd = New System.Windows.Forms.Button
        Me.lFormat = New System.Windows.Forms.Label
        Me.cbFormat = New System.Windows.Forms.ComboBox
        Me.bConvert = New System.Windows.Forms.Button
        Me.ofd = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'lbFiles
        '
        Me.lbFiles.HorizontalScrollbar = True
        Me.lbFiles.Location = New System.Drawing.Point(12, 12)
        Me.lbFiles.Name = "lbFiles"
        Me.lbFiles.Size = New System.Drawing.Size(376, 199)
        Me.lbFiles.TabIndex = 0
        '
        'bAdd
        '
        Me.bAdd.Location = New System.Drawing.Point(12, 222)
        Me.bAdd.Name = "bAdd"
        Me.bAdd.Size = New System.Drawing.Size(110, 28)
        Me.bAdd.TabIndex = 1
        Me.bAdd.Text = "Add Files..."
        '
        'lFormat
        '
        Me.lFormat.Location = New System.Drawing.Point(135, 228)
        Me.lFormat.Name = "lFormat"
        Me.lFormat.Size = New System.Drawing.Size(60, 20)
        Me.lFormat.Text = "Format:"
        '
        'cbFormat
        '
        Me.cbFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFormat.Location = New System.Drawing.Point(195, 225)
        Me.cbFormat.Name = "cbFormat"
        Me.cbFormat.Size = New System.Drawing.Size(80, 21)
        Me.cbFormat.TabIndex = 2
        '
        'bConvert
        '
        Me.bConvert.Location = New System.Drawing.Point(298, 222)
        Me.bConvert.Name = "bConvert"
        Me.bConvert.Size = New System.Drawing.Size(90, 28)
        Me.bConvert.TabIndex = 3
        Me.bConvert.Text = "Convert"
        '
        'ofd
        '
        Me.ofd.Filter = "PDF files (*.pdf)|*.pdf"
        Me.ofd.Multiselect = True
        '
        'Converter
        '
        Me.ClientSize = New System.Drawing.Size(400, 262)
        Me.Controls.Add(Me.lbFiles)
        Me.Controls.Add(Me.bAdd)
        Me.Controls.Add(Me.lFormat)
        Me.Controls.Add(Me.cbFormat)
        Me.Controls.Add(Me.bConvert)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Converter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbFiles As System.Windows.Forms.ListBox
    Friend WithEvents bAdd As System.Windows.Forms.Button
    Friend WithEvents lFormat As System.Windows.Forms.Label
    Friend WithEvents cbFormat As System.Windows.Forms.ComboBox
    Friend WithEvents bConvert As System.Windows.Forms.Button
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
End Class
