''' <summary>
''' Drives the Tasks tab through its editor dialogs. AddTask and EditTask queue answers with Answer
''' before the click or double-click that shows a modal form. The queued action then fills or checks
''' the editor and presses its accept button inside the dialog's message loop. Expected task lines
''' use the config syntax, in which backslashes and quotes are escaped with a backslash. The tests
''' cover adding, editing in place, drag reordering, removing and a text box's variables menu.
''' </summary>
Public Class TaskTests
    Inherits ProgramTest

    ''' <summary>
    ''' Shortcut fields are separated by commas and all but the first are in braces; the path is the
    ''' second field and the name the sixth. The edit test reads the first field Du back as desktop
    ''' and all users.
    ''' </summary>
    Private Const ShortcutTask As String = "Shortcut=""Du,{%%T\\app.exe},{},{},{},{App},{},{},{}"""
    ''' <summary>
    ''' Inside the quoted value, a backslash escapes both the backslashes of the path and the quotes
    ''' around the program path.
    ''' </summary>
    Private Const RunTask As String = "RunProgram=""\""%%T\\setup.exe\"" /s"""
    Private Const DeleteTask As String = "Delete=""%%T\\temp"""
    Private Const VariableTask As String = "SetEnvironment=""APP=C:\\App"""

    ''' <summary>The task lines as the list shows them, in order.</summary>
    Private Function TaskLines() As String()
        Return Main.lvTasks.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    ''' <summary>Add task: chooses the type in frmAddTask, then fills the editor that it opens.</summary>
    Private Sub AddTask(ByVal type As RadioButton, ByVal editor As Form, ByVal fill As Action)
        ' Both answers are registered before the click because each runs only when its form is
        ' shown: first frmAddTask, then the editor it leads to.
        Answer(Forms.frmAddTask, Sub()
                                     type.Checked = True
                                     Forms.frmAddTask.cmdOK.PerformClick()
                                 End Sub)
        Answer(editor, Sub()
                           fill()
                           CType(editor.AcceptButton, Button).PerformClick()
                       End Sub)
        ' Button.PerformClick clicks only a button that can be selected, and a button on a hidden
        ' tab cannot be, so the Tasks tab is shown first.
        Main.tcMain.SelectedTab = Ctl(Of TabPage)(Main, "tabTasks")
        Ctl(Of Button)(Main, "cmdAddTask").PerformClick()
    End Sub

    <Fact>
    Public Sub AddTaskAddsACheckedLineOfEachType()
        Start()
        AddTask(Forms.frmAddTask.optShortcut, Forms.frmShortcut, Sub()
                                                                     Forms.frmShortcut.txtSource.Text = "%%T\app.exe"
                                                                     Forms.frmShortcut.txtName.Text = "App"
                                                                 End Sub)
        AddTask(Forms.frmAddTask.optRunProgram, Forms.frmRun, Sub()
                                                                  Forms.frmRun.txtProgram.Text = "%%T\setup.exe"
                                                                  Forms.frmRun.txtArgs.Text = "/s"
                                                              End Sub)
        AddTask(Forms.frmAddTask.optDelete, Forms.frmDelete, Sub() Forms.frmDelete.txtDelete.Text = "%%T\temp")
        AddTask(Forms.frmAddTask.optSetEnvVar, Forms.frmVariables, Sub()
                                                                       Forms.frmVariables.txtVarName.Text = "APP"
                                                                       Forms.frmVariables.txtVarValue.Text = "C:\App"
                                                                   End Sub)

        ' The four lines are appended in the order the tasks were added, and their %%T paths are
        ' written with doubled backslashes.
        Assert.Equal({ShortcutTask, RunTask, DeleteTask, VariableTask}, TaskLines())
        Assert.All(Main.lvTasks.Items.Cast(Of ListViewItem)(), Sub(i) Assert.True(i.Checked))
    End Sub

    ''' <summary>Double-clicks the task at index; the editor it opens is checked and edited by answer.</summary>
    Private Sub EditTask(ByVal index As Integer, ByVal editor As Form, ByVal answer As Action)
        Main.tcMain.SelectedTab = Ctl(Of TabPage)(Main, "tabTasks")
        ' Clearing first leaves exactly the target row selected, and that is the row the
        ' double-click edits.
        Main.lvTasks.SelectedItems.Clear()
        Main.lvTasks.Items(index).Selected = True
        Me.Answer(editor, Sub()
                              answer()
                              CType(editor.AcceptButton, Button).PerformClick()
                          End Sub)
        ' The double-click goes through the list's protected OnDoubleClick, and the queued answer
        ' runs once the editor is shown.
        Raise(Main.lvTasks, "OnDoubleClick", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub DoubleClickEditsTheTaskInPlace()
        Start()
        ' The run task carries the nowait and hidcon prefixes, which the editor shows as its two
        ' check boxes.
        For Each task As String In {ShortcutTask, "RunProgram=""nowait:hidcon:\""%%T\\setup.exe\"" /s""", DeleteTask, VariableTask}
            Main.lvTasks.Items.Add(task)
        Next

        EditTask(0, Forms.frmShortcut, Sub()
                                           Assert.Equal("%%T\app.exe", Forms.frmShortcut.txtSource.Text)
                                           Assert.Equal("App", Forms.frmShortcut.txtName.Text)
                                           Assert.True(Forms.frmShortcut.optDesktop.Checked)
                                           Assert.True(Forms.frmShortcut.optUsersAll.Checked)
                                           Forms.frmShortcut.optStartMenu.Checked = True
                                           Forms.frmShortcut.optUsersCurrent.Checked = True
                                       End Sub)
        EditTask(1, Forms.frmRun, Sub()
                                      Assert.Equal("%%T\setup.exe", Forms.frmRun.txtProgram.Text)
                                      Assert.Equal("/s", Forms.frmRun.txtArgs.Text)
                                      Assert.True(Forms.frmRun.chkNoWait.Checked)
                                      Assert.True(Forms.frmRun.chkHideConsoleWindows.Checked)
                                      Forms.frmRun.chkNoWait.Checked = False
                                  End Sub)
        EditTask(2, Forms.frmDelete, Sub()
                                         Assert.Equal("%%T\temp", Forms.frmDelete.txtDelete.Text)
                                         ' A path with quotes is saved with each quote escaped by
                                         ' a backslash, as the expected Delete line shows.
                                         Forms.frmDelete.txtDelete.Text = "%%T\""old"""
                                     End Sub)
        EditTask(3, Forms.frmVariables, Sub()
                                            Assert.Equal("APP", Forms.frmVariables.txtVarName.Text)
                                            Assert.Equal("C:\App", Forms.frmVariables.txtVarValue.Text)
                                            Forms.frmVariables.txtVarValue.Text = "D:\App"
                                        End Sub)

        ' Only the edited parts change: the shortcut's Du becomes S, nowait is dropped while
        ' hidcon stays, and the new delete path and variable value are written.
        Assert.Equal({"Shortcut=""S,{%%T\\app.exe},{},{},{},{App},{},{},{}""", "RunProgram=""hidcon:\""%%T\\setup.exe\"" /s""", "Delete=""%%T\\\""old\""""", "SetEnvironment=""APP=D:\\App"""}, TaskLines())

        ' Two quoted arguments, and shortcut fields that hold commas, come back whole and are saved unchanged.
        Dim run As String = "RunProgram=""\""%%T\\copy.exe\"" \""a b.txt\"" \""c.txt\"""""
        Dim shortcut As String = "Shortcut=""Du,{%%T\\app.exe},{-x,y},{},{Tools, extra},{App, Pro},{},{},{}"""
        Main.lvTasks.Items.Add(run)
        Main.lvTasks.Items.Add(shortcut)
        Dim shown As String = ""
        ' Each answer only reads a box into shown, so pressing OK saves the task with nothing
        ' changed.
        EditTask(4, Forms.frmRun, Sub() shown = Forms.frmRun.txtArgs.Text)
        EditTask(5, Forms.frmShortcut, Sub() shown &= "|" & Forms.frmShortcut.txtArgs.Text & "|" & Forms.frmShortcut.txtDescription.Text & "|" & Forms.frmShortcut.txtName.Text)
        Assert.Equal("""a b.txt"" ""c.txt""|-x,y|Tools, extra|App, Pro", shown)
        ' Skip(4) leaves the two added rows, which must equal their original strings after the
        ' editors saved them.
        Assert.Equal({run, shortcut}, TaskLines().Skip(4))
    End Sub

    Private Sub DragOnto(ByVal rows As Integer(), ByVal target As Integer)
        Main.lvTasks.SelectedItems.Clear()
        For Each row As Integer In rows
            Main.lvTasks.Items(row).Selected = True
        Next
        ' The drop point is the target row's top-left corner plus 2 pixels, in screen coordinates
        ' as DragEventArgs carries them.
        Dim drop As Point = Main.lvTasks.PointToScreen(Main.lvTasks.Items(target).Bounds.Location + New Size(2, 2))
        Raise(Main.lvTasks, "OnDragDrop", New DragEventArgs(New DataObject(Main.lvTasks.SelectedItems), 0, drop.X, drop.Y, DragDropEffects.Move, DragDropEffects.Move))
    End Sub

    <Fact>
    Public Sub RemoveClearDragAndVariablesMenu()
        Start()
        For Each task As String In {"A", "B", "C"}
            ' B is left unchecked, so a moved row can be checked for keeping its own state.
            Main.lvTasks.Items.Add(task).Checked = (task <> "B")
        Next
        Main.tcMain.SelectedTab = Ctl(Of TabPage)(Main, "tabTasks")
        Application.DoEvents()

        ' Dragging the selected C onto A moves it there; two rows dragged down stay together, in order.
        DragOnto({2}, 0)
        Assert.Equal({"C", "A", "B"}, TaskLines())
        Assert.True(Main.lvTasks.Items(0).Checked)
        Main.lvTasks.Items.Add("D")
        ' Rows C and A are dropped on D's row and land before it, which gives B, C, A, D.
        DragOnto({0, 1}, 3)
        Assert.Equal({"B", "C", "A", "D"}, TaskLines())

        Main.lvTasks.SelectedItems.Clear()
        Main.lvTasks.Items(1).Selected = True
        Main.lvTasks.Items(2).Selected = True
        ' C and A are removed together, leaving B and D.
        Ctl(Of Button)(Main, "cmdRemoveTask").PerformClick()
        Assert.Equal({"B", "D"}, TaskLines())
        Ctl(Of Button)(Main, "cmdClearTasks").PerformClick()
        Assert.Equal(0, Main.lvTasks.Items.Count)

        ' The variables menu of a text box puts its variable in place of the selection.
        Main.tcMain.SelectedTab = Main.tabDialogs
        Main.tcDialogs.SelectedTab = Main.tabGeneral
        Main.txtInstallPath.Text = "C:\x\y"
        ' Select(3, 1) selects the x in C:\x\y, and the chosen variable replaces it.
        Main.txtInstallPath.Select(3, 1)
        ' A right-click reaches the box as WM_CONTEXTMENU, at screen point (-1, -1) here.
        Dim rightClick As Message = Message.Create(Main.txtInstallPath.Handle, &H7B, Main.txtInstallPath.Handle, New IntPtr(-1))
        ' The box's own menu would run its own message loop; this ends it, so the test fails instead of waiting.
        Main.BeginInvoke(Sub() If Not Main.cmVar.Visible Then Application.ExitThread())
        ' The message is passed to the box's WndProc directly, as if Windows had sent it.
        GetType(TextBox).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main.txtInstallPath, {rightClick})
        Application.DoEvents()
        Assert.True(Main.cmVar.Visible)
        ' Menu items carry their variable in Tag, so the %ProgramFiles% item is found by its Tag
        ' rather than by its caption.
        Main.cmVar.Items.Cast(Of ToolStripItem)().First(Function(i) CStr(i.Tag) = "%ProgramFiles%").PerformClick()
        Main.cmVar.Close()
        Assert.Equal("C:\%ProgramFiles%\y", Main.txtInstallPath.Text)
    End Sub

End Class
