' Stand-in for the FastColoredTextBox editor control (namespace FastColoredTextBoxNS), which NuGet
' does not serve. A plain multi-line text box with its own undo and redo history; it does no
' syntax colouring. Only the members that the program calls are here.

Namespace FastColoredTextBoxNS

    Public Enum Language
        Custom
        HTML
        JS
    End Enum

    Public Class FastColoredTextBox
        Inherits TextBox

        Private ReadOnly undoStack As New Stack(Of String)
        Private ReadOnly redoStack As New Stack(Of String)
        Private lastText As String = ""
        Private restoring As Boolean

        Public Sub New()
            Multiline = True
            AcceptsTab = True
            AcceptsReturn = True
            WordWrap = False
            ScrollBars = ScrollBars.Both
            Font = New Font(FontFamily.GenericMonospace, 10)
        End Sub

        ''' <summary>
        ''' Language and ShowLineNumbers are only stored in this stub; the real control colours text
        ''' by Language and draws a line-number margin when ShowLineNumbers is true.
        ''' </summary>
        Public Property Language As Language
        Public Property ShowLineNumbers As Boolean = True
        Public Property AutoScrollMinSize As Size
        Public Property BackBrush As Brush
        Public Property CommentPrefix As String
        Public Property DisabledColor As Color
        Public Property IsReplaceMode As Boolean
        Public Property LeftBracket As Char
        Public Property LeftBracket2 As Char
        Public Property RightBracket As Char
        Public Property RightBracket2 As Char
        Public Property Paddings As Padding
        Public Property SelectionColor As Color

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If Not restoring AndAlso Text <> lastText Then
                undoStack.Push(lastText)
                redoStack.Clear()
            End If
            lastText = Text
            MyBase.OnTextChanged(e)
        End Sub

        Public Shadows Sub Undo()
            If undoStack.Count > 0 Then
                redoStack.Push(Text)
                Restore(undoStack.Pop())
            End If
        End Sub

        Public Sub Redo()
            If redoStack.Count > 0 Then
                undoStack.Push(Text)
                Restore(redoStack.Pop())
            End If
        End Sub

        Private Sub Restore(value As String)
            restoring = True
            Text = value
            restoring = False
            SelectionStart = Text.Length
        End Sub
    End Class

End Namespace
