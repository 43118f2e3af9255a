''' <summary>
''' Writes the pages' text, joined by CRLF, to a .txt beside the PDF.
''' </summary>
Public Class PTT
    Protected Overrides Sub ConvertFile(ByVal pdf As String, ByVal format As String)
        File.WriteAllText(Path.ChangeExtension(pdf, ".txt"), String.Join(vbCrLf, PageTexts(pdf)))
    End Sub
End Class
