''' <summary>
''' Checks the XML settings round trip and the Quick Load menu. Fill puts the form into one of two
''' complete sets of values, and Settings flattens every saved value into one string. Saving set
''' one, filling set two and then loading must give the first string again. A hand-written file then
''' shows the defaults for entries it leaves out. Presets placed under the program's Config folder
''' appear as a menu tree, and clicking an item loads its file.
''' </summary>
Public Class SettingsTests
    Inherits ProgramTest

    ''' <summary>Sets every saved setting, to one of two sets of values.</summary>
    Private Sub Fill(ByVal first As Boolean, ByVal icon As String)
        Dim s As String = If(first, "one", "two")
        ' The two sets differ in every value, so any setting that is not saved or not loaded makes
        ' the strings differ.
        Main.chkTemporaryFolder.Checked = Not first
        Main.txtInstallPath.Text = "C:\" & s
        Main.chkAllowPathEdit.Checked = Not first
        For Each check As CheckBox In {Main.chkShowProgress, Main.chkProgressDisableCancel, Main.chkSelfDelete, Main.chkCompressStub, Main.chkXPStyle, Main.chkHideTitleIcon, Main.chkPromptShowSFXIcon,
                                       Main.chkBegin, Main.chkCancel, Main.chkFinishMessage, Main.chkExtractPathShowIcon, Main.chkProgressShowIcon}
            check.Checked = first
        Next
        Main.cmbOverwriteMode.SelectedIndex = If(first, 2, 1)
        Main.cmbProgressPercent.SelectedIndex = If(first, 2, 1)
        For Each box As TextBox In {Main.txtBegin, Main.txtCancel, Main.txtFinishMessage, Main.txtTitle, Main.txtExtractPathText, Main.txtExtractCancelText, Main.txtExtractDialogText, Main.txtExtractTitleText}
            ' The texts contain an ampersand and angle brackets, which XML text must escape, so
            ' the round trip also tests that escaping.
            box.Text = box.Name & " & <" & s & ">"
        Next
        ' Set one picks the given icon file and set two the default icon, so selected_icon differs
        ' between the sets as well.
        If first Then Main.SelectIcon(icon) Else Main.SelectDefaultIcon()
        Main.lvTasks.Items.Clear()
        Main.lvTasks.Items.Add("RunProgram=""" & s & ".exe""").Checked = first
        Main.lvTasks.Items.Add("Delete=""" & s & """").Checked = Not first
        Dim versions As ListView = Ctl(Of ListView)(Main, "lvVersionString")
        versions.Items.Clear()
        Dim row As ListViewItem = versions.Items.Add("CompanyName")
        row.SubItems.Add(s)
        row.Checked = first
    End Sub

    ''' <summary>Every saved setting as the form shows it.</summary>
    Private Function Settings() As String
        Dim values As New List(Of String) From {Main.txtInstallPath.Text, CStr(Main.cmbOverwriteMode.SelectedIndex), CStr(Main.cmbProgressPercent.SelectedIndex), Ctl(Of String)(Main, "selected_icon")}
        For Each check As CheckBox In {Main.chkTemporaryFolder, Main.chkAllowPathEdit, Main.chkShowProgress, Main.chkProgressDisableCancel, Main.chkSelfDelete, Main.chkCompressStub, Main.chkXPStyle, Main.chkHideTitleIcon,
                                       Main.chkPromptShowSFXIcon, Main.chkBegin, Main.chkCancel, Main.chkFinishMessage, Main.chkExtractPathShowIcon, Main.chkProgressShowIcon}
            values.Add(check.Name & "=" & check.Checked)
        Next
        For Each box As TextBox In {Main.txtBegin, Main.txtCancel, Main.txtFinishMessage, Main.txtTitle, Main.txtExtractPathText, Main.txtExtractCancelText, Main.txtExtractDialogText, Main.txtExtractTitleText}
            values.Add(box.Text)
        Next
        For Each row As ListViewItem In Main.lvTasks.Items.Cast(Of ListViewItem)().Concat(Ctl(Of ListView)(Main, "lvVersionString").Items.Cast(Of ListViewItem)())
            ' Each row becomes its sub-item texts joined by | followed by its checked state. For
            ' example, set one's version row gives CompanyName|one=True.
            values.Add(String.Join("|", row.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(x) x.Text)) & "=" & row.Checked)
        Next
        Return String.Join(vbLf, values)
    End Function

    <Fact>
    Public Sub SavedSettingsLoadBackIntoAChangedForm()
        Dim icon As String = Path.Combine(TempDir, "setup.ico")
        Using stream As FileStream = File.Create(icon)
            _7_ZIP_SFX_Maker.My.Resources.Resources.icoDefault.Save(stream)
        End Using
        Dim settingsFile As String = Path.Combine(TempDir, "settings.xml")
        Start()
        Fill(True, icon)
        Main.SaveXMLFile(settingsFile)
        Dim saved As String = Settings()

        Fill(False, icon)
        ' If Fill had left the form unchanged, the equal strings below would prove nothing; this
        ' assert rules that out.
        Assert.NotEqual(saved, Settings())
        Main.LoadXMLFile(settingsFile)
        Assert.Equal(saved, Settings())

        ' Attributes that a file leaves out take their defaults.
        File.WriteAllText(settingsFile, "<Settings><General><ExtractMode>Custom</ExtractMode><MessageBegin>Hi</MessageBegin></General></Settings>")
        Main.LoadXMLFile(settingsFile)
        ' The file names neither value, so C:\New Folder and path editing on are the defaults. The
        ' begin check box stays off even though the file gives a begin message.
        Assert.Equal("C:\New Folder", Main.txtInstallPath.Text)
        Assert.True(Main.chkAllowPathEdit.Checked)
        Assert.False(Main.chkBegin.Checked)
    End Sub

    <Fact>
    Public Sub QuickLoadListsThePresetsAndLoadsTheClickedOne()
        Dim config As String = Path.Combine(AppDir, "Config")
        Directory.CreateDirectory(Path.Combine(config, "Group"))
        File.WriteAllText(Path.Combine(config, "Top.xml"), "<Settings><General><ExtractMode>Temp</ExtractMode><TitleText>Top preset</TitleText></General></Settings>")
        File.WriteAllText(Path.Combine(config, "Group", "Inner.xml"), "<Settings><General><ExtractMode>Temp</ExtractMode><TitleText>Inner preset</TitleText></General></Settings>")
        Try
            Start()
            Dim quickLoad As ToolStripMenuItem = Ctl(Of ToolStripMenuItem)(Main, "miQuickLoad")
            ' The drop-down is opened first, so the assert sees the list as a user would on
            ' opening the menu.
            quickLoad.ShowDropDown()
            ' A folder and a file are listed by name without the .xml extension, Group before Top.
            Assert.Equal({"Group", "Top"}, quickLoad.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text).ToArray())
            Dim group As ToolStripMenuItem = CType(quickLoad.DropDownItems(0), ToolStripMenuItem)
            group.ShowDropDown()
            Assert.Equal({"Inner"}, group.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text).ToArray())
            group.DropDownItems(0).PerformClick()
            quickLoad.HideDropDown()
            Assert.Equal("Inner preset", Main.txtTitle.Text)
            ' The preset's Temp extract mode shows as the temporary-folder box being checked.
            Assert.True(Main.chkTemporaryFolder.Checked)
        Finally
            ' The cleanup is in Finally, so the presets leave the shared Config folder even when
            ' an assert fails.
            Directory.Delete(Path.Combine(config, "Group"), True)
            File.Delete(Path.Combine(config, "Top.xml"))
        End Try
    End Sub

End Class
