''' <summary>
''' Edits the style, professional, line-number and web-page settings: Load copies My.Settings into
''' the controls, changing the style list swaps the preview image and shows Label1, Button2 writes
''' the controls back to My.Settings and closes, and Button1 closes without writing anything.
''' </summary>
Public Class SettingsForm

    Private Sub SettingsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        styles.SelectedItem = My.Settings.style
        ' Selecting the stored style raises SelectedIndexChanged, but nothing has been changed yet.
        Label1.Visible = False
        ' Same name-to-image mapping as the selection handler; a stored style matching none of the
        ' three names leaves the preview image as it was.
        If My.Settings.style = "Visual Studio" Then
            stylepicture.Image = My.Resources.vs
        ElseIf My.Settings.style = "Aero Black" Then
            stylepicture.Image = My.Resources.aeroblack
        ElseIf My.Settings.style = "Microsoft Office" Then
            stylepicture.Image = My.Resources.msoffice
        End If
        ' The unpro box is the inverse of the professional setting, so professional True shows it
        ' unchecked.
        If My.Settings.professional = True Then
            unpro.Checked = False
        Else
            unpro.Checked = True
        End If
        If My.Settings.linenumbers = True Then
            ln.Checked = True
        Else
            ln.Checked = False
        End If
        If My.Settings.webpage = True Then
            wsp.Checked = True
        Else
            wsp.Checked = False
        End If
    End Sub

    Private Sub styles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles styles.SelectedIndexChanged
        If styles.SelectedItem = "Visual Studio" Then
            stylepicture.Image = My.Resources.vs
        ElseIf styles.SelectedItem = "Aero Black" Then
            stylepicture.Image = My.Resources.aeroblack
        ElseIf styles.SelectedItem = "Microsoft Office" Then
            stylepicture.Image = My.Resources.msoffice
        End If
        ' Runs for every selection change after Load, so Label1 appears as soon as the user picks
        ' a different style.
        Label1.Visible = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' A selection matching none of the three names leaves the stored style unchanged.
        If styles.SelectedItem = "Visual Studio" Then
            My.Settings.style = "Visual Studio"
        ElseIf styles.SelectedItem = "Aero Black" Then
            My.Settings.style = "Aero Black"
        ElseIf styles.SelectedItem = "Microsoft Office" Then
            My.Settings.style = "Microsoft Office"
        End If

        ' Inverted like in Load: checking unpro stores professional as False.
        If unpro.Checked = True Then
            My.Settings.professional = False
        Else
            My.Settings.professional = True
        End If

        If ln.Checked = True Then
            My.Settings.linenumbers = True
        Else
            My.Settings.linenumbers = False
        End If

        If wsp.Checked = True Then
            My.Settings.webpage = True
        Else
            My.Settings.webpage = False
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without writing to My.Settings, so edits made on the form are dropped.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
