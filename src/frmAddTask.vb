Public Class frmAddTask

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the editor of the chosen task type. SelectedTask is Nothing here, so the editor adds a
    ''' new checked task.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Me.Close()
        If optShortcut.Checked Then
            frmShortcut.ShowDialog()
        ElseIf optRunProgram.Checked Then
            frmRun.ShowDialog()
        ElseIf optDelete.Checked Then
            frmDelete.ShowDialog()
        Else
            frmVariables.ShowDialog()
        End If
    End Sub

End Class
