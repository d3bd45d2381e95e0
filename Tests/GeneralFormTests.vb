Imports Ionic.Zip

Public Class GeneralFormTests
    Inherits ProgramTest

    ' A .gcp holding the given files, made as the program's Save makes one.
    Friend Shared Function Project(file As String, ParamArray entries() As String) As String
        ' Entries come in name and content pairs, each text written in code page 1251; an odd
        ' count runs past the array's end.
        Using zip As New ZipFile
            For i = 0 To entries.Length - 1 Step 2
                zip.AddEntry(entries(i), entries(i + 1), Text.Encoding.GetEncoding(1251))
            Next
            zip.Save(file)
        End Using
        Return file
    End Function

    <Fact>
    Public Sub MainWindowOpensWithItsMenusAndWorkingFolders()
        Dim form = MainForm()
        Assert.Equal({"Файл", "Правка", "Гаджет"}, form.MenuStrip1.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
        Assert.Equal("Главная страница", form.tabcontrol.SelectedTab.Text)
        ' Showing the main window is enough to create the Tmp folder that the ProgramTest
        ' constructor deleted.
        Assert.True(Directory.Exists(Tmp))
    End Sub

    <Fact>
    Public Sub NewProjectAsksFirst()
        Dim form = MainForm()
        ' Answering No keeps the current tabs; Yes replaces them with the two pages of a new
        ' project, the template in the selected one.
        Dialogs.Answer(Dialogs.Press("No"))
        form.NewToolStripMenuItem.PerformClick()
        Assert.Equal({"general"}, form.tabcontrol.TabPages.Cast(Of TabPage)().Select(Function(p) p.Name))
        Dialogs.Answer(Dialogs.Press("Yes"))
        form.NewToolStripButton.PerformClick()
        Assert.Equal({"gadget.html", "settings.html"}, form.tabcontrol.TabPages.Cast(Of TabPage)().Select(Function(p) p.Name))
        Assert.Equal(Global.GadgetCreator.My.Settings.htmlsyntax, Editor(form.tabcontrol.SelectedTab).Text)
    End Sub

    <Fact>
    Public Sub OpenShowsGadgetHtmlAndRefusesAProjectWithoutGadgetXml()
        Dim form = MainForm()
        Dialogs.Answer(Dialogs.Press("Yes"))
        form.NewToolStripMenuItem.PerformClick()
        Dim good = Project(Path.Combine(Documents, "good.gcp"), "gadget.xml", "<gadget/>", "gadget.html", "<p>Привет</p>")
        ' Opening a project shows only gadget.html, filled from the archive, and drops the tabs of
        ' the new project.
        Dialogs.Answer(Dialogs.ChooseFile(good))
        form.OpenToolStripButton.PerformClick()
        Assert.Equal({"gadget.html"}, form.tabcontrol.TabPages.Cast(Of TabPage)().Select(Function(p) p.Name))
        Assert.Equal("<p>Привет</p>", Editor(form.tabcontrol.TabPages("gadget.html")).Text)

        ' A project without gadget.html, opened twice: the page made from the template is read back.
        File.Delete(Path.Combine(Tmp, "gadget.html"))
        ' A distinct template text makes the page built from it recognisable.
        Global.GadgetCreator.My.Settings.htmlsyntax = "<p>Шаблон</p>"
        Dim bare = Project(Path.Combine(Documents, "bare.gcp"), "gadget.xml", "<gadget/>")
        For i = 1 To 2
            Dialogs.Answer(Dialogs.ChooseFile(bare))
            form.OpenToolStripMenuItem.PerformClick()
        Next
        ' One tab after two opens, holding the template text.
        Assert.Equal({"gadget.html"}, form.tabcontrol.TabPages.Cast(Of TabPage)().Select(Function(p) p.Name))
        Assert.Equal("<p>Шаблон</p>", Editor(form.tabcontrol.TabPages("gadget.html")).Text)

        form.tabcontrol.TabPages.RemoveByKey("gadget.html")
        ' gadget.xml is removed from Tmp as well, so no copy left from the earlier opens can let
        ' the broken project through.
        File.Delete(Path.Combine(Tmp, "gadget.xml"))
        Dim broken = Project(Path.Combine(Documents, "broken.gcp"), "gadget.html", "<p/>")
        ' The file dialog and then the error message are answered in that order; the refused
        ' project leaves no gadget.html tab.
        Dialogs.Answer(Dialogs.ChooseFile(broken), Dialogs.Press("OK"))
        form.OpenToolStripMenuItem.PerformClick()
        Assert.Equal("Открытие проекта...", Dialogs.Captions.Last())
        Assert.False(form.tabcontrol.TabPages.ContainsKey("gadget.html"))
    End Sub

    <Fact>
    Public Sub SavedProjectOpensAgain()
        Dim form = MainForm()
        Dim gcp = Path.Combine(Documents, "saved.gcp")
        Dialogs.Answer(Dialogs.Press("Yes"))
        form.NewToolStripMenuItem.PerformClick()
        Editor(form.tabcontrol.TabPages("gadget.html")).Text = "<b>Мой гаджет</b>"
        Dialogs.Answer(Dialogs.ChooseFile(gcp))
        ' The first Save asks for a path; the toolbar Save that follows asks nothing and writes
        ' the same file, so the later text is what opens below.
        form.SaveToolStripMenuItem.PerformClick()
        Editor(form.tabcontrol.TabPages("gadget.html")).Text = "<b>later</b>"
        form.SaveToolStripButton.PerformClick()

        ' Tmp and the tabs are emptied, so everything seen afterwards comes from the archive.
        For Each file In Directory.GetFiles(Tmp)
            IO.File.Delete(file)
        Next
        form.tabcontrol.TabPages.Clear()
        ' Without gadget.xml the project would be refused as in the test above, so it is put back,
        ' and the comparison leaves it out.
        IO.File.WriteAllText(Path.Combine(Tmp, "gadget.xml"), "<gadget/>")
        Dialogs.Answer(Dialogs.ChooseFile(gcp))
        form.OpenToolStripMenuItem.PerformClick()
        Assert.Equal("<b>later</b>", Editor(form.tabcontrol.TabPages("gadget.html")).Text)
        Assert.Equal({"gadget.html", "settings.html"}, Directory.GetFiles(Tmp).Select(Function(f) Path.GetFileName(f)).Where(Function(f) f <> "gadget.xml").OrderBy(Function(f) f))

        ' The opened project is saved where the user chooses, not over the project saved before.
        Dim copy = Path.Combine(Documents, "copy.gcp")
        Dialogs.Answer(Dialogs.ChooseFile(copy))
        form.SaveToolStripMenuItem.PerformClick()
        Assert.True(IO.File.Exists(copy))

        ' With Tmp gone, Save, which no longer asks for a path, fails with an error message
        ' instead of throwing.
        Directory.Delete(Tmp, True)
        Dialogs.Answer(Dialogs.Press("OK"))
        form.SaveToolStripMenuItem.PerformClick()
        Assert.Equal("Ошибка", Dialogs.Captions.Last())
    End Sub

    <Fact>
    Public Sub CompilePacksTheProjectFiles()
        Dim form = MainForm()
        ' Compile asks where to write the .gadget file and packs the files in Tmp into that
        ' archive.
        IO.File.WriteAllText(Path.Combine(Tmp, "gadget.xml"), "<gadget/>")
        IO.File.WriteAllText(Path.Combine(Tmp, "gadget.html"), "<p/>")
        Dim gadget = Path.Combine(Documents, "my.gadget")
        Dialogs.Answer(Dialogs.ChooseFile(gadget))
        form.КомпилироватьToolStripMenuItem.PerformClick()
        Using zip = ZipFile.Read(gadget)
            Assert.Equal({"gadget.html", "gadget.xml"}, zip.Entries.Select(Function(e) e.FileName).OrderBy(Function(n) n))
            ' The entry's text is ASCII, so reading it as UTF-8 gives it back although it may have
            ' been written in another code page.
            Assert.Equal("<gadget/>", New StreamReader(zip("gadget.xml").OpenReader()).ReadToEnd())
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainWindow()
        Dim form = MainForm()
        ' Exit closes the window, and closing a window shown modeless disposes it.
        form.ExitToolStripMenuItem.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub
End Class
