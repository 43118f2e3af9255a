''' <summary>
''' Writes one HTML file beside the PDF, each page's text HTML-encoded in a whitespace-preserving
''' div followed by a rule; the format argument is not used, and the extension is always .html.
''' </summary>
Public Class PTH
    Protected Overrides Sub ConvertFile(ByVal pdf As String, ByVal format As String)
        Dim html As New System.Text.StringBuilder("<!DOCTYPE html>" & vbCrLf & "<html><head><meta charset=""utf-8""><title>" & Net.WebUtility.HtmlEncode(Path.GetFileName(pdf)) & "</title></head><body>" & vbCrLf)
        For Each page In PageTexts(pdf)
            html.Append("<div style=""white-space: pre-wrap"">" & Net.WebUtility.HtmlEncode(page) & "</div><hr>" & vbCrLf)
        Next
        File.WriteAllText(Path.ChangeExtension(pdf, ".html"), html.Append("</body></html>").ToString)
    End Sub
End Class
