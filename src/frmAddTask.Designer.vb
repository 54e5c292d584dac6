<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddTask
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpTask = New System.Windows.Forms.GroupBox()
        Me.optShortcut = New System.Windows.Forms.RadioButton()
        Me.optRunProgram = New System.Windows.Forms.RadioButton()
        Me.optDelete = New System.Windows.Forms.RadioButton()
        Me.optSetEnvVar = New System.Windows.Forms.RadioButton()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.grpTask.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpTask
        '
        Me.grpTask.Controls.Add(Me.optShortcut)
        Me.grpTask.Controls.Add(Me.optRunProgram)
        Me.grpTask.Controls.Add(Me.optDelete)
        Me.grpTask.Controls.Add(Me.optSetEnvVar)
        Me.grpTask.Location = New System.Drawing.Point(5, 5)
        Me.grpTask.Name = "grpTask"
        Me.grpTask.Size = New System.Drawing.Size(250, 120)
        Me.grpTask.TabIndex = 0
        Me.grpTask.TabStop = False
        Me.grpTask.Text = "Task"
        '
        'optShortcut
        '
        Me.optShortcut.AutoSize = True
        Me.optShortcut.Checked = True
        Me.optShortcut.Location = New System.Drawing.Point(10, 20)
        Me.optShortcut.Name = "optShortcut"
        Me.optShortcut.Size = New System.Drawing.Size(220, 17)
        Me.optShortcut.TabIndex = 0
        Me.optShortcut.TabStop = True
        Me.optShortcut.Text = "Create Shortcut"
        Me.optShortcut.UseVisualStyleBackColor = True
        '
        'optRunProgram
        '
        Me.optRunProgram.AutoSize = True
        Me.optRunProgram.Location = New System.Drawing.Point(10, 44)
        Me.optRunProgram.Name = "optRunProgram"
        Me.optRunProgram.Size = New System.Drawing.Size(220, 17)
        Me.optRunProgram.TabIndex = 1
        Me.optRunProgram.Text = "Run Program"
        Me.optRunProgram.UseVisualStyleBackColor = True
        '
        'optDelete
        '
        Me.optDelete.AutoSize = True
        Me.optDelete.Location = New System.Drawing.Point(10, 68)
        Me.optDelete.Name = "optDelete"
        Me.optDelete.Size = New System.Drawing.Size(220, 17)
        Me.optDelete.TabIndex = 2
        Me.optDelete.Text = "Delete File or Folder"
        Me.optDelete.UseVisualStyleBackColor = True
        '
        'optSetEnvVar
        '
        Me.optSetEnvVar.AutoSize = True
        Me.optSetEnvVar.Location = New System.Drawing.Point(10, 92)
        Me.optSetEnvVar.Name = "optSetEnvVar"
        Me.optSetEnvVar.Size = New System.Drawing.Size(220, 17)
        Me.optSetEnvVar.TabIndex = 3
        Me.optSetEnvVar.Text = "Set Environment Variable"
        Me.optSetEnvVar.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(133, 135)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(100, 27)
        Me.cmdCancel.TabIndex = 15
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(27, 135)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(100, 27)
        Me.cmdOK.TabIndex = 14
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'frmAddTask
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(260, 170)
        Me.Controls.Add(Me.grpTask)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAddTask"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Task"
        Me.grpTask.ResumeLayout(False)
        Me.grpTask.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpTask As System.Windows.Forms.GroupBox
    Friend WithEvents optShortcut As System.Windows.Forms.RadioButton
    Friend WithEvents optRunProgram As System.Windows.Forms.RadioButton
    Friend WithEvents optDelete As System.Windows.Forms.RadioButton
    Friend WithEvents optSetEnvVar As System.Windows.Forms.RadioButton
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
End Class
