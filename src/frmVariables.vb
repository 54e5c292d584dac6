''' <summary>
''' Edits one task line of the form SetEnvironment="NAME=VALUE". On load, an existing
''' modMain.SelectedTask is parsed back into name and value, and a missing one leaves both fields
''' empty. OK rebuilds the line with the value escaped, then either adds a new checked item to
''' frmMain's task list or overwrites the selected item's text.
''' </summary>
Public Class frmVariables

    Private Sub frmVariables_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If modMain.SelectedTask Is Nothing Then
            txtVarName.Text = ""
            txtVarValue.Text = ""
        Else
            Dim strVar As String = modMain.SelectedTask.Text
            Dim strBuffer() As String
            strVar = strVar.Replace("SetEnvironment=""", "")
            ' Drops the closing quote that cmdOK_Click appends after the value.
            strVar = strVar.Remove(strVar.Length - 1, 1)
            ' A limit of 2 splits only at the first "=", so "A=b=c" gives the name "A" and the
            ' value "b=c".
            strBuffer = Split(strVar, "=", 2)
            txtVarName.Text = strBuffer(0)
            txtVarValue.Text = strBuffer(1).Replace("\\", "\").Replace("\""", """")
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Only the name must be non-blank; an empty value is still saved.
        If txtVarName.Text.Trim = "" Then
            MsgBox(modMain.GetLangString("2117"))
            Exit Sub
        Else
            Dim strVar As String = ""
            strVar += "SetEnvironment="
            strVar += """"
            strVar += txtVarName.Text
            ' Backslashes are doubled before quotes are escaped, so the backslash added before a
            ' quote is not doubled again: C:\a"b becomes C:\\a\"b.
            strVar += "=" + txtVarValue.Text.Replace("\", "\\").Replace("""", "\""")
            strVar += """"

            If modMain.SelectedTask Is Nothing Then
                frmMain.lvTasks.Items.Add(strVar).Checked = True
            Else
                modMain.SelectedTask.Text = strVar
            End If
            Me.Close()
        End If
    End Sub
End Class
