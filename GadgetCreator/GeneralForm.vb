' Runs the main window of an editor for gadgets, whose working copy of a project lives as loose
' files in Documents\Gadget Creator\tmp. Open, and a .gcp path given on the command line, unzip a
' project archive into tmp and then build editor tabs from it. Each editor tab is named after the
' tmp file it edits, and that name is both the key for finding the tab and the file Save writes
' back to. Save writes every editor tab into tmp in Windows-1251 and zips the whole folder to the
' .gcp path held in wherewassaved, while Compile zips the same folder to a .gadget file.
Imports FastColoredTextBoxNS
Imports Microsoft.VisualBasic.MsgBoxResult
Imports System.IO
Imports Ionic.Zip

Public Class GeneralForm
    Private Sub GeneralForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim temppath As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Gadget Creator"
        ' The working folders are created at every start: New, Open and Save use tmp.
        Directory.CreateDirectory(temppath)
        Directory.CreateDirectory(temppath & "\tmp")
        ' The menu style chosen in SettingsForm takes effect here, at the next start.
        If My.Settings.style = "Visual Studio" Then
            MenuStrip1.Renderer = New ToolStripProfessionalRenderer(New VisualStudio)
        ElseIf My.Settings.style = "Aero Black" Then
            MenuStrip1.Renderer = New ToolStripProfessionalRenderer(New AeroBlack)
        ElseIf My.Settings.style = "Microsoft Office" Then
            MenuStrip1.Renderer = New ToolStripProfessionalRenderer(New CustomColorTable)
        End If
        ' Command() returns the whole argument string, so a path passed in quotes, as Explorer
        ' does for a path with spaces, still arrives in one piece once the quotes are removed
        ' below.
        Dim commandline = Command()
        If commandline = "" Then
            Exit Sub
        Else
            commandline = Replace(commandline, ControlChars.Quote, "")
            Dim ext = Path.GetExtension(commandline)
            ' The comparison is case-sensitive, so a path ending in ".GCP" takes the
            ' unsupported-file branch.
            If ext = ".gcp" Then
                Try
                    Using zip = Ionic.Zip.ZipFile.Read(commandline)
                        Dim entry As ZipEntry
                        For Each entry In zip
                            ' Entries whose name resolves outside tmp, such as one starting with
                            ' "..\", are passed over without extracting.
                            If Not IsInsideFolder(temppath & "\tmp", entry.FileName) Then Continue For
                            ' Files left in tmp by an earlier project are replaced without a
                            ' prompt when the archive holds the same name.
                            entry.Extract(temppath & "\tmp", ExtractExistingFileAction.OverwriteSilently)
                        Next entry
                    End Using
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Ошибка")
                    Exit Sub
                End Try
                ' Reached only after every entry extracted, because any exception above leaves
                ' through Exit Sub.
                openproject(temppath & "\tmp")
            Else
                MsgBox("Файл, с расширением " & ext & ", не поддерживается Gadget Creator.", MsgBoxStyle.Exclamation, "Открытие файла...")
                Exit Sub
            End If
        End If
    End Sub

