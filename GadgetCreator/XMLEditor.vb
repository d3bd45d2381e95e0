Public Class XMLEditor
    Private Sub XMLEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.linenumbers = True Then
            FastColoredTextBox1.ShowLineNumbers = True
        Else
            FastColoredTextBox1.ShowLineNumbers = False
        End If
        ' Same folder and file name that Button2 writes, read as UTF-8 to match the writer. A new
        ' project has no gadget.xml yet: the text stays empty and OK creates the file.
        Dim tmp As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Gadget Creator\tmp\"
        If Not System.IO.File.Exists(tmp & "gadget.xml") Then Exit Sub
        Dim xmlfile As New System.IO.StreamReader(tmp & "gadget.xml", System.Text.Encoding.UTF8)
        FastColoredTextBox1.Text = xmlfile.ReadToEnd()
        xmlfile.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Dim tmp As String = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\Gadget Creator\tmp\"
            ' False overwrites the whole file instead of appending.
            Dim xmlfile As New System.IO.StreamWriter(tmp & "gadget.xml", False, System.Text.Encoding.UTF8)
            xmlfile.Write(FastColoredTextBox1.Text)
            xmlfile.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        ' Reached only when the write succeeded. After a failure the form stays open with the text.
        Me.Close()
    End Sub


End Class
