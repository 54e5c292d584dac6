''' <summary>
''' Edits one Delete task line of frmMain's task list. Load either strips the Delete="..." wrapper
''' and the escaping from SelectedTask's text, or puts in a default when SelectedTask is Nothing. OK
''' escapes the text, wraps it again, then adds it as a new checked item or overwrites
''' SelectedTask's text.
''' </summary>
Public Class frmDelete

    Dim menuAdded As Boolean = False

    Private Sub frmDelete_Load(sender As Object, e As EventArgs) Handles Me.Load
        If SelectedTask Is Nothing Then
            txtDelete.Text = "%%T\"
        Else
            Dim t As String
            t = SelectedTask.Text
            ' Reverses the escaping that cmdOK_Click applies before the prefix is removed, so
            ' Delete="C:\\x" ends up as C:\x.
            t = t.Replace("\\", "\").Replace("\""", """")
            t = t.Replace("Delete=""", "")
            ' Drops the closing quote of the value.
            txtDelete.Text = t.Remove(t.Length - 1, 1)
        End If
        ' The flag limits addMenuItems to one call per form instance, however many times Load
        ' runs.
        If Not menuAdded Then
            addMenuItems(cmVar, txtDelete)
            menuAdded = True
        End If
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        If txtDelete.Text.Trim = "" Then
            MsgBox(GetLangString("2115"))
            Exit Sub
        End If

        ' Backslashes are doubled before quotes are escaped, as in frmRun.
        Dim st As String = txtDelete.Text.Replace("\", "\\").Replace("""", "\""")
        ' For the text C:\a"b this gives Delete="C:\\a\"b".
        st = "Delete=""" & st & """"
        If SelectedTask Is Nothing Then
            My.Forms.frmMain.lvTasks.Items.Add(st).Checked = True
        Else
            SelectedTask.Text = st
        End If
        Me.Close()
    End Sub

    Private Sub cmVar_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmVar.Opening
        Dim cms As ContextMenuStrip = CType(sender, ContextMenuStrip)
        ParentTextBox = CType(cms.SourceControl, TextBox)
    End Sub

End Class
