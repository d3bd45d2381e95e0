' Stand-in for wyDay's SplitButton control (namespace wyDay.Controls), which NuGet does not serve.
' A button that shows its SplitMenuStrip under itself when it is clicked.
Namespace wyDay.Controls

    Public Class SplitButton
        Inherits Button

        Public Property SplitMenuStrip As ContextMenuStrip

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If SplitMenuStrip IsNot Nothing Then SplitMenuStrip.Show(Me, New Point(0, Height))
        End Sub
    End Class

End Namespace
