''' <summary>
''' Base form for the converter windows: listed PDF paths go one by one, with the format box's text,
''' to the overridable ConvertFile that each derived converter replaces, and a failure is reported
''' and counted without stopping the batch. PageTexts extracts page text for the text-based
''' converters.
''' </summary>
Public Class Converter
    ' Writes the files converted from one PDF beside it, in the chosen format; each converter has its own.
    Protected Overridable Sub ConvertFile(ByVal pdf As String, ByVal format As String)
    End Sub

    Private Sub Converter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The format picker appears only with more than one format, yet the first is still
        ' selected so its text reaches ConvertFile.
        lFormat.Visible = cbFormat.Items.Count > 1
        cbFormat.Visible = lFormat.Visible
        If cbFormat.Items.Count > 0 Then cbFormat.SelectedIndex = 0
    End Sub

    Private Sub bAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAdd.Click
        If ofd.ShowDialog(Me) = DialogResult.OK Then lbFiles.Items.AddRange(ofd.FileNames)
    End Sub

    Private Sub bConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bConvert.Click
        If lbFiles.Items.Count < 1 Then
            MsgBox("Please add PDF files first.", MsgBoxStyle.Exclamation)
            Return
        End If
        Dim converted As Integer = 0
        For Each pdf As String In lbFiles.Items
            Try
                ConvertFile(pdf, cbFormat.Text)
                converted += 1
            Catch ex As Exception
                MsgBox("Could not convert " & pdf & ": " & ex.Message, MsgBoxStyle.Exclamation)
            End Try
        Next
        MsgBox(converted & " of " & lbFiles.Items.Count & " file(s) converted.", MsgBoxStyle.Information)
    End Sub

    ' The text of every page, in page order.
    Protected Shared Function PageTexts(ByVal pdf As String) As List(Of String)
        Dim texts As New List(Of String)
        Using doc = DocLib.Instance.GetDocReader(pdf, New PageDimensions(1))
            ' Pages are read by zero-based index, each page reader disposed before the next opens.
            For i = 0 To doc.GetPageCount() - 1
                Using page = doc.GetPageReader(i)
                    texts.Add(page.GetText())
                End Using
            Next
        End Using
        Return texts
    End Function
End Class
