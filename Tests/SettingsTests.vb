Imports GadgetCreator

Public Class SettingsTests
    Inherits ProgramTest

    ''' <summary>
    ''' The same instance the program reads, so assignments here are what the forms see.
    ''' </summary>
    Private ReadOnly settings As Global.GadgetCreator.My.MySettings = Global.GadgetCreator.My.Settings

    Private Function OpenSettings() As SettingsForm
        ' Single fails the test unless exactly one settings window is open after the menu click.
        MainForm().НастройкиToolStripMenuItem.PerformClick()
        Return Application.OpenForms.OfType(Of SettingsForm)().Single()
    End Function

    <Fact>
    Public Sub SettingsFormShowsAndStoresTheSettings()
        settings.style = "Visual Studio"
        settings.professional = True
        settings.linenumbers = False
        settings.webpage = True
        Dim form = OpenSettings()
        Assert.Equal("Visual Studio", form.styles.SelectedItem)
        Assert.NotNull(form.stylepicture.Image)
        ' unpro shows the opposite of professional.
        Assert.False(form.unpro.Checked)
        Assert.False(form.ln.Checked)
        Assert.True(form.wsp.Checked)

        form.styles.SelectedItem = "Aero Black"
        form.unpro.Checked = True
        form.ln.Checked = True
        form.wsp.Checked = False
        ' Button2 stores the form's values in the settings.
        form.Button2.PerformClick()
        ' What MyApplication does on exit, then what the next start reads.
        settings.Save()
        settings.Reload()
        Assert.Equal("Aero Black", settings.style)
        Assert.False(settings.professional)
        Assert.True(settings.linenumbers)
        Assert.False(settings.webpage)
        ' htmlsyntax is never changed here, so this checks that a value still at its default
        ' survives Save and Reload on Mono.
        Assert.StartsWith("<html>", settings.htmlsyntax)
    End Sub

    <Fact>
    Public Sub CancelDropsTheChanges()
        Dim form = OpenSettings()
        form.styles.SelectedItem = "Visual Studio"
        form.ln.Checked = False
        form.Button1.PerformClick()
        ' These are the defaults the ProgramTest constructor restored, so Button1 stored nothing.
        Assert.Equal("Microsoft Office", settings.style)
        Assert.True(settings.linenumbers)
    End Sub

    <Fact>
    Public Sub StoredStyleGivesTheMenuItsColourTable()
        For Each style In {"Visual Studio", "Aero Black", "Microsoft Office"}
            settings.style = style
            Dim renderer = DirectCast(MainForm().MenuStrip1.Renderer, ToolStripProfessionalRenderer)
            ' The expected class name is the style without spaces, so "Aero Black" gives
            ' AeroBlack, while Microsoft Office uses CustomColorTable.
            Assert.Equal(style.Replace(" ", "").Replace("MicrosoftOffice", "CustomColorTable"), renderer.ColorTable.GetType().Name)
            ' Disposing the default instance makes the next MainForm call build a new window,
            ' which reads the next style.
            MainForm().Dispose()
        Next
    End Sub
End Class
