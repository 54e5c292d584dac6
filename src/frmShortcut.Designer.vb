<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShortcut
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
        Me.grpUser = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.optUsersCurrent = New System.Windows.Forms.RadioButton()
        Me.optUsersAll = New System.Windows.Forms.RadioButton()
        Me.grpParams = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblWorkDir = New System.Windows.Forms.Label()
        Me.txtWorkDir = New System.Windows.Forms.TextBox()
        Me.txtFolder = New System.Windows.Forms.TextBox()
        Me.txtIconIndex = New System.Windows.Forms.TextBox()
        Me.lblFolder = New System.Windows.Forms.Label()
        Me.txtSource = New System.Windows.Forms.TextBox()
        Me.cmVar = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.lblArgs = New System.Windows.Forms.Label()
        Me.txtArgs = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblSource = New System.Windows.Forms.Label()
        Me.txtIconFile = New System.Windows.Forms.TextBox()
        Me.lblIconIndex = New System.Windows.Forms.Label()
        Me.lblIconFile = New System.Windows.Forms.Label()
        Me.grpLocation = New System.Windows.Forms.GroupBox()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.optDesktop = New System.Windows.Forms.RadioButton()
        Me.optPrograms = New System.Windows.Forms.RadioButton()
        Me.optStartMenu = New System.Windows.Forms.RadioButton()
        Me.optStartup = New System.Windows.Forms.RadioButton()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.grpUser.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.grpParams.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grpLocation.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpUser
        '
        Me.grpUser.Controls.Add(Me.FlowLayoutPanel3)
        Me.grpUser.Location = New System.Drawing.Point(210, 2)
        Me.grpUser.Name = "grpUser"
        Me.grpUser.Size = New System.Drawing.Size(200, 130)
        Me.grpUser.TabIndex = 4
        Me.grpUser.TabStop = False
        Me.grpUser.Text = "Create for"
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Controls.Add(Me.optUsersCurrent)
        Me.FlowLayoutPanel3.Controls.Add(Me.optUsersAll)
        Me.FlowLayoutPanel3.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(10, 20)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(179, 72)
        Me.FlowLayoutPanel3.TabIndex = 1
        '
        'optUsersCurrent
        '
        Me.optUsersCurrent.AutoSize = True
        Me.optUsersCurrent.Location = New System.Drawing.Point(3, 3)
        Me.optUsersCurrent.Name = "optUsersCurrent"
        Me.optUsersCurrent.Size = New System.Drawing.Size(82, 17)
        Me.optUsersCurrent.TabIndex = 1
        Me.optUsersCurrent.TabStop = True
        Me.optUsersCurrent.Text = "Current user"
        Me.optUsersCurrent.UseVisualStyleBackColor = True
        '
        'optUsersAll
        '
        Me.optUsersAll.AutoSize = True
        Me.optUsersAll.Location = New System.Drawing.Point(3, 26)
        Me.optUsersAll.Name = "optUsersAll"
        Me.optUsersAll.Size = New System.Drawing.Size(64, 17)
        Me.optUsersAll.TabIndex = 0
        Me.optUsersAll.TabStop = True
        Me.optUsersAll.Text = "All users"
        Me.optUsersAll.UseVisualStyleBackColor = True
        '
        'grpParams
        '
        Me.grpParams.Controls.Add(Me.TableLayoutPanel1)
        Me.grpParams.Location = New System.Drawing.Point(6, 138)
        Me.grpParams.Name = "grpParams"
        Me.grpParams.Size = New System.Drawing.Size(404, 270)
        Me.grpParams.TabIndex = 1
        Me.grpParams.TabStop = False
        Me.grpParams.Text = "Parameters"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.Controls.Add(Me.lbl1, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.lblWorkDir, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtWorkDir, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtFolder, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtIconIndex, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.lblFolder, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtSource, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblArgs, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtArgs, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblName, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtName, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDescription, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDescription, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSource, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtIconFile, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblIconIndex, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.lblIconFile, 0, 6)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 22)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 9
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(380, 242)
        Me.TableLayoutPanel1.TabIndex = 13
        '
        'lblWorkDir
        '
        Me.lblWorkDir.AutoSize = True
        Me.lblWorkDir.Location = New System.Drawing.Point(3, 135)
        Me.lblWorkDir.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblWorkDir.Name = "lblWorkDir"
        Me.lblWorkDir.Size = New System.Drawing.Size(90, 13)
        Me.lblWorkDir.TabIndex = 17
        Me.lblWorkDir.Text = "Working directory"
        '
        'txtWorkDir
        '
        Me.txtWorkDir.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtWorkDir.Location = New System.Drawing.Point(170, 133)
        Me.txtWorkDir.Name = "txtWorkDir"
        Me.txtWorkDir.Size = New System.Drawing.Size(207, 20)
        Me.txtWorkDir.TabIndex = 16
        '
        'txtFolder
        '
        Me.txtFolder.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtFolder.Location = New System.Drawing.Point(170, 107)
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.Size = New System.Drawing.Size(207, 20)
        Me.txtFolder.TabIndex = 15
        '
        'txtIconIndex
        '
        Me.txtIconIndex.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtIconIndex.Location = New System.Drawing.Point(170, 185)
        Me.txtIconIndex.Name = "txtIconIndex"
        Me.txtIconIndex.Size = New System.Drawing.Size(207, 20)
        Me.txtIconIndex.TabIndex = 10
        '
        'lblFolder
        '
        Me.lblFolder.AutoSize = True
        Me.lblFolder.Location = New System.Drawing.Point(3, 109)
        Me.lblFolder.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblFolder.Name = "lblFolder"
        Me.lblFolder.Size = New System.Drawing.Size(89, 13)
        Me.lblFolder.TabIndex = 14
        Me.lblFolder.Text = "Destination folder"
        '
        'txtSource
        '
        Me.txtSource.ContextMenuStrip = Me.cmVar
        Me.txtSource.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtSource.Location = New System.Drawing.Point(170, 3)
        Me.txtSource.Name = "txtSource"
        Me.txtSource.Size = New System.Drawing.Size(207, 20)
        Me.txtSource.TabIndex = 4
        '
        'cmVar
        '
        Me.cmVar.Name = "cmVar"
        Me.cmVar.Size = New System.Drawing.Size(61, 4)
        '
        'lblArgs
        '
        Me.lblArgs.AutoSize = True
        Me.lblArgs.Location = New System.Drawing.Point(3, 31)
        Me.lblArgs.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblArgs.Name = "lblArgs"
        Me.lblArgs.Size = New System.Drawing.Size(57, 13)
        Me.lblArgs.TabIndex = 1
        Me.lblArgs.Text = "Arguments"
        '
        'txtArgs
        '
        Me.txtArgs.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtArgs.Location = New System.Drawing.Point(170, 29)
        Me.txtArgs.Name = "txtArgs"
        Me.txtArgs.Size = New System.Drawing.Size(207, 20)
        Me.txtArgs.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(3, 57)
        Me.lblName.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(78, 13)
        Me.lblName.TabIndex = 6
        Me.lblName.Text = "Shortcut Name"
        '
        'txtName
        '
        Me.txtName.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtName.Location = New System.Drawing.Point(170, 55)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(207, 20)
        Me.txtName.TabIndex = 7
        '
        'txtDescription
        '
        Me.txtDescription.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtDescription.Location = New System.Drawing.Point(170, 81)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(207, 20)
        Me.txtDescription.TabIndex = 2
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(3, 83)
        Me.lblDescription.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(103, 13)
        Me.lblDescription.TabIndex = 3
        Me.lblDescription.Text = "Shortcut Description"
        '
        'lblSource
        '
        Me.lblSource.AutoSize = True
        Me.lblSource.Location = New System.Drawing.Point(3, 5)
        Me.lblSource.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Size = New System.Drawing.Size(67, 13)
        Me.lblSource.TabIndex = 5
        Me.lblSource.Text = "Source File *"
        '
        'txtIconFile
        '
        Me.txtIconFile.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtIconFile.Location = New System.Drawing.Point(170, 159)
        Me.txtIconFile.Name = "txtIconFile"
        Me.txtIconFile.Size = New System.Drawing.Size(207, 20)
        Me.txtIconFile.TabIndex = 8
        '
        'lblIconIndex
        '
        Me.lblIconIndex.AutoSize = True
        Me.lblIconIndex.Location = New System.Drawing.Point(3, 187)
        Me.lblIconIndex.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblIconIndex.Name = "lblIconIndex"
        Me.lblIconIndex.Size = New System.Drawing.Size(57, 13)
        Me.lblIconIndex.TabIndex = 11
        Me.lblIconIndex.Text = "Icon Index"
        '
        'lblIconFile
        '
        Me.lblIconFile.AutoSize = True
        Me.lblIconFile.Location = New System.Drawing.Point(3, 161)
        Me.lblIconFile.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblIconFile.Name = "lblIconFile"
        Me.lblIconFile.Size = New System.Drawing.Size(47, 13)
        Me.lblIconFile.TabIndex = 9
        Me.lblIconFile.Text = "Icon File"
        '
        'grpLocation
        '
        Me.grpLocation.Controls.Add(Me.FlowLayoutPanel2)
        Me.grpLocation.Location = New System.Drawing.Point(6, 2)
        Me.grpLocation.Name = "grpLocation"
        Me.grpLocation.Size = New System.Drawing.Size(200, 130)
        Me.grpLocation.TabIndex = 0
        Me.grpLocation.TabStop = False
        Me.grpLocation.Text = "Where to Create"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.optDesktop)
        Me.FlowLayoutPanel2.Controls.Add(Me.optPrograms)
        Me.FlowLayoutPanel2.Controls.Add(Me.optStartMenu)
        Me.FlowLayoutPanel2.Controls.Add(Me.optStartup)
        Me.FlowLayoutPanel2.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(10, 20)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(177, 104)
        Me.FlowLayoutPanel2.TabIndex = 1
        '
        'optDesktop
        '
        Me.optDesktop.AutoSize = True
        Me.optDesktop.Location = New System.Drawing.Point(3, 3)
        Me.optDesktop.Name = "optDesktop"
        Me.optDesktop.Size = New System.Drawing.Size(65, 17)
        Me.optDesktop.TabIndex = 0
        Me.optDesktop.TabStop = True
        Me.optDesktop.Text = "Desktop"
        Me.optDesktop.UseVisualStyleBackColor = True
        '
        'optPrograms
        '
        Me.optPrograms.AutoSize = True
        Me.optPrograms.Location = New System.Drawing.Point(3, 26)
        Me.optPrograms.Name = "optPrograms"
        Me.optPrograms.Size = New System.Drawing.Size(126, 17)
        Me.optPrograms.TabIndex = 2
        Me.optPrograms.TabStop = True
        Me.optPrograms.Text = "Start Menu/Programs"
        Me.optPrograms.UseVisualStyleBackColor = True
        '
        'optStartMenu
        '
        Me.optStartMenu.AutoSize = True
        Me.optStartMenu.Location = New System.Drawing.Point(3, 49)
        Me.optStartMenu.Name = "optStartMenu"
        Me.optStartMenu.Size = New System.Drawing.Size(77, 17)
        Me.optStartMenu.TabIndex = 1
        Me.optStartMenu.TabStop = True
        Me.optStartMenu.Text = "Start Menu"
        Me.optStartMenu.UseVisualStyleBackColor = True
        '
        'optStartup
        '
        Me.optStartup.AutoSize = True
        Me.optStartup.Location = New System.Drawing.Point(3, 72)
        Me.optStartup.Name = "optStartup"
        Me.optStartup.Size = New System.Drawing.Size(59, 17)
        Me.optStartup.TabIndex = 3
        Me.optStartup.TabStop = True
        Me.optStartup.Text = "Startup"
        Me.optStartup.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(106, 422)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(100, 27)
        Me.cmdOK.TabIndex = 12
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(212, 422)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(100, 27)
        Me.cmdCancel.TabIndex = 13
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.lbl1, 2)
        Me.lbl1.Location = New System.Drawing.Point(3, 211)
        Me.lbl1.Margin = New System.Windows.Forms.Padding(3)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(315, 13)
        Me.lbl1.TabIndex = 19
        Me.lbl1.Text = "* %%T = Extraction path (Right-click to insert other path variables)"
        '
        'frmShortcut
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(418, 457)
        Me.Controls.Add(Me.grpUser)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.grpLocation)
        Me.Controls.Add(Me.grpParams)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmShortcut"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Create Shortcut"
        Me.grpUser.ResumeLayout(False)
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel3.PerformLayout()
        Me.grpParams.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.grpLocation.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpLocation As System.Windows.Forms.GroupBox
    Friend WithEvents optDesktop As System.Windows.Forms.RadioButton
    Friend WithEvents optStartup As System.Windows.Forms.RadioButton
    Friend WithEvents optPrograms As System.Windows.Forms.RadioButton
    Friend WithEvents optStartMenu As System.Windows.Forms.RadioButton
    Friend WithEvents grpParams As System.Windows.Forms.GroupBox
    Friend WithEvents lblSource As System.Windows.Forms.Label
    Friend WithEvents txtSource As System.Windows.Forms.TextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblArgs As System.Windows.Forms.Label
    Friend WithEvents txtArgs As System.Windows.Forms.TextBox
    Friend WithEvents lblIconIndex As System.Windows.Forms.Label
    Friend WithEvents txtIconIndex As System.Windows.Forms.TextBox
    Friend WithEvents lblIconFile As System.Windows.Forms.Label
    Friend WithEvents txtIconFile As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents grpUser As System.Windows.Forms.GroupBox
    Friend WithEvents optUsersCurrent As System.Windows.Forms.RadioButton
    Friend WithEvents optUsersAll As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtFolder As System.Windows.Forms.TextBox
    Friend WithEvents lblFolder As System.Windows.Forms.Label
    Friend WithEvents lblWorkDir As System.Windows.Forms.Label
    Friend WithEvents txtWorkDir As System.Windows.Forms.TextBox
    Friend WithEvents cmVar As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lbl1 As System.Windows.Forms.Label
End Class
