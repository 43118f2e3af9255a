' Main form whose buttons open child windows and whose two drop-down menus handle help and
' licensing. Each of four buttons shows, restores and places its matching child form 11 pixels
' right of that button and 30 pixels above the main form's top, and moving the main form
' repositions all four children. Most help items pass a web address to explorer through Shell. The
' version check is bracketed by WaitPrompt and AfterPrompt. License entry loops on input boxes
' until a key verifies and a name is confirmed, then saves both to My.Settings and refreshes the
' license display.
Partial Public Class Main
    Private Sub Buttons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bPTD.Click, bPTT.Click, bPTH.Click, bPTJ.Click
        ' Unless the start path ends in "Debug", where errors are raised, a failing statement is
        ' skipped and the next one runs. Every handler here follows the same rule.
        If Not Declarer.startPath Like "*Debug" Then : On Error Resume Next : End If
        ' Dispatches on the sender's Name, so a button renamed in the designer without changing
        ' these strings silently does nothing.
        Select Case DirectCast(sender, Control).Name
            Case "bPTJ"
                PTJ.Show()
                PTJ.WindowState = FormWindowState.Normal
                ' Example: form Left 100 and bPTJ at Left 20 with Width 80 put the child's left
                ' edge at 100+20+80+11 = 211.
                PTJ.Left = Me.Left + bPTJ.Left + bPTJ.Width + 11
                PTJ.Top = Me.Top - 30
                ' Activate comes after placement so an already open child is also brought to the
                ' front at its new position.
                PTJ.Activate()
            Case "bPTT"
                PTT.Show()
                PTT.WindowState = FormWindowState.Normal
                PTT.Left = Me.Left + bPTT.Left + bPTT.Width + 11
                PTT.Top = Me.Top - 30
                PTT.Activate()
            Case "bPTH"
                PTH.Show()
                PTH.WindowState = FormWindowState.Normal
                PTH.Left = Me.Left + bPTH.Left + bPTH.Width + 11
                PTH.Top = Me.Top - 30
                PTH.Activate()
            Case "bPTD"
                PTD.Show()
                PTD.WindowState = FormWindowState.Normal
                PTD.Left = Me.Left + bPTD.Left + bPTD.Width + 11
                PTD.Top = Me.Top - 30
                PTD.Activate()
        End Select
    End Sub

    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not Declarer.startPath Like "*Debug" Then : On Error Resume Next : End If

        ' The license-entry path calls DisplayLicense again after saving, so both routes show the
        ' current settings.
        SelfService.DisplayLicense(Me)
    End Sub
    Private Sub Main_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If Not Declarer.startPath Like "*Debug" Then : On Error Resume Next : End If

        ' All four children move, shown or not, and all take bPTD's offset, so a child opened from
        ' another button snaps to bPTD's column on the next move if the buttons' Left or Width
        ' differ.
        PTD.Left = Me.Left + bPTD.Left + bPTD.Width + 11
        PTD.Top = Me.Top - 30
        PTH.Left = PTD.Left
        PTH.Top = PTD.Top
        PTT.Left = PTD.Left
        PTT.Top = PTD.Top
        PTJ.Left = PTD.Left
        PTJ.Top = PTD.Top
    End Sub

    Private Sub Me_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        If Not Declarer.startPath Like "*Debug" Then : On Error Resume Next : End If
        Shell("explorer ""http://vendor.example/p/pdf-to-all/help.htm""", AppWinStyle.NormalFocus)
    End Sub

    Private Sub bLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bLicense.Click
        If Not Declarer.startPath Like "*Debug" Then : On Error Resume Next : End If

        ' Offsetting by the button's height drops the menu just below the button.
        cmsLicense.Show(bLicense, 0, bLicense.Height)
    End Sub

    Private Sub bHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bHelp.Click
        If Not Declarer.startPath Like "*Debug" Then : On Error Resume Next : End If
        cmsHelp.Show(bHelp, 0, bHelp.Height)
    End Sub

    Private Sub cmsHelp_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsHelp.ItemClicked
        If Not Declarer.startPath Like "*Debug" Then : On Error Resume Next : End If

        ' The menu is hidden first so it is not left showing over dialogs or the disabled form.
        cmsHelp.Visible = False
        Select Case e.ClickedItem.Name
            Case "tsmiHHelp"
                Shell("explorer ""http://vendor.example/p/pdf-to-all/help.htm""", AppWinStyle.NormalFocus)
            Case "tsmiHRecommend"
                Shell("explorer ""http://vendor.example/p/pdf-to-all/#recommend""", AppWinStyle.NormalFocus)
            Case "tsmiHSupport"
                Shell("explorer ""http://vendor.example/support.htm#email""", AppWinStyle.NormalFocus)
            Case "tsmiHHome"
                Shell("explorer ""http://vendor.example/p/pdf-to-all/""", AppWinStyle.NormalFocus)
            Case "tsmiHTSSI"
                Shell("explorer ""http://vendor.example/""", AppWinStyle.NormalFocus)
            Case "tsmiHLatest"
                ' WaitPrompt disables the form and AfterPrompt enables it again. Under
                ' resume-next, a failure in CheckLatestVer still reaches AfterPrompt, but with a
                ' Debug start path an exception skips it.
                WaitPrompt("Checking the latest version, please wait...")
                SelfService.CheckLatestVer(False)
                AfterPrompt()
            Case "tsmiHFB"
                Shell("explorer ""https://www.facebook.com/examplevendor""", AppWinStyle.NormalFocus)
            Case "tsmiHTwitter"
                Shell("explorer ""https://twitter.com/examplevendor""", AppWinStyle.NormalFocus)
            Case "tsmiHGP"
                Shell("explorer ""https://google.com/+examplevendor""", AppWinStyle.NormalFocus)
            Case "tsmiHAbout"
                About.ShowDialog()
        End Select
    End Sub

    Private Sub cmsLicense_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsLicense.ItemClicked
        If Not Declarer.startPath Like "*Debug" Then : On Error Resume Next : End If
        cmsLicense.Visible = False
        Select Case e.ClickedItem.Name
            Case "tsmiLBuy"
                SelfService.Purchase()
            Case "tsmiLInput"
                Dim key As String
                ' Repeats until a key verifies; an empty or all-space entry, including Cancel,
                ' which makes InputBox return an empty string, leaves the handler with nothing
                ' saved.
                Do
                    key = String.Empty
                    key = InputBox("If you have purchased a license, please input or paste the license key EXACTLY as shown in the license email.").Trim
                    If key.Length < 1 Then : Return : End If
                    ' Declarer.licenseType also decides below whether a personal or an
                    ' organization name is asked for.
                    If SelfService.VerifyKey(key, Declarer.licenseType) = False Then
                        MsgBox("Please input the correct license key.", MsgBoxStyle.Exclamation)
                        Continue Do
                    End If
                    Exit Do
                Loop
                ' This is held only in memory until My.Settings.Save runs after the name loop.
                My.Settings.key = key
                Do
                    ' Types SG, PS and HM ask for a person's name; any other type asks for an
                    ' organization or team name.
                    If TSSIFL.Utility.General.InStrings(Declarer.licenseType, New String() {"SG", "PS", "HM"}) Then
                        My.Settings.user = InputBox("Please input your name:").Trim
                    Else
                        My.Settings.user = InputBox("Please input your organization/team name:").Trim
                    End If
                    ' Unlike the key loop, an empty name never exits, so Cancel here asks again
                    ' instead of aborting.
                    If My.Settings.user.Length >= 1 Then
                        ' On a mismatch both name prompts repeat.
                        If My.Settings.user <> InputBox("Please input the name again (for confirmation):").Trim Then
                            MsgBox("Names do not match.", MsgBoxStyle.Information)
                            Continue Do
                        End If
                        Exit Do
                    End If
                Loop
                My.Settings.Save()
                SelfService.DisplayLicense(Me)
                MsgBox("Congratulation! Registered license successfully, thank you for your support!", MsgBoxStyle.Information)
            Case "tsmiLRetrieve"
                Shell("explorer ""http://vendor.example/support.htm#key""", AppWinStyle.NormalFocus)
        End Select
    End Sub

    Private Sub WaitPrompt(ByVal prompt As String)
        If Not Declarer.startPath Like "*Debug" Then : On Error Resume Next : End If
        With Me
            .Enabled = False
            .lProgress.Visible = True
            .lProgress.Text = prompt
            ' Centers the label in the client area: a 400x300 client and a 200x20 label give (100,
            ' 140). The Double from / is converted to Integer with round-half-to-even, so 101/2 =
            ' 50.5 becomes 50.
            .lProgress.Location = New Point((.ClientSize.Width - .lProgress.Width) / 2, (.ClientSize.Height - .lProgress.Height) / 2)
            .lProgress.BringToFront()
            ' The immediate repaint makes the label visible before the version check runs on the
            ' UI thread.
            .Refresh()
        End With
    End Sub

    Private Sub AfterPrompt()
        If Not Declarer.startPath Like "*Debug" Then : On Error Resume Next : End If
        With Me
            ' Only visibility and Enabled are restored; the label's text and position stay until
            ' the next WaitPrompt sets them.
            .lProgress.Visible = False
            .Enabled = True
        End With
    End Sub

End Class
