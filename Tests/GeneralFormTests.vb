Public Class GeneralFormTests
    Inherits ProgramTest

    <Fact>
    Public Sub MainWindowOpensWithItsMenus()
        Dim form = MainForm()
        Assert.Equal({"Файл", "Правка", "Гаджет"}, form.MenuStrip1.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
        Assert.Equal("Главная страница", form.tabcontrol.SelectedTab.Text)
    End Sub
End Class
