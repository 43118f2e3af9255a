' Stand-in for the maker's self-service library (licence, purchase and update check), which can't
' be had. VerifyKey stands in for the licence check and refuses every key; Purchase only opens the
' purchase page, and nothing is bought.
Public Class SelfService
    Public Shared Sub DisplayLicense(ByVal form As Form)
        If VerifyKey(My.Settings.key, Declarer.licenseType) Then form.Text = My.Application.Info.Title & " - Licensed to " & My.Settings.user
    End Sub

    Public Shared Function VerifyKey(ByVal key As String, ByVal licenseType As String) As Boolean
        Return False
    End Function

    Public Shared Sub Purchase()
        Shell("explorer ""http://vendor.example/p/pdf-to-all/buy.htm""", AppWinStyle.NormalFocus)
    End Sub

    Public Shared Sub CheckLatestVer(ByVal silent As Boolean)
        Dim latest As Version
        Try
            Using client As New System.Net.WebClient
                latest = New Version(client.DownloadString(My.Settings.latestVersionUrl).Trim)
            End Using
        Catch ex As Exception
            If Not silent Then MsgBox("Could not check the latest version: " & ex.Message, MsgBoxStyle.Exclamation)
            Return
        End Try
        If latest > My.Application.Info.Version Then
            If MsgBox("Version " & latest.ToString & " is available. Download it now?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Shell("explorer ""http://vendor.example/p/pdf-to-all/""", AppWinStyle.NormalFocus)
            End If
        ElseIf Not silent Then
            MsgBox("You are using the latest version.", MsgBoxStyle.Information)
        End If
    End Sub
End Class
