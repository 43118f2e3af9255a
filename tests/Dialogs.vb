' Answers the modal dialogs (MsgBox, InputBox) that a test's call opens, from a timer on the
' test's thread. Each step is "text|button" or "button": the text goes into the dialog's text box.
Friend Class Dialogs
    Public ReadOnly Shown As New List(Of String)
    Private ReadOnly steps As Queue(Of String)
    Private last As Form
    Private WithEvents timer As New Timer With {.Interval = 200, .Enabled = True}

    Public Sub New(ByVal ParamArray steps As String())
        Me.steps = New Queue(Of String)(steps)
    End Sub

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        Dim dialog = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f IsNot last)
        If dialog Is Nothing Then Return
        last = dialog
        ' Mono's MessageBox draws its text; an InputBox shows it in a label.
        Dim text = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(dialog)
        Dim controls = dialog.Controls.Cast(Of Control)()
        Shown.Add(If(text, controls.OfType(Of Label).First().Text))
        Dim answer = If(steps.Count > 0, steps.Dequeue(), "").Split("|"c)
        If answer.Length > 1 Then controls.OfType(Of TextBox).First().Text = answer(0)
        Dim button = controls.OfType(Of Button).FirstOrDefault(Function(b) b.Text = answer.Last)
        If button Is Nothing Then dialog.Close() Else button.PerformClick()
    End Sub

    Public Sub [Stop]()
        timer.Dispose()
    End Sub
End Class
