Public Class PTD
    ' An RTF document, also written under Word's .doc extension: each line a paragraph, each page
    ' after the first on a new page.
    Protected Overrides Sub ConvertFile(ByVal pdf As String, ByVal format As String)
        Dim rtf As New System.Text.StringBuilder("{\rtf1\ansi\deff0{\fonttbl{\f0 Times New Roman;}}\f0\fs24" & vbCrLf)
        Dim pages = PageTexts(pdf)
        For i = 0 To pages.Count - 1
            If i > 0 Then rtf.Append("\page" & vbCrLf)
            For Each line In pages(i).Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
                For Each c In line
                    Select Case AscW(c)
                        Case AscW("\"), AscW("{"), AscW("}") : rtf.Append("\" & c)
                        Case Is > 32767 : rtf.Append("\u" & (AscW(c) - 65536) & "?")
                        Case Is > 127 : rtf.Append("\u" & AscW(c) & "?")
                        Case Else : rtf.Append(c)
                    End Select
                Next
                rtf.Append("\par" & vbCrLf)
            Next
        Next
        File.WriteAllText(Path.ChangeExtension(pdf, "." & format.ToLower), rtf.Append("}").ToString)
    End Sub
End Class
