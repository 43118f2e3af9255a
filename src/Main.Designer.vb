<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.cmsLicense = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiLBuy = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLInput = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLRetrieve = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsHelp = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiHHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiHSupport = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiHHome = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiHTSSI = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiHLatest = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiHRecommend = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiHFB = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiHTwitter = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiHGP = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiHAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.lProgress = New System.Windows.Forms.Label
        Me.bHelp = New System.Windows.Forms.Button
        Me.bLicense = New System.Windows.Forms.Button
        Me.bPTJ = New System.Windows.Forms.Button
        Me.bPTH = New System.Windows.Forms.Button
        Me.bPTT = New System.Windows.Forms.Button
        Me.bPTD = New System.Windows.Forms.Button
        Me.cmsLicense.SuspendLayout()
        Me.cmsHelp.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(244, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(390, 38)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Converts PDF files to Word (.doc) or WordPad (.rtf) documents in batch mode."
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(244, 122)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(390, 38)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Easy to convert PDF files to HTML web pages in batch mode quickly."
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(244, 213)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(390, 38)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Converts PDF files to JPG, PNG, BMP, TIF, GIF, PCX and TGA images in batch mode."
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(244, 304)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(390, 38)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Easy to convert PDF documents to plain text files in batch mode quickly."
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(33, 497)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 33)
        Me.TextBox1.TabIndex = 0
        '
        'cmsLicense
        '
        Me.cmsLicense.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiLBuy, Me.tsmiLInput, Me.tsmiLRetrieve})
        Me.cmsLicense.Name = "cms"
        Me.cmsLicense.Size = New System.Drawing.Size(181, 70)
        '
        'tsmiLBuy
        '
        Me.tsmiLBuy.Name = "tsmiLBuy"
        Me.tsmiLBuy.Size = New System.Drawing.Size(180, 22)
        Me.tsmiLBuy.Text = "Purchase License"
        '
        'tsmiLInput
        '
        Me.tsmiLInput.Name = "tsmiLInput"
        Me.tsmiLInput.Size = New System.Drawing.Size(180, 22)
        Me.tsmiLInput.Text = "Input License Key"
        '
        'tsmiLRetrieve
        '
        Me.tsmiLRetrieve.Name = "tsmiLRetrieve"
        Me.tsmiLRetrieve.Size = New System.Drawing.Size(180, 22)
        Me.tsmiLRetrieve.Text = "Retrieve License Key"
        '
        'cmsHelp
        '
        Me.cmsHelp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiHHelp, Me.tsmiHSupport, Me.ToolStripSeparator1, Me.tsmiHHome, Me.tsmiHTSSI, Me.ToolStripSeparator3, Me.tsmiHLatest, Me.tsmiHRecommend, Me.ToolStripSeparator2, Me.tsmiHFB, Me.tsmiHTwitter, Me.tsmiHGP, Me.ToolStripSeparator4, Me.tsmiHAbout})
        Me.cmsHelp.Name = "cms"
        Me.cmsHelp.Size = New System.Drawing.Size(198, 248)
        '
        'tsmiHHelp
        '
        Me.tsmiHHelp.Name = "tsmiHHelp"
        Me.tsmiHHelp.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.tsmiHHelp.Size = New System.Drawing.Size(197, 22)
        Me.tsmiHHelp.Text = "Online Help"
        '
        'tsmiHSupport
        '
        Me.tsmiHSupport.Name = "tsmiHSupport"
        Me.tsmiHSupport.Size = New System.Drawing.Size(197, 22)
        Me.tsmiHSupport.Text = "Request Support"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(194, 6)
        '
        'tsmiHHome
        '
        Me.tsmiHHome.Name = "tsmiHHome"
        Me.tsmiHHome.Size = New System.Drawing.Size(197, 22)
        Me.tsmiHHome.Text = "Product Homepage"
        '
        'tsmiHTSSI
        '
        Me.tsmiHTSSI.Name = "tsmiHTSSI"
        Me.tsmiHTSSI.Size = New System.Drawing.Size(197, 22)
        Me.tsmiHTSSI.Text = "Company Homepage"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(194, 6)
        '
        'tsmiHLatest
        '
        Me.tsmiHLatest.Name = "tsmiHLatest"
        Me.tsmiHLatest.Size = New System.Drawing.Size(197, 22)
        Me.tsmiHLatest.Text = "Check Latest Version"
        '
        'tsmiHRecommend
        '
        Me.tsmiHRecommend.Name = "tsmiHRecommend"
        Me.tsmiHRecommend.Size = New System.Drawing.Size(197, 22)
        Me.tsmiHRecommend.Text = "Recommend to Friends"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(194, 6)
        '
        'tsmiHFB
        '
        Me.tsmiHFB.Name = "tsmiHFB"
        Me.tsmiHFB.Size = New System.Drawing.Size(197, 22)
        Me.tsmiHFB.Text = "Find Us on facebook"
        '
        'tsmiHTwitter
        '
        Me.tsmiHTwitter.Name = "tsmiHTwitter"
        Me.tsmiHTwitter.Size = New System.Drawing.Size(197, 22)
        Me.tsmiHTwitter.Text = "Find Us on Twitter"
        '
        'tsmiHGP
        '
        Me.tsmiHGP.Name = "tsmiHGP"
        Me.tsmiHGP.Size = New System.Drawing.Size(197, 22)
        Me.tsmiHGP.Text = "Find Us on Google+"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(194, 6)
        '
        'tsmiHAbout
        '
        Me.tsmiHAbout.Name = "tsmiHAbout"
        Me.tsmiHAbout.Size = New System.Drawing.Size(197, 22)
        Me.tsmiHAbout.Text = "About SytaVex PDF to All"
        '
        'lProgress
        '
        Me.lProgress.AutoSize = True
        Me.lProgress.BackColor = System.Drawing.Color.Maroon
        Me.lProgress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lProgress.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lProgress.ForeColor = System.Drawing.Color.Lime
        Me.lProgress.Location = New System.Drawing.Point(530, 386)
        Me.lProgress.Name = "lProgress"
        Me.lProgress.Size = New System.Drawing.Size(311, 35)
        Me.lProgress.TabIndex = 135
        Me.lProgress.Text = "Testing, please wait..."
        Me.lProgress.Visible = False
        '
        'bHelp
        '
        Me.bHelp.FlatAppearance.BorderSize = 0
        Me.bHelp.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bHelp.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bHelp.Image = Global.My.Resources.Resources.help24
        Me.bHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bHelp.Location = New System.Drawing.Point(563, 0)
        Me.bHelp.Name = "bHelp"
        Me.bHelp.Size = New System.Drawing.Size(82, 30)
        Me.bHelp.TabIndex = 15
        Me.bHelp.Text = "Help"
        Me.bHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bHelp.UseVisualStyleBackColor = True
        '
        'bLicense
        '
        Me.bLicense.FlatAppearance.BorderSize = 0
        Me.bLicense.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bLicense.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bLicense.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bLicense.Image = Global.My.Resources.Resources.license24
        Me.bLicense.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bLicense.Location = New System.Drawing.Point(456, 0)
        Me.bLicense.Name = "bLicense"
        Me.bLicense.Size = New System.Drawing.Size(107, 30)
        Me.bLicense.TabIndex = 14
        Me.bLicense.Text = "Register"
        Me.bLicense.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bLicense.UseVisualStyleBackColor = True
        '
        'bPTJ
        '
        Me.bPTJ.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bPTJ.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bPTJ.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bPTJ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bPTJ.Image = Global.My.Resources.Resources.ptj72
        Me.bPTJ.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bPTJ.Location = New System.Drawing.Point(9, 191)
        Me.bPTJ.Margin = New System.Windows.Forms.Padding(6)
        Me.bPTJ.Name = "bPTJ"
        Me.bPTJ.Size = New System.Drawing.Size(226, 82)
        Me.bPTJ.TabIndex = 3
        Me.bPTJ.Text = "PDF to JPG"
        Me.bPTJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bPTJ.UseVisualStyleBackColor = True
        '
        'bPTH
        '
        Me.bPTH.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bPTH.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bPTH.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bPTH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bPTH.Image = Global.My.Resources.Resources.pth72
        Me.bPTH.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bPTH.Location = New System.Drawing.Point(9, 100)
        Me.bPTH.Margin = New System.Windows.Forms.Padding(6)
        Me.bPTH.Name = "bPTH"
        Me.bPTH.Size = New System.Drawing.Size(226, 82)
        Me.bPTH.TabIndex = 2
        Me.bPTH.Text = "PDF to HTML"
        Me.bPTH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bPTH.UseVisualStyleBackColor = True
        '
        'bPTT
        '
        Me.bPTT.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bPTT.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bPTT.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bPTT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bPTT.Image = Global.My.Resources.Resources.ptt72
        Me.bPTT.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bPTT.Location = New System.Drawing.Point(9, 282)
        Me.bPTT.Margin = New System.Windows.Forms.Padding(6)
        Me.bPTT.Name = "bPTT"
        Me.bPTT.Size = New System.Drawing.Size(226, 82)
        Me.bPTT.TabIndex = 4
        Me.bPTT.Text = "PDF to Text"
        Me.bPTT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bPTT.UseVisualStyleBackColor = True
        '
        'bPTD
        '
        Me.bPTD.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bPTD.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bPTD.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bPTD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bPTD.Image = Global.My.Resources.Resources.ptd72
        Me.bPTD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bPTD.Location = New System.Drawing.Point(9, 9)
        Me.bPTD.Margin = New System.Windows.Forms.Padding(6)
        Me.bPTD.Name = "bPTD"
        Me.bPTD.Size = New System.Drawing.Size(226, 82)
        Me.bPTD.TabIndex = 1
        Me.bPTD.Text = "PDF to Word"
        Me.bPTD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bPTD.UseVisualStyleBackColor = True
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(645, 372)
        Me.Controls.Add(Me.lProgress)
        Me.Controls.Add(Me.bHelp)
        Me.Controls.Add(Me.bLicense)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.bPTJ)
        Me.Controls.Add(Me.bPTH)
        Me.Controls.Add(Me.bPTT)
        Me.Controls.Add(Me.bPTD)
        Me.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SytaVex PDF to All - 30 Days Trial Version"
        Me.cmsLicense.ResumeLayout(False)
        Me.cmsHelp.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bPTD As System.Windows.Forms.Button
    Friend WithEvents bPTT As System.Windows.Forms.Button
    Friend WithEvents bPTH As System.Windows.Forms.Button
    Friend WithEvents bPTJ As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents bHelp As System.Windows.Forms.Button
    Friend WithEvents bLicense As System.Windows.Forms.Button
    Friend WithEvents cmsLicense As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiLBuy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLInput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLRetrieve As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsHelp As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiHHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHSupport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiHHome As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiHLatest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHRecommend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiHAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lProgress As System.Windows.Forms.Label
    Friend WithEvents tsmiHFB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHTwitter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHGP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiHTSSI As System.Windows.Forms.ToolStripMenuItem

End Class
