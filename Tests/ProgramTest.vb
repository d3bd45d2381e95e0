' Each test starts from an empty Documents\Gadget Creator folder and the default settings, and
' closes every form it leaves open.
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected Shared ReadOnly Documents As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
    Protected Shared ReadOnly Tmp As String = Path.Combine(Documents, "Gadget Creator", "tmp")

    Protected Sub New()
        Dim folder = Path.GetDirectoryName(Tmp)
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        ' Default settings, as on a new machine: Mono keeps user.config under this folder.
        Dim config = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "GadgetCreator.Tests")
        If Directory.Exists(config) Then Directory.Delete(config, True)
        Global.GadgetCreator.My.Settings.Reload()
        Dialogs.Reset()
    End Sub

    ' The main window as the program creates it: the default instance of My.Forms, shown.
    Protected Function MainForm() As Global.GadgetCreator.GeneralForm
        Dim form = Global.GadgetCreator.My.MyProject.Forms.GeneralForm
        form.Show()
        Return form
    End Function

    Protected Shared Function Editor(page As TabPage) As FastColoredTextBoxNS.FastColoredTextBox
        Return DirectCast(page.Controls(0), FastColoredTextBoxNS.FastColoredTextBox)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form In Application.OpenForms.Cast(Of Form)().ToArray()
            form.Dispose()
        Next
        Dialogs.AssertAllAnswered()
    End Sub
End Class
