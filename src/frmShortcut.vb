' Edits one shortcut task, stored as a single line of text of the form Shortcut="...". On load,
' the form either resets its fields to defaults or splits the text of SelectedTask back into
' option buttons and text boxes. On OK, it rebuilds the line from the controls and either adds it
' as a new checked item in frmMain's task list or overwrites SelectedTask. The parser in Load and
' the builder in cmdOK_Click must agree on field order and escaping.
Option Strict On
Option Explicit On
Imports System.ComponentModel

Public Class frmShortcut
    Dim menuAdded As Boolean = False
    Private Sub frmShortcut_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If SelectedTask Is Nothing Then
            optDesktop.Checked = True
            optUsersAll.Checked = True
            txtArgs.Text = ""
            txtDescription.Text = ""
            txtFolder.Text = ""
            txtIconFile.Text = ""
            txtIconIndex.Text = ""
            txtName.Text = ""
            txtSource.Text = "%%T\"
            txtWorkDir.Text = ""
        Else
            Dim ShortcutString As String = SelectedTask.Text
            ' Strips the Shortcut=" prefix, and the next line drops the closing quote, so
            ' Shortcut="Du,{x},..." becomes Du,{x},... with field(0) = "Du".
            ShortcutString = ShortcutString.Replace("Shortcut=" & Chr(34), "")
            ShortcutString = ShortcutString.Remove(ShortcutString.Length - 1, 1)
            ' Fields are read by position, so this order must match the order written in
            ' cmdOK_Click: location, source, arguments, folder, description, name, working
            ' directory, icon file, icon index.
            ' Every field after the first is in braces, so a comma inside a field does not split it.
            Dim field As String() = Split(ShortcutString, ",{")
            ' Removing "u" leaves only the location letter, so "Du" selects Desktop. An unknown
            ' letter leaves the location options as they were.
            Select Case field(0).Replace("u", "")
                Case "P"
                    optPrograms.Checked = True
                Case "D"
                    optDesktop.Checked = True
                Case "S"
                    optStartMenu.Checked = True
                Case "T"
                    optStartup.Checked = True
            End Select
            If field(0).Contains("u") Then
                optUsersAll.Checked = True
            Else
                optUsersCurrent.Checked = True
            End If

            ' Reverses the escaping from cmdOK_Click, so C:\\a\"b becomes C:\a"b again. Only the
            ' source field is escaped, so only it is unescaped.
            txtSource.Text = field(1).Replace("{", "").Replace("}", "").Replace("\\", "\").Replace("\" & Chr(34), Chr(34))
            txtArgs.Text = field(2).Replace("{", "").Replace("}", "")
            txtFolder.Text = field(3).Replace("{", "").Replace("}", "")
            txtDescription.Text = field(4).Replace("{", "").Replace("}", "")
            txtName.Text = field(5).Replace("{", "").Replace("}", "")
            txtWorkDir.Text = field(6).Replace("{", "").Replace("}", "")
            txtIconFile.Text = field(7).Replace("{", "").Replace("}", "")
            txtIconIndex.Text = field(8).Replace("{", "").Replace("}", "")
        End If

        ' The flag stops the variable menu items from being added a second time if Load runs again
        ' on the same instance.
        If menuAdded = False Then
            modMain.addMenuItems(cmVar, txtSource)
            menuAdded = True
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' "%%T\" is the default that Load puts in for a new task, so leaving it unchanged counts
        ' as no source.
        If (txtSource.Text.Trim = "" Or txtSource.Text.Trim = "%%T\") Then
            MsgBox(modMain.GetLangString("2116"))
            Exit Sub
        End If
        Dim Task As String = ""
        Task &= "Shortcut="
        Task &= Chr(34)
        If optDesktop.Checked Then
            Task &= "D"
        ElseIf optStartMenu.Checked Then
            Task &= "S"
        ElseIf optPrograms.Checked Then
            Task &= "P"
        ElseIf optStartup.Checked Then
            Task &= "T"
        End If

        If optUsersAll.Checked Then
            Task &= "u"
        End If

        ' Escapes backslashes first and then quotes, so an entered C:\a"b is stored as C:\\a\"b.
        ' In the reverse order, the backslashes added for the quotes would be doubled too.
        Task &= (",{" & txtSource.Text & "}").Replace("\", "\\").Replace(Chr(34), "\" & Chr(34))
        Task &= ",{" & txtArgs.Text & "}"
        Task &= ",{" & txtFolder.Text & "}"
        Task &= ",{" & txtDescription.Text & "}"
        Task &= ",{" & txtName.Text & "}"
        Task &= ",{" & txtWorkDir.Text & "}"
        Task &= ",{" & txtIconFile.Text & "}"
        Task &= ",{" & txtIconIndex.Text & "}"
        Task &= Chr(34)

        If SelectedTask Is Nothing Then
            frmMain.lvTasks.Items.Add(Task).Checked = True
        Else
            SelectedTask.Text = Task
        End If
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmVar_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmVar.Opening
        Dim tmpMenu As ContextMenuStrip = CType(sender, ContextMenuStrip)
        ' Records which text box the menu was opened over. The cast assumes that every control
        ' using cmVar is a TextBox.
        ParentTextBox = CType(tmpMenu.SourceControl, TextBox)
    End Sub

End Class
