''' <summary>
''' Edits one RunProgram task string. On load it either fills defaults (no selected task) or
''' unescapes the selected task's text and splits it into the no-wait and hidden-console flags, the
''' quoted program and the arguments. OK validates the program, rebuilds and escapes the string in
''' the same layout, then adds a checked item to the main task list or overwrites the selected one.
''' The parsing in Load and the building in cmdOK must stay mirror images.
''' </summary>
Public Class frmRun

    ''' <summary>
    ''' Keeps addMenuItems from adding the variable menu entries more than once for this form
    ''' instance.
    ''' </summary>
    Dim menuAdded As Boolean = False

    Private Sub frmRun_Load(sender As Object, e As EventArgs) Handles Me.Load
        If SelectedTask Is Nothing Then
            txtProgram.Text = "%%T\"
            txtArgs.Text = ""
            chkNoWait.Checked = False
            chkHideConsoleWindows.Checked = False
        Else
            Dim parts As String()
            Dim t As String
            t = SelectedTask.Text
            ' Reverses cmdOK's escaping. Backslashes are restored first, then quotes, so
            ' RunProgram="nowait:\"C:\\a.exe\" -x" becomes nowait:"C:\a.exe" -x once the prefix
            ' and closing quote are removed.
            t = t.Replace("\\", "\").Replace("\""", """")
            t = t.Replace("RunProgram=""", "")
            t = t.Remove(t.Length - 1, 1)

            ' The flag is stripped wherever it appears in the text, not only at the start.
            If t.Contains("nowait:") Then
                t = t.Replace("nowait:", "")
                chkNoWait.Checked = True
            Else
                chkNoWait.Checked = False
            End If

            If t.Contains("hidcon:") Then
                t = t.Replace("hidcon:", "")
                chkHideConsoleWindows.Checked = True
            Else
                chkHideConsoleWindows.Checked = False
            End If

            ' The first quote-space ends the program; everything after it is the arguments.
            parts = Split(t, """ ", 2)
            If parts(0).Trim <> "" Then
                txtProgram.Text = parts(0).Replace("""", "").Trim
            Else
                txtProgram.Text = ""
            End If
            If (parts.Length = 2) Then
                txtArgs.Text = parts(1).Trim
            Else
                txtArgs.Text = ""
            End If
        End If
        If Not menuAdded Then
            addMenuItems(cmVar, txtProgram)
            menuAdded = True
        End If
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' Rejects a blank program or the unchanged default "%%T\".
        If txtProgram.Text.Trim = "" Or txtProgram.Text.Trim = "%%T\" Then
            MsgBox(GetLangString("2114"))
            Exit Sub
        End If

        Dim st As String = ""

        If chkNoWait.Checked Then
            st &= "nowait:"
        End If

        If chkHideConsoleWindows.Checked Then
            st &= "hidcon:"
        End If
        st &= """" & txtProgram.Text & """"
        If txtArgs.Text.Trim <> "" Then
            st &= " " & txtArgs.Text
        End If
        ' Backslashes are doubled before quotes are escaped, so the backslashes added for quotes
        ' are not doubled: nowait:"C:\a.exe" -x becomes nowait:\"C:\\a.exe\" -x.
        st = st.Replace("\", "\\").Replace("""", "\""")
        st = "RunProgram=""" & st & """"
        If SelectedTask Is Nothing Then
            With My.Forms.frmMain.lvTasks.Items.Add(st)
                .Checked = True
            End With
        Else
            SelectedTask.Text = st
        End If
        Me.Close()
    End Sub

    Private Sub cmVar_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmVar.Opening
        Dim cms As ContextMenuStrip = CType(sender, ContextMenuStrip)
        ' Records which text box opened the menu.
        ParentTextBox = CType(cms.SourceControl, TextBox)
    End Sub

End Class
