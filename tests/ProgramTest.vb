Imports System.Collections.ObjectModel
Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's main form as the program does (My.Forms, with the command line the test
''' gives) and disposes the forms after each test.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected ReadOnly AppDir As String = _7_ZIP_SFX_Maker.My.MyProject.Application.Info.DirectoryPath
    Protected ReadOnly TempDir As String = Path.Combine(Path.GetTempPath(), "sfxtest-" & Guid.NewGuid().ToString("N"))
    Protected Main As frmMain

    Public Sub New()
        Directory.CreateDirectory(TempDir)
    End Sub

    Protected Function Start(ParamArray args As String()) As frmMain
        Dim app = _7_ZIP_SFX_Maker.My.MyProject.Application
        GetType(ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(app, New ReadOnlyCollection(Of String)(args))
        Main = _7_ZIP_SFX_Maker.My.MyProject.Forms.frmMain
        Main.Show()
        Application.DoEvents()
        Return Main
    End Function

    ''' <summary>A control or component that the form declares Private.</summary>
    Protected Function Ctl(Of T)(ByVal form As Object, ByVal name As String) As T
        Return CType(form.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(form), T)
    End Function

    ''' <summary>Makes a 7z archive of one small text file with p7zip's 7z.</summary>
    Protected Function MakeArchive(ByVal name As String) As String
        Dim content As String = Path.Combine(TempDir, name & ".txt")
        File.WriteAllText(content, "content of " & name)
        Dim archive As String = Path.Combine(TempDir, name & ".7z")
        Run("7z", "a -t7z """ & archive & """ """ & content & """")
        Return archive
    End Function

    Protected Function Run(ByVal program As String, ByVal args As String) As String
        Dim p As New Process()
        p.StartInfo = New ProcessStartInfo(program, args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        p.Start()
        Dim output As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        With _7_ZIP_SFX_Maker.My.MyProject.Forms
            .frmMain = Nothing
            .frmRun = Nothing
            .frmDelete = Nothing
            .frmShortcut = Nothing
            .frmVariables = Nothing
            .frmAddTask = Nothing
        End With
        _7_ZIP_SFX_Maker.modMain.SelectedTask = Nothing
        If Directory.Exists(TempDir) Then Directory.Delete(TempDir, True)
    End Sub
End Class
