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
    Friend ReadOnly Forms As _7_ZIP_SFX_Maker.My.MyProject.MyForms = _7_ZIP_SFX_Maker.My.MyProject.Forms

    Public Sub New()
        Directory.CreateDirectory(TempDir)
    End Sub

    Protected Sub Start(ParamArray args As String())
        Dim app = _7_ZIP_SFX_Maker.My.MyProject.Application
        GetType(ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(app, New ReadOnlyCollection(Of String)(args))
        Main = Forms.frmMain
        Main.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>A control, component or field that the form declares Private.</summary>
    Protected Function Ctl(Of T)(ByVal form As Object, ByVal name As String) As T
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
        Dim p As PropertyInfo = form.GetType().GetProperty(name, flags)
        If p IsNot Nothing Then Return CType(p.GetValue(form), T)
        Return CType(form.GetType().GetField(name, flags).GetValue(form), T)
    End Function

    ''' <summary>Calls a protected On... method, as the control does when the user acts.</summary>
    Protected Sub Raise(ByVal target As Object, ByVal method As String, ByVal args As EventArgs)
        Dim m As MethodInfo = Nothing
        Dim t As Type = target.GetType()
        While m Is Nothing
            m = t.GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing)
            t = t.BaseType
        End While
        m.Invoke(target, {args})
    End Sub

    ''' <summary>Answers the next modal showing of a dialog: once it is shown, its message loop runs the action.</summary>
    Protected Sub Answer(ByVal dialog As Form, ByVal action As Action)
        Dim handler As EventHandler = Nothing
        handler = Sub(sender, e)
                      RemoveHandler dialog.Shown, handler
                      dialog.BeginInvoke(action)
                  End Sub
        AddHandler dialog.Shown, handler
    End Sub

    ''' <summary>Makes a 7z archive of one small text file with p7zip's 7z.</summary>
    Protected Function MakeArchive(ByVal name As String) As String
        Dim content As String = Path.Combine(TempDir, name & ".txt")
        File.WriteAllText(content, "content of " & name)
        Dim archive As String = Path.Combine(TempDir, name & ".7z")
        _7_ZIP_SFX_Maker.modCommon.ExecuteAndCaptureConsoleOutput("7z", "a -t7z """ & archive & """ """ & content & """")
        Return archive
    End Function

    ''' <summary>Closes the program: its forms are disposed, as at the end of a run.</summary>
    Protected Sub CloseForms()
        With Forms
            .frmMain = Nothing
            .frmRun = Nothing
            .frmDelete = Nothing
            .frmShortcut = Nothing
            .frmVariables = Nothing
            .frmAddTask = Nothing
        End With
        _7_ZIP_SFX_Maker.modMain.SelectedTask = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseForms()
        If Directory.Exists(TempDir) Then Directory.Delete(TempDir, True)
    End Sub
End Class
