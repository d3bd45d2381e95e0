' Creates a new file in the "Gadget Creator\tmp" folder under the user's Documents from the name
' and type chosen in this dialog, then opens it in a new tab of GeneralForm's tab control. The
' click handler checks the input and maps the combo text to an extension. It refuses a name that
' already exists, writes the file in code page 1251 and reads it back into a syntax-highlighting
' editor. It then adds and selects the tab, calls GeneralForm.refreshfiles and closes the dialog.
Imports System.IO

Public Class CreateFile

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The path ends with a backslash so the name and extension can be appended directly; the
        ' folder is not created here, so if it is missing the StreamWriter throws and the Catch
        ' shows the message.
        Dim userdata As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Gadget Creator\tmp\"
        Dim ext As String
        If TextBox1.Text = "" Then
            MsgBox("Необходимо указать имя файла", MsgBoxStyle.Information, "Ошибка")
            Exit Sub
        End If
        If ComboBox1.SelectedItem = Nothing Then
            MsgBox("Необходимо указать тип файла", MsgBoxStyle.Information, "Ошибка")
            Exit Sub
        End If
        If TextBox1.Text <> "" And Not (ComboBox1.SelectedItem = Nothing) Then
            ext = ""
            ' Any item not matched below leaves ext as "", giving a file with no extension; for
            ' example, the name "index" with the web-page item gives "...\tmp\index.html".
            If ComboBox1.SelectedItem = "Веб-страница(*.html)" Then
                ext = ".html"
            ElseIf ComboBox1.SelectedItem = "Java-скрипт(*.js)" Then
                ext = ".js"
            ElseIf ComboBox1.SelectedItem = "Каскадная таблица стиля(*.css)" Then
                ext = ".css"
            ElseIf ComboBox1.SelectedItem = "Текстовый файл(*.txt)" Then
                ext = ".txt"
            End If
            If File.Exists(userdata & TextBox1.Text & ext) Then
                MsgBox("Файл с таким именем уже существует!", MsgBoxStyle.Exclamation, "Ошибка")
            Else
                Try
                    Dim sw As New StreamWriter(userdata & TextBox1.Text & ext, False, System.Text.Encoding.GetEncoding(1251))
                    ' Only HTML files start from the stored template; every other type is created
                    ' empty.
                    If ext = ".html" Then
                        sw.Write(My.Settings.htmlsyntax)
                    Else
                        sw.Write("")
                    End If

                    ' Closing flushes the writer, so the read-back below sees the template, in the
                    ' same code page it was written in.
                    sw.Close()

                    Dim tp As New TabPage
                    tp.Text = TextBox1.Text & ext
                    ' The tab's Name and Text are both the file name with its extension.
                    tp.Name = TextBox1.Text & ext
                    Dim fctb As New FastColoredTextBoxNS.FastColoredTextBox
                    ' Each new editor uses HTML highlighting, whatever the file type.
                    fctb.Language = FastColoredTextBoxNS.Language.HTML

                    Dim fileReader As System.IO.StreamReader
                    fileReader = New System.IO.StreamReader(userdata & TextBox1.Text & ext, System.Text.Encoding.GetEncoding(1251))
                    fctb.Text = fileReader.ReadToEnd()
                    fileReader.Close()

                    fctb.Dock = DockStyle.Fill
                    tp.Controls.Add(fctb)
                    GeneralForm.tabcontrol.TabPages.Add(tp)
                    GeneralForm.tabcontrol.SelectedTab = tp
                    GeneralForm.refreshfiles()
                    ' Reached only when every step succeeds; if any step throws, the dialog stays
                    ' open and shows why.
                    Me.Close()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Ошибка")
                End Try
            End If
        End If
    End Sub
End Class
