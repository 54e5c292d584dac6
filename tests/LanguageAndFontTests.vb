''' <summary>
''' Checks that a language or GUI font chosen from the menus reaches the main form and the task
''' editors at once and comes back after a restart. Each test closes the forms and starts again to
''' read the choice back. Its Finally block removes the saved setting, and the extra language file,
''' so later tests start with English and the default font.
''' </summary>
Public Class LanguageAndFontTests
    Inherits ProgramTest

    Private Function LanguageItems() As ToolStripMenuItem()
        Return Ctl(Of ToolStripMenuItem)(Main, "tsLang").DropDownItems.Cast(Of ToolStripMenuItem)().ToArray()
    End Function

    <Fact>
    Public Sub ChosenLanguageAppliesToAllFormsAndIsLoadedAtTheNextStart()
        Dim language As String = Path.Combine(AppDir, "Language", "Test.txt")
        Dim english As String = File.ReadAllText(Path.Combine(AppDir, "Language", "English.txt"))
        ' Test.txt is English.txt with two entries changed, so the two texts checked below show
        ' which language file was applied.
        File.WriteAllText(language, english.Replace("1000=Files", "1000=Dateien").Replace("2304=Delete File or Folder", "2304=Löschen"), System.Text.Encoding.UTF8)
        Try
            Start()
            Assert.Equal({"English", "Test"}, LanguageItems().Select(Function(i) i.Text).OrderBy(Function(t) t).ToArray())
            LanguageItems().Single(Function(i) i.Text = "Test").PerformClick()
            Assert.Equal("Dateien", Main.tabFiles.Text)
            Assert.Equal("Löschen", Forms.frmDelete.Text)
            Assert.Equal("Löschen", Forms.frmAddTask.optDelete.Text)
            Assert.Equal({"Test"}, LanguageItems().Where(Function(i) i.Checked).Select(Function(i) i.Text).ToArray())

            CloseForms()
            ' The second Start builds new forms, so these texts can only come from the saved
            ' language choice.
            Start()
            Assert.Equal("Dateien", Main.tabFiles.Text)
            Assert.Equal("Löschen", Forms.frmDelete.Text)
            Assert.Equal({"Test"}, LanguageItems().Where(Function(i) i.Checked).Select(Function(i) i.Text).ToArray())
        Finally
            DeleteSetting("7_ZIP_SFX_Maker", "Config", "Language")
            File.Delete(language)
        End Try
    End Sub

    <Fact>
    Public Sub ChosenFontAppliesToTheFormsAndIsLoadedAtTheNextStart()
        Try
            Start()
            ' Any installed family other than the form's current one is picked, so a change of
            ' font can be seen.
            Dim family As String = FontFamily.Families.First(Function(f) f.Name <> Main.Font.FontFamily.Name).Name
            Dim dialog As FontDialog = Ctl(Of FontDialog)(Main, "dlgGUIFont")
            dialog.Font = New Font(family, 11)
            ' The font dialog is answered with OK as soon as it is open.
            Dim timer As New Timer() With {.Interval = 200}
            ' The timer is started before the click because the click does not return while the
            ' dialog is open; the Tick then arrives through the dialog's message loop.
            AddHandler timer.Tick, Sub()
                                       For Each open As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                           If open.AcceptButton IsNot Nothing AndAlso open.Text.Contains("Font") Then CType(open.AcceptButton, Button).PerformClick()
                                       Next
                                   End Sub
            timer.Start()
            Ctl(Of ToolStripMenuItem)(Main, "tsGUIFont").PerformClick()
            timer.Stop()
            For Each form As Form In {Main, Forms.frmRun, Forms.frmVariables, Forms.frmShortcut}
                ' Name and SizeInPoints are joined into one string, so a single assert reports
                ' both.
                Assert.Equal(family & " 11", form.Font.Name & " " & form.Font.SizeInPoints)
            Next

            CloseForms()
            Start()
            For Each form As Form In {Main, Forms.frmRun, Forms.frmVariables, Forms.frmShortcut}
                Assert.Equal(family & " 11", form.Font.Name & " " & form.Font.SizeInPoints)
            Next
        Finally
            DeleteSetting("7_ZIP_SFX_Maker", "Config", "GUIFontName")
            DeleteSetting("7_ZIP_SFX_Maker", "Config", "GUIFontSize")
        End Try
    End Sub

End Class
