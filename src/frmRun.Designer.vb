<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRun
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
        Me.components = New System.ComponentModel.Container()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.chkHideConsoleWindows = New System.Windows.Forms.CheckBox()
        Me.lblProgram = New System.Windows.Forms.Label()
        Me.txtProgram = New System.Windows.Forms.TextBox()
        Me.cmVar = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.lblArgs = New System.Windows.Forms.Label()
        Me.txtArgs = New System.Windows.Forms.TextBox()
        Me.chkNoWait = New System.Windows.Forms.CheckBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.grpRunProgram = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grpRunProgram.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.lbl1, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.chkHideConsoleWindows, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblProgram, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtProgram, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblArgs, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtArgs, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.chkNoWait, 0, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(377, 125)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.lbl1, 2)
        Me.lbl1.Location = New System.Drawing.Point(3, 101)
        Me.lbl1.Margin = New System.Windows.Forms.Padding(3)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(315, 13)
        Me.lbl1.TabIndex = 19
        Me.lbl1.Text = "* %%T = Extraction path (Right-click to insert other path variables)"
        '
        'chkHideConsoleWindows
        '
        Me.chkHideConsoleWindows.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkHideConsoleWindows, 2)
        Me.chkHideConsoleWindows.Location = New System.Drawing.Point(6, 78)
        Me.chkHideConsoleWindows.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
        Me.chkHideConsoleWindows.Name = "chkHideConsoleWindows"
        Me.chkHideConsoleWindows.Size = New System.Drawing.Size(132, 17)
        Me.chkHideConsoleWindows.TabIndex = 2
        Me.chkHideConsoleWindows.Text = "Hide console windows"
        Me.chkHideConsoleWindows.UseVisualStyleBackColor = True
        '
        'lblProgram
        '
        Me.lblProgram.AutoSize = True
        Me.lblProgram.Location = New System.Drawing.Point(3, 3)
        Me.lblProgram.Margin = New System.Windows.Forms.Padding(3)
        Me.lblProgram.Name = "lblProgram"
        Me.lblProgram.Size = New System.Drawing.Size(53, 13)
        Me.lblProgram.TabIndex = 1
        Me.lblProgram.Text = "Program *"
        '
        'txtProgram
        '
        Me.txtProgram.ContextMenuStrip = Me.cmVar
        Me.txtProgram.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtProgram.Location = New System.Drawing.Point(98, 3)
        Me.txtProgram.Name = "txtProgram"
        Me.txtProgram.Size = New System.Drawing.Size(276, 20)
        Me.txtProgram.TabIndex = 0
        '
        'cmVar
        '
        Me.cmVar.Name = "cmVar"
        Me.cmVar.Size = New System.Drawing.Size(61, 4)
        '
        'lblArgs
        '
        Me.lblArgs.AutoSize = True
        Me.lblArgs.Location = New System.Drawing.Point(3, 29)
        Me.lblArgs.Margin = New System.Windows.Forms.Padding(3)
        Me.lblArgs.Name = "lblArgs"
        Me.lblArgs.Size = New System.Drawing.Size(57, 13)
        Me.lblArgs.TabIndex = 2
        Me.lblArgs.Text = "Arguments"
        '
        'txtArgs
        '
        Me.txtArgs.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtArgs.Location = New System.Drawing.Point(98, 29)
        Me.txtArgs.Name = "txtArgs"
        Me.txtArgs.Size = New System.Drawing.Size(276, 20)
        Me.txtArgs.TabIndex = 3
        '
        'chkNoWait
        '
        Me.chkNoWait.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkNoWait, 2)
        Me.chkNoWait.Location = New System.Drawing.Point(6, 55)
        Me.chkNoWait.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
        Me.chkNoWait.Name = "chkNoWait"
        Me.chkNoWait.Size = New System.Drawing.Size(175, 17)
        Me.chkNoWait.TabIndex = 1
        Me.chkNoWait.Text = "Do not wait for program to finish"
        Me.chkNoWait.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(204, 169)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(100, 27)
        Me.cmdCancel.TabIndex = 15
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(98, 169)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(100, 27)
        Me.cmdOK.TabIndex = 14
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'grpRunProgram
        '
        Me.grpRunProgram.Controls.Add(Me.TableLayoutPanel1)
        Me.grpRunProgram.Location = New System.Drawing.Point(5, 5)
        Me.grpRunProgram.Name = "grpRunProgram"
        Me.grpRunProgram.Size = New System.Drawing.Size(390, 150)
        Me.grpRunProgram.TabIndex = 21
        Me.grpRunProgram.TabStop = False
        Me.grpRunProgram.Text = "Run Program after Extraction"
        '
        'frmRun
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(403, 204)
        Me.Controls.Add(Me.grpRunProgram)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmRun"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Run Program"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.grpRunProgram.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtProgram As System.Windows.Forms.TextBox
    Friend WithEvents txtArgs As System.Windows.Forms.TextBox
    Friend WithEvents lblArgs As System.Windows.Forms.Label
    Friend WithEvents lblProgram As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmVar As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkHideConsoleWindows As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoWait As System.Windows.Forms.CheckBox
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents grpRunProgram As System.Windows.Forms.GroupBox
End Class
