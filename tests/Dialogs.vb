''' <summary>
''' Answers the message boxes that the program raises while a test runs: the text of each is kept in
''' Messages, and it closes with Answer.
''' </summary>
Friend Module Dialogs
    Friend ReadOnly Messages As New List(Of String)
    Friend Answer As DialogResult
    Private WithEvents watcher As New Timer With {.Interval = 50, .Enabled = True}

    Private Sub watcher_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles watcher.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Mono's message box keeps its text in this field.
            Dim text = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If text IsNot Nothing AndAlso box.Visible Then
                Messages.Add(text.GetValue(box))
                box.DialogResult = Answer
            End If
        Next
    End Sub
End Module
