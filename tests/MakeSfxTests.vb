''' <summary>
''' Runs the SFX build and the config writer of the main form. The first test checks the output file
''' byte by byte: the stub, then a UTF-8 config block, then the archive. A missing archive marks its
''' row cancelled and writes no file. The last test reads config.txt after each change of the dialog
''' options.
''' </summary>
Public Class MakeSfxTests
    Inherits ProgramTest

    <Fact>
    Public Sub MakeSfxJoinsStubConfigAndArchive()
        Dim archive As String = MakeArchive("setup")
        Start(archive)
        Main.txtTitle.Text = "My Setup"
        Main.chkBegin.Checked = True
        Main.txtBegin.Text = "Install now?"
        Main.lvTasks.Items.Add("RunProgram=""setup.exe""").Checked = True
        Main.lvTasks.Items.Add("Delete=""old.txt""").Checked = False

        Main.cmdMakeSFX.PerformClick()

        Dim sfx As String = Path.Combine(TempDir, "setup.sfx.exe")
        Dim bytes As Byte() = File.ReadAllBytes(sfx)
        Dim stub As Byte() = File.ReadAllBytes(Path.Combine(AppDir, "Resources", "7ZSD.sfx"))
        Dim archiveBytes As Byte() = File.ReadAllBytes(archive)
        Assert.Equal(stub, bytes.Take(stub.Length).ToArray())
        Assert.Equal(archiveBytes, bytes.Skip(bytes.Length - archiveBytes.Length).ToArray())
        ' The config is whatever lies between the stub and the archive. For example, with a
        ' 1000-byte stub, a 200-byte archive and a 1500-byte file, bytes 1000 to 1299 are decoded.
        Dim config As String = System.Text.Encoding.UTF8.GetString(bytes, stub.Length, bytes.Length - stub.Length - archiveBytes.Length)
        ' The UTF-8 byte order mark at the start of the block decodes to U+FEFF, so the expected
        ' text begins with that character.
        Assert.StartsWith(ChrW(&HFEFF) & ";!@Install@!UTF-8!" & vbCrLf, config)
        Assert.EndsWith(vbCrLf & ";!@InstallEnd@!", config)
        Assert.Contains("Title=""My Setup""" & vbCrLf, config)
        Assert.Contains("BeginPrompt=""Install now?""" & vbCrLf, config)
        Assert.Contains("RunProgram=""setup.exe""" & vbCrLf, config)
        Assert.DoesNotContain("Delete=""old.txt""", config)
        Assert.Equal("pngCheck", Main.lvFiles.Items(0).ImageKey)
        ' Listing the SFX with 7z shows that the archive can still be read behind the stub and
        ' config.
        Assert.Contains("setup.txt", _7_ZIP_SFX_Maker.modCommon.ExecuteAndCaptureConsoleOutput("7z", "l """ & sfx & """"))
    End Sub

    <Fact>
    Public Sub MissingArchiveEndsCancelledWithoutSfx()
        Dim archive As String = Path.Combine(TempDir, "missing.7z")
        Start(archive)
        Main.cmdMakeSFX.PerformClick()
        Assert.Equal("pngCancel", Main.lvFiles.Items(0).ImageKey)
        Assert.False(File.Exists(Path.Combine(TempDir, "missing.sfx.exe")))
    End Sub

    Private Function ConfigLines() As String()
        Main.prepareConfigFile()
        Return File.ReadAllLines(Path.Combine(AppDir, "config.txt"))
    End Function

    <Fact>
    Public Sub ConfigFileFlagsAndProgressLines()
        Start()
        ' Defaults: progress shown, XP styles and path editing on.
        Assert.Contains("Progress=""yes""", ConfigLines())
        Assert.Contains("GUIFlags=""8+128""", ConfigLines())

        Main.cmbProgressPercent.SelectedIndex = 1
        For Each check As CheckBox In {Main.chkProgressShowIcon, Main.chkCancel, Main.chkHideTitleIcon, Main.chkExtractPathShowIcon, Main.chkPromptShowSFXIcon}
            check.Checked = True
        Next
        ' Percent choice 1 adds 1, the five check boxes add 32, 256, 512, 1024 and 2048 between
        ' them, and the defaults keep 8+128. The order of the terms is part of the check.
        Assert.Contains("GUIFlags=""1+32+8+128+256+512+1024+2048""", ConfigLines())

        For Each check As CheckBox In {Main.chkProgressShowIcon, Main.chkCancel, Main.chkHideTitleIcon, Main.chkExtractPathShowIcon, Main.chkPromptShowSFXIcon, Main.chkXPStyle, Main.chkAllowPathEdit}
            check.Checked = False
        Next
        Main.cmbProgressPercent.SelectedIndex = 2
        Assert.Contains("GUIFlags=""2""", ConfigLines())
        Main.cmbProgressPercent.SelectedIndex = 0
        ' With every option off and percent choice 0 the flag list is empty, yet the GUIFlags line
        ' is still written.
        Assert.Contains("GUIFlags=""""", ConfigLines())

        Main.chkProgressDisableCancel.Checked = True
        Dim lines As String() = ConfigLines()
        Assert.Contains("GUIMode=""1""", lines)
        Assert.DoesNotContain(lines, Function(l) l.StartsWith("Progress="))

        ' Hidden progress wins over the disabled cancel button.
        Main.chkShowProgress.Checked = False
        lines = ConfigLines()
        Assert.Contains("Progress=""no""", lines)
        Assert.DoesNotContain(lines, Function(l) l.StartsWith("GUIMode="))
    End Sub

End Class
