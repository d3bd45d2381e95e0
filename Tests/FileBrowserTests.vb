Imports GadgetCreator

Public Class FileBrowserTests
    Inherits ProgramTest

    ''' <summary>
    ''' Item texts sorted, so the assertions do not depend on the order in which the list shows the
    ''' files.
    ''' </summary>
    Private Shared Function Names(form As GeneralForm) As String()
        Return form.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderBy(Function(n) n).ToArray()
    End Function

    ''' <summary>
    ''' Stands for a click on a list item: the selection is emptied first so it ends up holding only
    ''' this item, and the program opens the file on that selection change alone.
    ''' </summary>
    Private Shared Sub ClickItem(form As GeneralForm, name As String)
        form.ListView1.SelectedItems.Clear()
        Dim item = form.ListView1.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = name)
        item.Focused = True
        item.Selected = True
    End Sub

    ''' <summary>
    ''' Nothing when no form of that type is open; throws when two are, so a dialog opened twice
    ''' also fails the test.
    ''' </summary>
    Private Shared Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().SingleOrDefault()
    End Function

    <Fact>
    Public Sub BrowserListsFilesAndOpensThemInTabs()
        Dim form = MainForm()
        ' gadget.xml and the .txt file are listed like the others.
        For Each name In {"a.html", "b.js", "c.css", "gadget.xml", "d.txt"}
            File.WriteAllText(Path.Combine(Tmp, name), "text of " & name)
        Next
        form.browser.PerformClick()
        Assert.True(form.browsefiles.Visible)
        Assert.Equal({"a.html", "b.js", "c.css", "d.txt", "gadget.xml"}, Names(form))
        ' Each of these three opens in its own tab, named after the file and holding its text.
        For Each name In {"a.html", "b.js", "c.css"}
            ClickItem(form, name)
            Assert.Equal(name, form.tabcontrol.SelectedTab.Name)
            Assert.Equal("text of " & name, Editor(form.tabcontrol.SelectedTab).Text)
        Next
        ' Selecting a file that is already open only brings its tab forward: the four tabs are the
        ' start page and the three files.
        ClickItem(form, "b.js")
        Assert.Equal("b.js", form.tabcontrol.SelectedTab.Name)
        Assert.Equal(4, form.tabcontrol.TabCount)

        ' gadget.xml opens in the XMLEditor window rather than a tab, after a message that is
        ' answered with OK.
        Dialogs.Answer(Dialogs.Press("OK"))
        ClickItem(form, "gadget.xml")
        Assert.Equal({"Редактирование"}, Dialogs.Captions)
        Assert.Equal("text of gadget.xml", OpenForm(Of XMLEditor)().FastColoredTextBox1.Text)
        ' The browser button toggles the file panel, so a second press hides it.
        form.browser.PerformClick()
        Assert.False(form.browsefiles.Visible)
    End Sub

    ''' <summary>
    ''' Fills the CreateFile dialog and presses its Button1; as the tests show, type 0 makes an
    ''' .html file, 1 a .js file, and -1 leaves no type chosen.
    ''' </summary>
    Private Shared Sub CreateWith(form As GeneralForm, name As String, type As Integer)
        Dim dialog = OpenForm(Of CreateFile)()
        dialog.TextBox1.Text = name
        dialog.ComboBox1.SelectedIndex = type
        dialog.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub NewFileChecksItsInputAndOpensTheFile()
        Dim form = MainForm()
        form.browser.PerformClick()
        File.WriteAllText(Path.Combine(Tmp, "old.js"), "kept")
        form.НовыйФайлToolStripMenuItem.PerformClick()
        ' Each bad input below (an empty name, no type, a name an existing file already uses)
        ' gives an error message, which these answers close; the dialog stays open for the next
        ' try, and no file is written.
        Dialogs.Answer(Dialogs.Press("OK"), Dialogs.Press("OK"), Dialogs.Press("OK"))
        CreateWith(form, "", 0)
        CreateWith(form, "x", -1)
        CreateWith(form, "old", 1)
        Assert.Equal({"Ошибка", "Ошибка", "Ошибка"}, Dialogs.Captions)
        Assert.Equal({"old.js"}, Directory.GetFiles(Tmp).Select(Function(f) Path.GetFileName(f)))
        Assert.Equal("kept", File.ReadAllText(Path.Combine(Tmp, "old.js")))

        ' New .html files start from this template, and the program writes them in code page 1251.
        Global.GadgetCreator.My.Settings.htmlsyntax = "<p>Привет</p>"
        CreateWith(form, "index", 0)
        ' A valid name closes the dialog, opens the new file in a selected tab and adds it to the
        ' list.
        Assert.Null(OpenForm(Of CreateFile)())
        Assert.Equal("<p>Привет</p>", Editor(form.tabcontrol.SelectedTab).Text)
        Assert.Equal("<p>Привет</p>", File.ReadAllText(Path.Combine(Tmp, "index.html"), Text.Encoding.GetEncoding(1251)))
        Assert.Equal("index.html", form.tabcontrol.SelectedTab.Name)
        Assert.Equal({"index.html", "old.js"}, Names(form))

        form.НовыйФайлToolStripMenuItem.PerformClick()
        CreateWith(form, "script", 1)
        Editor(form.tabcontrol.SelectedTab).Text = "var a;"
        ClickItem(form, "index.html")
        ' Three tabs: the start page and the two new files.
        Assert.Equal(3, form.tabcontrol.TabCount)
        ' Save first asks for the .gcp path, and it also writes the editor text of script.js to
        ' its file in Tmp.
        Dialogs.Answer(Dialogs.ChooseFile(Path.Combine(Documents, "p.gcp")))
        form.SaveToolStripMenuItem.PerformClick()
        Assert.Equal("var a;", File.ReadAllText(Path.Combine(Tmp, "script.js")))
    End Sub

    <Fact>
    Public Sub ExistingFileIsCopiedIntoTheProject()
        ' The source lies outside Tmp; choosing it copies it into Tmp under the same name and
        ' lists it.
        Dim source = Path.Combine(Documents, "style.css")
        File.WriteAllText(source, "body {}")
        Dim form = MainForm()
        form.browser.PerformClick()
        Dialogs.Answer(Dialogs.ChooseFile(source))
        form.СуществующийФайлToolStripMenuItem.PerformClick()
        Assert.Equal("body {}", File.ReadAllText(Path.Combine(Tmp, "style.css")))
        Assert.Equal({"style.css"}, Names(form))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheFileAndItsTab()
        Dim form = MainForm()
        File.WriteAllText(Path.Combine(Tmp, "a.html"), "a")
        File.WriteAllText(Path.Combine(Tmp, "b.js"), "b")
        form.browser.PerformClick()
        ClickItem(form, "a.html")
        ' Button2 deletes the selected file, closes its tab and lists the files again.
        form.Button2.PerformClick()
        Assert.False(File.Exists(Path.Combine(Tmp, "a.html")))
        Assert.False(form.tabcontrol.TabPages.ContainsKey("a.html"))
        Assert.Equal({"b.js"}, Names(form))
    End Sub

    <Fact>
    Public Sub GadgetPropertiesEditGadgetXml()
        ' linenumbers is read each time the gadget properties window opens, as the second half
        ' shows with the setting changed.
        Global.GadgetCreator.My.Settings.linenumbers = False
        Dim form = MainForm()
        form.СвойстваГаджетаToolStripMenuItem.PerformClick()
        Dim editor = OpenForm(Of XMLEditor)()
        ' Tmp holds no gadget.xml yet, so the editor starts empty; Button2 below writes its text
        ' to the file.
        Assert.Equal("", editor.FastColoredTextBox1.Text)
        Assert.False(editor.FastColoredTextBox1.ShowLineNumbers)
        editor.FastColoredTextBox1.Text = "<gadget>Мой</gadget>"
        editor.Button2.PerformClick()
        Assert.Equal("<gadget>Мой</gadget>", File.ReadAllText(Path.Combine(Tmp, "gadget.xml")))

        Global.GadgetCreator.My.Settings.linenumbers = True
        form.СвойстваГаджетаToolStripMenuItem.PerformClick()
        editor = OpenForm(Of XMLEditor)()
        Assert.Equal("<gadget>Мой</gadget>", editor.FastColoredTextBox1.Text)
        Assert.True(editor.FastColoredTextBox1.ShowLineNumbers)
        editor.FastColoredTextBox1.Text = "dropped"
        ' Button1 closes without writing: the file keeps the text saved before.
        editor.Button1.PerformClick()
        Assert.Equal("<gadget>Мой</gadget>", File.ReadAllText(Path.Combine(Tmp, "gadget.xml")))
    End Sub

    <Fact>
    Public Sub EditCommandsActOnTheSelectedTab()
        Dim form = MainForm()
        ' The start page holds no editor: the commands do nothing there.
        form.UndoToolStripMenuItem.PerformClick()
        form.CutToolStripButton.PerformClick()
        Dialogs.Answer(Dialogs.Press("Yes"))
        form.NewToolStripMenuItem.PerformClick()
        Dim gadget = Editor(form.tabcontrol.TabPages("gadget.html"))
        Dim settings = Editor(form.tabcontrol.TabPages("settings.html"))
        settings.Text = "abc"
        ' Select all and cut act on the selected tab, gadget.html, and put the template on the
        ' clipboard; settings.html is untouched.
        form.selectall.PerformClick()
        form.CutToolStripButton.PerformClick()
        Assert.Equal("", gadget.Text)
        Assert.Equal("abc", settings.Text)
        ' Undo brings back the template, and redo empties the page again.
        form.UndoToolStripMenuItem.PerformClick()
        Assert.Equal(Global.GadgetCreator.My.Settings.htmlsyntax, gadget.Text)
        form.RedoToolStripMenuItem.PerformClick()
        Assert.Equal("", gadget.Text)

        form.tabcontrol.SelectedTab = form.tabcontrol.TabPages("settings.html")
        form.selectall.PerformClick()
        ' Pasting over the selected text of settings.html replaces "abc" with the template cut
        ' before, while gadget.html stays empty.
        form.PasteToolStripButton.PerformClick()
        Assert.Equal(Global.GadgetCreator.My.Settings.htmlsyntax, settings.Text)
        Assert.Equal("", gadget.Text)
    End Sub
End Class
