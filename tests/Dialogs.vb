' Answers the modal dialogs that the program opens, from the test's own thread, as a user would:
' picks the folder or types the file name it is given, reads the message, and presses a button.
Module Dialogs
    Private ReadOnly Steps As New Queue(Of String())
    Private WithEvents Ticker As New Timer With {.Interval = 50}

    ' The text of the last message box.
    Public Message As String

    Public Sub Answer(ByVal button As String, Optional ByVal choice As String = "")
        Steps.Enqueue({button, choice})
    End Sub

    ' Starts answering on this thread, with no steps left from another test. A dialog with no step
    ' is closed unanswered, so that a test fails rather than waits.
    Public Sub Start()
        Steps.Clear()
        Message = Nothing
        Ticker.Stop()
        Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.DialogResult = DialogResult.None)
        If dialog Is Nothing Then Return
        Dim [step] = If(Steps.Count > 0, Steps.Dequeue(), {"", ""})
        Message = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(dialog)
        For Each c As Control In dialog.Controls
            If [step](1) = "" Then Exit For
            If TypeOf c Is TreeView Then c.GetType().GetProperty("SelectedPath").SetValue(c, [step](1))
            If TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then c.Text = [step](1)
        Next
        Dim pressed = dialog.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = [step](0))
        ' The press comes from the dialog's own loop, where the ticker can answer what it opens.
        Ticker.Stop()
        dialog.BeginInvoke(New MethodInvoker(
            Sub()
                Ticker.Start()
                If pressed Is Nothing Then dialog.DialogResult = DialogResult.Abort Else pressed.PerformClick()
            End Sub))
    End Sub
End Module
