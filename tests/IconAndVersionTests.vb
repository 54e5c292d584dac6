''' <summary>
''' Covers two tabs of the main form. The icon test saves the built-in default icon as setup.ico in
''' the program's Resources folder. After start, the preview uses the default image list and no icon
''' path is recorded; choosing the file on the Icon tab switches the preview to the icons list and
''' records its path. The version test builds three version strings, edits two and removes one, then
''' checks that prepareSFX writes only the checked ones into versionInfo.rc.
''' </summary>
Public Class IconAndVersionTests
    Inherits ProgramTest

    <Fact>
    Public Sub IconsInResourcesAreListedAndTheChosenOneIsTheStubIcon()
        Dim icon As String = Path.Combine(AppDir, "Resources", "setup.ico")
        Using stream As FileStream = File.Create(icon)
            _7_ZIP_SFX_Maker.My.Resources.Resources.icoDefault.Save(stream)
        End Using
        Try
            Start()
            ' selected_icon is the icon file that prepareStub hands to ResHacker.
            Assert.Same(Ctl(Of ImageList)(Main, "imglDefaultIcon"), Main.lvSelectedIcon.LargeImageList)
            Assert.Equal("", Ctl(Of String)(Main, "selected_icon"))

            Main.tcMain.SelectedTab = Main.tabIcon
            ' Rows of lvIcons carry their file path in Tag, so Single finds the file written above
            ' and fails if it is missing or listed twice.
            Dim item As ListViewItem = Main.lvIcons.Items.Cast(Of ListViewItem)().Single(Function(i) CStr(i.Tag) = icon)
            item.Selected = True
            Assert.Same(Ctl(Of ImageList)(Main, "imglIcons"), Main.lvSelectedIcon.LargeImageList)
            Assert.Equal(item.ImageIndex, Main.lvSelectedIcon.Items(0).ImageIndex)
            Assert.Equal(icon, Ctl(Of String)(Main, "selected_icon"))
        Finally
            CloseForms()
            ' This runs in Finally, after the forms are closed, so the shared Resources folder
            ' loses the file even when an assert fails.
            File.Delete(icon)
        End Try
    End Sub

    <Fact>
    Public Sub VersionStringsAreEditedAndTheCheckedOnesReachTheResourceScript()
        Start()
        Main.tcMain.SelectedTab = Ctl(Of TabPage)(Main, "tabVersionInfo")
        Dim versions As ListView = Ctl(Of ListView)(Main, "lvVersionString")
        Dim fieldName As TextBox = Ctl(Of TextBox)(Main, "txtFieldName"), fieldValue As TextBox = Ctl(Of TextBox)(Main, "txtFieldValue")
        Ctl(Of Button)(Main, "cmdVersionStringClear").PerformClick()
        Assert.Equal(0, versions.Items.Count)
        For i As Integer = 1 To 3
            Ctl(Of Button)(Main, "cmdVersionStringAdd").PerformClick()
        Next
        Dim rows As ListViewItem() = versions.Items.Cast(Of ListViewItem)().ToArray()
        Assert.Equal(3, rows.Length)

        rows(0).Selected = True
        Assert.Equal("New Field", fieldName.Text)
        Assert.Equal("(Edit this)", fieldValue.Text)
        fieldName.Text = "CompanyName"
        fieldValue.Text = "Example Ltd"
        versions.SelectedItems.Clear()
        rows(1).Selected = True
        fieldName.Text = "ProductName"
        versions.SelectedItems.Clear()
        rows(2).Selected = True
        Ctl(Of Button)(Main, "cmdVersionStringRemove").PerformClick()
        ' The remaining rows are sorted before comparing, so their order is not checked. The
        ' ProductName row keeps its default value because only its name was edited.
        Assert.Equal({"CompanyName|Example Ltd", "ProductName|(Edit this)"}, versions.Items.Cast(Of ListViewItem)().Select(Function(r) r.Text & "|" & r.SubItems(1).Text).OrderBy(Function(t) t).ToArray())

        rows(0).Checked = True
        rows(1).Checked = False
        Main.prepareSFX()
        Dim script As String = File.ReadAllText(Path.Combine(AppDir, "Resources", "versionInfo.rc"))
        Main.deleteTemp()
        Assert.Contains("VALUE ""CompanyName"", ""Example Ltd""", script)
        Assert.DoesNotContain("ProductName", script)
        Assert.DoesNotContain("%VERSIONSTRINGS%", script)
    End Sub

End Class
