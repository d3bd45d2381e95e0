' Answers the program's message boxes and file dialogs as a user would: a Forms timer finds the
' open modal dialog and clicks one of its buttons, or types a file name first.
Module Dialogs
    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private answered As Form
    Private WithEvents timer As New Timer With {.Interval = 50}

    ' The captions of the dialogs answered since the last Reset.
    Public ReadOnly Captions As New List(Of String)

    Sub Reset()
        answers.Clear()
        Captions.Clear()
        answered = Nothing
    End Sub

    ' Queues answers for the next dialogs, in the order they open.
    Sub Answer(ParamArray acts() As Action(Of Form))
        For Each act In acts
            answers.Enqueue(act)
        Next
        timer.Start()
    End Sub

    Function Press(text As String) As Action(Of Form)
        Return Sub(dialog) AllControls(dialog).OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Function

    ' Types a full path into a file dialog's name box and presses its Open or Save button.
    Function ChooseFile(path As String) As Action(Of Form)
        Return Sub(dialog)
                   AllControls(dialog).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   AllControls(dialog).OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub
    End Function

    Sub AssertAllAnswered()
        Assert.Empty(answers)
    End Sub

    Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso f IsNot answered)
        If dialog Is Nothing OrElse answers.Count = 0 Then Return
        answered = dialog
        Captions.Add(dialog.Text)
        answers.Dequeue()(dialog)
        If answers.Count = 0 Then timer.Stop()
    End Sub
End Module