#Region "MenuFunctions"
    Private Sub NewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewToolStripMenuItem.Click, NewToolStripButton.Click
        ' Only a Yes answer clears the tabs, and no file is written to tmp here, so the new pages
        ' reach disk on the first Save.
        If MsgBox("Все несохранённые данные будут стёрты. Продолжить?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Gadget Creator Beta Preview 2") = Yes Then
            tabcontrol.TabPages.Clear()
            Dim tabpage1 = New TabPage
            tabpage1.Text = "Гаджет"
            Dim FCTB As New FastColoredTextBox
            FCTB.Language = Language.HTML
            FCTB.Text = My.Settings.htmlsyntax
            FCTB.Dock = DockStyle.Fill
            tabpage1.Controls.Add(FCTB)
            ' The tab Name is the file name Save writes this page to, and it must match the key
            ' that the file list uses to find an open tab.
            tabpage1.Name = "gadget.html"
            tabcontrol.TabPages.Add(tabpage1)
            Dim tabpage2 = New TabPage
            tabpage2.Text = "Страница настроек"
            Dim FCTB2 As New FastColoredTextBox
            FCTB2.Language = Language.HTML
            FCTB2.Text = ""
            FCTB2.Dock = DockStyle.Fill
            tabpage2.Controls.Add(FCTB2)
            tabpage2.Name = "settings.html"
            tabcontrol.TabPages.Add(tabpage2)
            tabcontrol.SelectedTab = tabpage1
            ' Resetting the flag makes the next Save ask for a new .gcp path instead of
            ' overwriting the last project's archive.
            wassaved = False
        End If
    End Sub
    Private Sub СвойстваГаджетаToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles СвойстваГаджетаToolStripMenuItem.Click
        XMLEditor.Show()
    End Sub
    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
        Dim ofd = New OpenFileDialog()
        ofd.Filter = "Проекты Gadget Creator|*.gcp"
        ofd.Title = "Открыть проект Gadget Creator"
        If ofd.ShowDialog() = DialogResult.OK Then
            Dim ext = Path.GetExtension(ofd.FileName)
            ' The dialog filter only suggests .gcp, because a typed name can carry any extension,
            ' so the check still decides.
            If ext = ".gcp" Then
                Dim temppath As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Gadget Creator\tmp"
                Try
                    Using zip = Ionic.Zip.ZipFile.Read(ofd.FileName)
                        Dim entry As ZipEntry
                        For Each entry In zip
                            If Not IsInsideFolder(temppath, entry.FileName) Then Continue For
                            entry.Extract(temppath, ExtractExistingFileAction.OverwriteSilently)
                        Next entry
                    End Using
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Ошибка")
                    Exit Sub
                End Try
                ' Extraction errors end the method above, so openproject only sees a folder that
                ' was fully unpacked.
                openproject(temppath)
            Else
                MsgBox("Файл, с расширением " & ext & ", не является проектом Gadget Creator")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens an unpacked project from tmp, for File > Open and for a .gcp on the command line.
    ''' </summary>
    Private Sub openproject(ByVal temppath As String)
        Try
            ' gadget.xml is the one file required for a project, and without it nothing in the
            ' open tabs is touched.
            If Not File.Exists(temppath & "\gadget.xml") Then
                MsgBox("Проект повреждён и не может быть открыт!", MsgBoxStyle.Information, "Открытие проекта...")
                Exit Sub
            End If
            ' The editor tabs of the project open before are closed, so Save writes none of them
            ' over this project's files, and the first Save asks where this project goes.
            For i = tabcontrol.TabCount - 1 To 0 Step -1
                If editorof(tabcontrol.TabPages(i)) IsNot Nothing Then tabcontrol.TabPages.RemoveAt(i)
            Next
            wassaved = False
            ' A missing gadget.html is created on disk from the settings template, in Windows-1251
            ' as Save writes it, so the page that opens always has a file to save to.
            If Not File.Exists(temppath & "\gadget.html") Then
                Dim wr As New StreamWriter(temppath & "\gadget.html", False, System.Text.Encoding.GetEncoding(1251))
                wr.Write(My.Settings.htmlsyntax)
                wr.Close()
                Dim tbp As New TabPage
                tbp.Name = "gadget.html"
                tbp.Text = "Гаджет"
                Dim ftb As New FastColoredTextBox
                ftb.Language = Language.HTML
                ftb.Text = My.Settings.htmlsyntax
                ftb.Dock = DockStyle.Fill
                tbp.Controls.Add(ftb)
                tabcontrol.TabPages.Add(tbp)
            Else
                ' Only gadget.html is opened here; other files in tmp are opened from the file
                ' list when clicked.
                Dim sr As New StreamReader(temppath & "\gadget.html", System.Text.Encoding.GetEncoding(1251))
                Dim tbp As New TabPage
                tbp.Name = "gadget.html"
                tbp.Text = "Гаджет"
                Dim ftb As New FastColoredTextBox
                ftb.Language = Language.HTML
                ftb.Text = sr.ReadToEnd
                sr.Close()
                ftb.Dock = DockStyle.Fill
                tbp.Controls.Add(ftb)
                tabcontrol.TabPages.Add(tbp)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Ошибка")
        End Try
    End Sub
    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click, SaveToolStripButton.Click
        ' The first save asks where the project file goes; later saves reuse that path.
        If wassaved = False Then
            Dim sfd = New SaveFileDialog()
            sfd.Filter = "Проекты Gadget Creator|*.gcp"
            sfd.Title = "Сохранить проект Gadget Creator"
            ' Cancelling the dialog leaves wassaved False, so the next Save asks again.
            If sfd.ShowDialog() <> DialogResult.OK Then Exit Sub
            wherewassaved = sfd.FileName
            wassaved = True
        End If
        Try
            Dim temppath As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Gadget Creator\tmp"
            tabcontrol.SelectedIndex = 0
            ' Pages that hold no editor, such as "general", are skipped. A failed write, such as
            ' a missing tmp folder, is reported with a message.
            For Each tbp As TabPage In tabcontrol.TabPages
                If editorof(tbp) Is Nothing Then Continue For
                ' The file name comes from the tab Name, so a tab for "style.css" writes
                ' tmp\style.css, replacing what was there.
                Dim wr As New StreamWriter(temppath & "\" & tbp.Name, False, System.Text.Encoding.GetEncoding(1251))
                ' The editorof check above guarantees that Controls(0) is the editor.
                wr.Write(tbp.Controls(0).Text)
                wr.Close()
            Next
            ' The archive gets every file in tmp, including files that are not open in a tab, and
            ' if packing throws, wassaved stays True with the chosen path.
            packfolder(temppath, wherewassaved)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Ошибка")
        End Try
    End Sub
    ''' <summary>
    ''' Packs the files of a folder into a zip archive: a project file (.gcp) or a gadget (.gadget).
    ''' </summary>
    Private Shared Sub packfolder(ByVal folder As String, ByVal archive As String)
        Using zip As New ZipFile
            ' Save passes tmp for a .gcp and Compile passes tmp for a .gadget, so the two archives
            ' are built from the same files.
            zip.AddDirectory(folder)
            zip.Save(archive)
        End Using
    End Sub
    ''' <summary>
    ''' A tab's editor, or Nothing when there is no tab (no tab selected) or the page holds no
    ''' editor, such as "general": Open and Save pass such pages by, the edit commands do nothing.
    ''' </summary>
    Private Shared Function editorof(ByVal page As TabPage) As FastColoredTextBox
        If page Is Nothing OrElse page.Controls.Count = 0 Then Return Nothing
        ' Only the first control of the page is checked, and TryCast yields Nothing when it is
        ' some other kind of control.
        Return TryCast(page.Controls(0), FastColoredTextBox)
    End Function
    Private Sub UndoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UndoToolStripMenuItem.Click
        ' The null-conditional call makes each edit command do nothing when editorof returns
        ' Nothing.
        editorof(tabcontrol.SelectedTab)?.Undo()
    End Sub
    Private Sub RedoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RedoToolStripMenuItem.Click
        editorof(tabcontrol.SelectedTab)?.Redo()
    End Sub
    Private Sub cut_Click(sender As Object, e As EventArgs) Handles cut.Click, CutToolStripButton.Click
        editorof(tabcontrol.SelectedTab)?.Cut()
    End Sub
    Private Sub copy_Click(sender As Object, e As EventArgs) Handles copy.Click, CopyToolStripButton.Click
        editorof(tabcontrol.SelectedTab)?.Copy()
    End Sub
    Private Sub paste_Click(sender As Object, e As EventArgs) Handles paste.Click, PasteToolStripButton.Click
        editorof(tabcontrol.SelectedTab)?.Paste()
    End Sub
    Private Sub selectall_Click(sender As Object, e As EventArgs) Handles selectall.Click
        editorof(tabcontrol.SelectedTab)?.SelectAll()
    End Sub
    Private Sub КомпилироватьToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles КомпилироватьToolStripMenuItem.Click
        Dim sfd = New SaveFileDialog()
        sfd.Filter = "Гаджеты|*.gadget"
        sfd.Title = "Компилировать гаджет"
        ' Only Save writes editor text into tmp, so the gadget holds the files as they are on disk
        ' and leaves out edits not yet saved.
        If sfd.ShowDialog() = DialogResult.OK Then
            packfolder(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Gadget Creator\tmp", sfd.FileName)
        End If
    End Sub
    Private Sub НастройкиToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles НастройкиToolStripMenuItem.Click
        SettingsForm.Show()
    End Sub
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub ОбзорФайловToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles browser.Click
        ' Both branches reload the list, so hiding the panel and showing it again also picks up
        ' files added to tmp meanwhile.
        If browser.Checked Then
            browser.Checked = False
            browsefiles.Visible = False
            refreshfiles()
        Else
            browser.Checked = True
            browsefiles.Visible = True
            refreshfiles()
        End If
    End Sub
    Public Sub refreshfiles()
        Dim fileEntries() As FileInfo
        Dim info As FileInfo
        Try
            ListView1.Items.Clear()
            Dim temppath As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Gadget Creator\tmp"
            Dim tempdirectory As DirectoryInfo = New DirectoryInfo(temppath)
            ' Each pass lists one extension and sets StateImageIndex from 0 to 4 to pick its icon,
            ' which keeps the list grouped as html, xml, js, txt, css. Files with any other
            ' extension are not listed.
            fileEntries = tempdirectory.GetFiles("*.html")
            For Each info In fileEntries
                ListView1.Items().Add(info.Name).StateImageIndex = 0
            Next
            fileEntries = tempdirectory.GetFiles("*.xml")
            For Each info In fileEntries
                ListView1.Items().Add(info.Name).StateImageIndex = 1
            Next
            fileEntries = tempdirectory.GetFiles("*.js")
            For Each info In fileEntries
                ListView1.Items().Add(info.Name).StateImageIndex = 2
            Next
            fileEntries = tempdirectory.GetFiles("*.txt")
            For Each info In fileEntries
                ListView1.Items().Add(info.Name).StateImageIndex = 3
            Next
            fileEntries = tempdirectory.GetFiles("*.css")
            For Each info In fileEntries
                ListView1.Items().Add(info.Name).StateImageIndex = 4
            Next
        Catch ex As Exception
            ' A missing tmp folder, for example, ends the listing here with a message, leaving
            ' whatever items were added before the failure.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The event also fires when the selection is cleared, which is why the count is tested before
    ''' FocusedItem is read.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
        tabcontrol.SelectedIndex = 0
        Dim temppath As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Gadget Creator\tmp"
        If ListView1.SelectedItems.Count > 0 Then
            Dim filename As String = ListView1.FocusedItem.Text
            ' gadget.xml is edited only through the XML editor form, and it never gets a text tab.
            If filename = "gadget.xml" Then
                MsgBox("В режиме 'Простой' нельзя редактировать файл gadget.xml в редакторе", MsgBoxStyle.Information, "Редактирование")
                XMLEditor.Show()
            End If
            If filename.EndsWith(".html") Then
                ' The tab key is the file name, so clicking a file that is already open selects
                ' its tab without rereading the file, and unsaved edits there stay.
                If tabcontrol.TabPages.ContainsKey(filename) Then
                    tabcontrol.SelectTab(filename)
                Else
                    Dim tbp = New TabPage
                    tbp.Text = ListView1.FocusedItem.Text
                    tbp.Name = ListView1.FocusedItem.Text
                    Dim fctb As New FastColoredTextBox
                    fctb.Language = Language.HTML
                    ' Files are read in Windows-1251, the same encoding Save writes them in.
                    Dim rd As New StreamReader(temppath & "\" & ListView1.FocusedItem.Text, System.Text.Encoding.GetEncoding(1251))
                    fctb.Text = rd.ReadToEnd
                    rd.Close()
                    fctb.Dock = DockStyle.Fill
                    tbp.Controls.Add(fctb)
                    tabcontrol.TabPages.Add(tbp)
                    tabcontrol.SelectedTab = tbp
                End If
            End If
            ' .js files get JavaScript highlighting, while .txt and .xml files open no tab at all.
            If filename.EndsWith(".js") Then
                If tabcontrol.TabPages.ContainsKey(filename) Then
                    tabcontrol.SelectTab(filename)
                Else
                    Dim tbp = New TabPage
                    tbp.Text = ListView1.FocusedItem.Text
                    tbp.Name = ListView1.FocusedItem.Text
                    Dim fctb As New FastColoredTextBox
                    fctb.Language = Language.JS
                    Dim rd As New StreamReader(temppath & "\" & ListView1.FocusedItem.Text, System.Text.Encoding.GetEncoding(1251))
                    fctb.Text = rd.ReadToEnd
                    rd.Close()
                    fctb.Dock = DockStyle.Fill
                    tbp.Controls.Add(fctb)
                    tabcontrol.TabPages.Add(tbp)
                    tabcontrol.SelectedTab = tbp
                End If
            End If
            If filename.EndsWith(".css") Then
                If tabcontrol.TabPages.ContainsKey(filename) Then
                    tabcontrol.SelectTab(filename)
                Else
                    Dim tbp = New TabPage
                    tbp.Text = ListView1.FocusedItem.Text
                    tbp.Name = ListView1.FocusedItem.Text
                    Dim fctb As New FastColoredTextBox
                    ' CSS has no built-in language here, so the editor is set to Custom.
                    fctb.Language = Language.Custom
                    Dim rd As New StreamReader(temppath & "\" & ListView1.FocusedItem.Text, System.Text.Encoding.GetEncoding(1251))
                    fctb.Text = rd.ReadToEnd
                    rd.Close()
                    fctb.Dock = DockStyle.Fill
                    tbp.Controls.Add(fctb)
                    tabcontrol.TabPages.Add(tbp)
                    tabcontrol.SelectedTab = tbp
                End If
            End If
        Else
            Exit Sub
        End If
    End Sub
    Private Sub НовыйФайлToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles НовыйФайлToolStripMenuItem.Click
        CreateFile.Show()
    End Sub
    Private Sub СуществующийФайлToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles СуществующийФайлToolStripMenuItem.Click
        Dim ofd = New OpenFileDialog()
        ofd.Title = "Добавить существующий файл"
        If ofd.ShowDialog() = DialogResult.OK Then
            Dim target As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Gadget Creator\tmp\" & Path.GetFileName(ofd.FileName)
            ' A file with the same name in tmp is refused instead of overwritten, because tab
            ' names and saved files are both keyed by that name.
            If File.Exists(target) Then
                MsgBox("Файл с таким именем уже существует!", MsgBoxStyle.Exclamation, "Ошибка")
            Else
                File.Copy(ofd.FileName, target)
                refreshfiles()
            End If
        End If
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Deletes the selected file from tmp and closes its tab.
        If ListView1.SelectedItems.Count > 0 Then
            Dim filename As String = ListView1.SelectedItems(0).Text
            File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Gadget Creator\tmp\" & filename)
            ' The tab is removed by its file-name key, and nothing happens if none is open, so a
            ' later Save cannot write the deleted file back into tmp.
            tabcontrol.TabPages.RemoveByKey(filename)
            refreshfiles()
        End If
    End Sub
    ''' <summary>
    ''' Decides whether a zip entry name, resolved against baseFolder, stays inside it. For base
    ''' "C:\Docs\Gadget Creator\tmp" the root becomes "C:\Docs\Gadget Creator\tmp\", so the entry
    ''' "css\a.css" resolves to "...\tmp\css\a.css" and passes. The entry "..\x.txt" resolves to
    ''' "C:\Docs\Gadget Creator\x.txt" and fails.
    ''' </summary>
    Private Shared Function IsInsideFolder(baseFolder As String, entryName As String) As Boolean
        ' The trailing separator keeps a sibling folder such as "tmp2" from matching the "tmp"
        ' prefix.
        Dim root As String = Path.GetFullPath(baseFolder).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim target As String = Path.GetFullPath(Path.Combine(root, entryName))
        ' The comparison ignores case, as Windows paths do, and a rooted entry name that
        ' Path.Combine returns unchanged fails unless it lies under root.
        Return target.StartsWith(root, StringComparison.OrdinalIgnoreCase)
    End Function
#End Region

#Region "Variables"
    ''' <summary>
    ''' Set True once Save has a target path, and reset to False by New and by openproject so the
    ''' next Save asks again.
    ''' </summary>
    Dim wassaved As Boolean
    ''' <summary>
    ''' The .gcp path that later saves write to, while wassaved is True.
    ''' </summary>
    Dim wherewassaved As String
#End Region

End Class
