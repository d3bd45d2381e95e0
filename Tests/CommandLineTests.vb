''' <summary>
''' Runs this test assembly a second time under mono with a project path as its one argument, which
''' makes Runner call Child instead of the tests. Child answers one message with OK, shows the main
''' form, then prints each answered caption and each tab with the text of its first control. Start
''' gathers those printed lines, reading UTF-8 as Child writes it, so the Cyrillic caption arrives
''' intact.
''' </summary>
Public Class CommandLineTests
    Inherits ProgramTest

    ' The child process: the main window opened with a project on the command line, as
    ' "program project.gcp" opens it. It answers a message box with OK and prints what it shows.
    Public Shared Function Child() As Integer
        Console.OutputEncoding = New Text.UTF8Encoding(False)
        Dialogs.Answer(Dialogs.Press("OK"))
        Dim form = Global.GadgetCreator.My.MyProject.Forms.GeneralForm
        form.Show()
        For Each caption In Dialogs.Captions
            Console.WriteLine("message: " & caption)
        Next
        For Each page As TabPage In form.tabcontrol.TabPages
            Console.WriteLine("tab: " & page.Name & If(page.Controls.Count > 0, " " & page.Controls(0).Text, ""))
        Next
        Return 0
    End Function

    Private Shared Function Start(argument As String) As String()
        Dim info As New ProcessStartInfo("mono", """" & GetType(Runner).Assembly.Location & """ """ & argument & """")
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        info.StandardOutputEncoding = Text.Encoding.UTF8
        Using child = Process.Start(info)
            Dim output = child.StandardOutput.ReadToEnd()
            child.WaitForExit()
            Return output.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

    <Fact>
    Public Sub ProjectOnTheCommandLineOpensAndAnotherExtensionIsRefused()
        Dim gcp = GeneralFormTests.Project(Path.Combine(Documents, "my project.gcp"), "gadget.xml", "<gadget/>", "gadget.html", "<p>cmd</p>")
        Assert.Equal({"tab: general", "tab: gadget.html <p>cmd</p>"}, Start(gcp))
        ' The same archive under a .txt name is refused: a message is printed first, and only the
        ' start page remains.
        Assert.Equal({"message: Открытие файла...", "tab: general"}, Start(Path.ChangeExtension(gcp, ".txt")))
    End Sub
End Class
