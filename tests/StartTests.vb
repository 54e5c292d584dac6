''' <summary>
''' Checks the first start: six tabs, English captions and combo items, and a single language menu
''' item, English, which is checked.
''' </summary>
Public Class StartTests
    Inherits ProgramTest

    <Fact>
    Public Sub StartShowsTheEnglishTextsOnAllTabs()
        Start()
        Assert.Equal(6, Main.tcMain.TabPages.Count)
        ' The designer's captions of these tabs are not English: the English texts replaced them.
        Assert.Equal("Dialogs", Main.tabDialogs.Text)
        Assert.Equal("Install Path", Main.tabExtractPath.Text)
        Assert.Equal(New Object() {"Overwrite all files", "Do not overwrite existing files", "Overwrite older files only"}, Main.cmbOverwriteMode.Items.Cast(Of Object)().ToArray())
        ' Single fails unless English is the only language listed in the menu.
        Dim english As ToolStripMenuItem = Ctl(Of ToolStripMenuItem)(Main, "tsLang").DropDownItems.Cast(Of ToolStripMenuItem)().Single()
        Assert.Equal("English", english.Text)
        Assert.True(english.Checked)
    End Sub

End Class
