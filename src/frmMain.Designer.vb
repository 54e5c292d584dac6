Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"注释", ""}, -1)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"公司名称", "Oleg N. Scherbakov"}, -1)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"文件描述", "7z Setup SFX"}, -1)
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"文件版本", "1, 2, 0, 715"}, -1)
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"内部名称", "7zSfxNew"}, -1)
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"合法版权", "Copyright © 2005-2007 Oleg N. Scherbakov"}, -1)
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"合法商标", ""}, -1)
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"原文件名", "7zSfxNew.exe"}, -1)
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"私有构建", "July 14, 2007"}, -1)
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"产品名称", "7ZSfxNew"}, -1)
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"产品版本", "1, 2, 0, 715"}, -1)
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"特殊构建", ""}, -1)
        Me.cmdSaveSettings = New System.Windows.Forms.Button
        Me.imgl32 = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdMakeSFX = New System.Windows.Forms.Button
        Me.cmdLoadSettings = New System.Windows.Forms.Button
        Me.tcMain = New System.Windows.Forms.TabControl
        Me.tabFiles = New System.Windows.Forms.TabPage
        Me.cmdAbort = New System.Windows.Forms.Button
        Me.imglProgressList = New System.Windows.Forms.ImageList(Me.components)
        Me.lvFiles = New System.Windows.Forms.ListView
        Me.chFile = New System.Windows.Forms.ColumnHeader
        Me.prgMain = New Framework.Controls.XpProgressBar
        Me.cmdFilesAdd = New System.Windows.Forms.Button
        Me.imgl48 = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdFilesRemove = New System.Windows.Forms.Button
        Me.cmdFilesClear = New System.Windows.Forms.Button
        Me.tabDialogs = New System.Windows.Forms.TabPage
        Me.tcDialogs = New System.Windows.Forms.TabControl
        Me.tabGeneral = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.chkPromptShowSFXIcon = New System.Windows.Forms.CheckBox
        Me.chkHideTitleIcon = New System.Windows.Forms.CheckBox
        Me.chkTemporaryFolder = New System.Windows.Forms.CheckBox
        Me.chkSelfDelete = New System.Windows.Forms.CheckBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.cmbOverwriteMode = New System.Windows.Forms.ComboBox
        Me.lblExtractPath = New System.Windows.Forms.Label
        Me.lblOverwriteMode = New System.Windows.Forms.Label
        Me.chkXPStyle = New System.Windows.Forms.CheckBox
        Me.chkCompressStub = New System.Windows.Forms.CheckBox
        Me.txtInstallPath = New System.Windows.Forms.TextBox
        Me.cmVar = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tabBeginPrompt = New System.Windows.Forms.TabPage
        Me.imgDialogIcon1 = New System.Windows.Forms.PictureBox
        Me.imgTitleIcon1 = New System.Windows.Forms.PictureBox
        Me.lblTitle1 = New System.Windows.Forms.Label
        Me.lblBegin = New System.Windows.Forms.Label
        Me.imgBegin = New System.Windows.Forms.PictureBox
        Me.chkBegin = New System.Windows.Forms.CheckBox
        Me.txtBegin = New System.Windows.Forms.TextBox
        Me.tabExtractPath = New System.Windows.Forms.TabPage
        Me.imgDialogIcon2 = New System.Windows.Forms.PictureBox
        Me.lblExtractPathText1 = New System.Windows.Forms.Label
        Me.lblInstallPath = New System.Windows.Forms.Label
        Me.lblTitle2 = New System.Windows.Forms.Label
        Me.imgTitleIcon2 = New System.Windows.Forms.PictureBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.chkExtractPathShowIcon = New System.Windows.Forms.CheckBox
        Me.chkAllowPathEdit = New System.Windows.Forms.CheckBox
        Me.txtExtractPathText = New System.Windows.Forms.TextBox
        Me.lblExtractPathText = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.tabProgress = New System.Windows.Forms.TabPage
        Me.lblExtractDialogText1 = New System.Windows.Forms.Label
        Me.imgDialogIcon3 = New System.Windows.Forms.PictureBox
        Me.imgTitleIcon3 = New System.Windows.Forms.PictureBox
        Me.lblExtractCancelText1 = New System.Windows.Forms.Label
        Me.lblProgressWindowTitle = New System.Windows.Forms.Label
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.chkProgressDisableCancel = New System.Windows.Forms.CheckBox
        Me.lblExtractDialogText = New System.Windows.Forms.Label
        Me.cmbProgressPercent = New System.Windows.Forms.ComboBox
        Me.txtExtractDialogText = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtExtractCancelText = New System.Windows.Forms.TextBox
        Me.lblExtractTitleText = New System.Windows.Forms.Label
        Me.chkProgressShowIcon = New System.Windows.Forms.CheckBox
        Me.txtExtractTitleText = New System.Windows.Forms.TextBox
        Me.chkShowProgress = New System.Windows.Forms.CheckBox
        Me.lblExtractCancelText = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.tabFinishPrompt = New System.Windows.Forms.TabPage
        Me.imgDialogIcon4 = New System.Windows.Forms.PictureBox
        Me.lblFinishMessage = New System.Windows.Forms.Label
        Me.lblTitle4 = New System.Windows.Forms.Label
        Me.imgTitleIcon4 = New System.Windows.Forms.PictureBox
        Me.chkFinishMessage = New System.Windows.Forms.CheckBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.txtFinishMessage = New System.Windows.Forms.TextBox
        Me.tabCancelPrompt = New System.Windows.Forms.TabPage
        Me.imgDialogIcon5 = New System.Windows.Forms.PictureBox
        Me.imgTitleIcon5 = New System.Windows.Forms.PictureBox
        Me.lblCancel = New System.Windows.Forms.Label
        Me.chkCancel = New System.Windows.Forms.CheckBox
        Me.lblTitle5 = New System.Windows.Forms.Label
        Me.txtCancel = New System.Windows.Forms.TextBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.tabIcon = New System.Windows.Forms.TabPage
        Me.lvSelectedIcon = New System.Windows.Forms.ListView
        Me.imglDefaultIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.lblIcon1 = New System.Windows.Forms.Label
        Me.lvIcons = New System.Windows.Forms.ListView
        Me.imglIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.tabTasks = New System.Windows.Forms.TabPage
        Me.lvTasks = New System.Windows.Forms.ListView
        Me.chTask = New System.Windows.Forms.ColumnHeader
        Me.cmdAddTask = New System.Windows.Forms.Button
        Me.cmdRemoveTask = New System.Windows.Forms.Button
        Me.cmdClearTasks = New System.Windows.Forms.Button
        Me.tabVersionInfo = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.lblFieldName = New System.Windows.Forms.Label
        Me.txtFieldValue = New System.Windows.Forms.TextBox
        Me.lblFieldValue = New System.Windows.Forms.Label
        Me.txtFieldName = New System.Windows.Forms.TextBox
        Me.cmdVersionStringRemove = New System.Windows.Forms.Button
        Me.cmdVersionStringClear = New System.Windows.Forms.Button
        Me.cmdVersionStringAdd = New System.Windows.Forms.Button
        Me.lvVersionString = New System.Windows.Forms.ListView
        Me.chFieldName = New System.Windows.Forms.ColumnHeader
        Me.chFieldValue = New System.Windows.Forms.ColumnHeader
        Me.tabAbout = New System.Windows.Forms.TabPage
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.dlgAddFiles = New System.Windows.Forms.OpenFileDialog
        Me.dlgSaveSettings = New System.Windows.Forms.SaveFileDialog
        Me.dlgLoadSettings = New System.Windows.Forms.OpenFileDialog
        Me.dlgGUIFont = New System.Windows.Forms.FontDialog
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.tsFile = New System.Windows.Forms.ToolStripMenuItem
        Me.tsAdd7z = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsSaveConfig = New System.Windows.Forms.ToolStripMenuItem
        Me.tsLoadConfig = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.miQuickLoad = New System.Windows.Forms.ToolStripMenuItem
        Me.tsOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.tsGUIFont = New System.Windows.Forms.ToolStripMenuItem
        Me.tsRefreshIconCache = New System.Windows.Forms.ToolStripMenuItem
        Me.tsLang = New System.Windows.Forms.ToolStripMenuItem
        Me.tcMain.SuspendLayout()
        Me.tabFiles.SuspendLayout()
        Me.tabDialogs.SuspendLayout()
        Me.tcDialogs.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tabBeginPrompt.SuspendLayout()
        CType(Me.imgDialogIcon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTitleIcon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgBegin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabExtractPath.SuspendLayout()
        CType(Me.imgDialogIcon2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTitleIcon2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabProgress.SuspendLayout()
        CType(Me.imgDialogIcon3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTitleIcon3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFinishPrompt.SuspendLayout()
        CType(Me.imgDialogIcon4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTitleIcon4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCancelPrompt.SuspendLayout()
        CType(Me.imgDialogIcon5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTitleIcon5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabIcon.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.tabTasks.SuspendLayout()
        Me.tabVersionInfo.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.tabAbout.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdSaveSettings
        '
        Me.cmdSaveSettings.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.cmdSaveSettings.ImageKey = "(none)"
        Me.cmdSaveSettings.ImageList = Me.imgl32
        Me.cmdSaveSettings.Location = New System.Drawing.Point(184, 399)
        Me.cmdSaveSettings.Name = "cmdSaveSettings"
        Me.cmdSaveSettings.Size = New System.Drawing.Size(170, 35)
        Me.cmdSaveSettings.TabIndex = 89
        Me.cmdSaveSettings.Text = "  Save Settings"
        Me.cmdSaveSettings.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdSaveSettings.UseVisualStyleBackColor = True
        '
        'imgl32
        '
        Me.imgl32.ImageStream = CType(resources.GetObject("imgl32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgl32.TransparentColor = System.Drawing.Color.Transparent
        Me.imgl32.Images.SetKeyName(0, "user-trash-full.png")
        '
        'cmdMakeSFX
        '
        Me.cmdMakeSFX.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.cmdMakeSFX.ImageKey = "(none)"
        Me.cmdMakeSFX.ImageList = Me.imgl32
        Me.cmdMakeSFX.Location = New System.Drawing.Point(360, 399)
        Me.cmdMakeSFX.Name = "cmdMakeSFX"
        Me.cmdMakeSFX.Size = New System.Drawing.Size(171, 35)
        Me.cmdMakeSFX.TabIndex = 88
        Me.cmdMakeSFX.Text = "  Make SFX"
        Me.cmdMakeSFX.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdMakeSFX.UseVisualStyleBackColor = True
        '
        'cmdLoadSettings
        '
        Me.cmdLoadSettings.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.cmdLoadSettings.ImageKey = "document-open.png"
        Me.cmdLoadSettings.Location = New System.Drawing.Point(8, 399)
        Me.cmdLoadSettings.Name = "cmdLoadSettings"
        Me.cmdLoadSettings.Size = New System.Drawing.Size(170, 35)
        Me.cmdLoadSettings.TabIndex = 85
        Me.cmdLoadSettings.Text = "  Load Settings"
        Me.cmdLoadSettings.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdLoadSettings.UseVisualStyleBackColor = True
        '
        'tcMain
        '
        Me.tcMain.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.tcMain.Controls.Add(Me.tabFiles)
        Me.tcMain.Controls.Add(Me.tabDialogs)
        Me.tcMain.Controls.Add(Me.tabIcon)
        Me.tcMain.Controls.Add(Me.tabTasks)
        Me.tcMain.Controls.Add(Me.tabVersionInfo)
        Me.tcMain.Controls.Add(Me.tabAbout)
        Me.tcMain.Location = New System.Drawing.Point(8, 27)
        Me.tcMain.Name = "tcMain"
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(524, 366)
        Me.tcMain.TabIndex = 60
        '
        'tabFiles
        '
        Me.tabFiles.Controls.Add(Me.cmdAbort)
        Me.tabFiles.Controls.Add(Me.lvFiles)
        Me.tabFiles.Controls.Add(Me.prgMain)
        Me.tabFiles.Controls.Add(Me.cmdFilesAdd)
        Me.tabFiles.Controls.Add(Me.cmdFilesRemove)
        Me.tabFiles.Controls.Add(Me.cmdFilesClear)
        Me.tabFiles.Location = New System.Drawing.Point(4, 22)
        Me.tabFiles.Name = "tabFiles"
        Me.tabFiles.Padding = New System.Windows.Forms.Padding(3)
        Me.tabFiles.Size = New System.Drawing.Size(516, 340)
        Me.tabFiles.TabIndex = 7
        Me.tabFiles.Text = "Files"
        Me.tabFiles.UseVisualStyleBackColor = True
        '
        'cmdAbort
        '
        Me.cmdAbort.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.cmdAbort.Enabled = False
        Me.cmdAbort.ImageKey = "pngCancel"
        Me.cmdAbort.ImageList = Me.imglProgressList
        Me.cmdAbort.Location = New System.Drawing.Point(460, 301)
        Me.cmdAbort.Name = "cmdAbort"
        Me.cmdAbort.Size = New System.Drawing.Size(50, 33)
        Me.cmdAbort.TabIndex = 90
        Me.cmdAbort.UseVisualStyleBackColor = True
        '
        'imglProgressList
        '
        Me.imglProgressList.ImageStream = CType(resources.GetObject("imglProgressList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglProgressList.TransparentColor = System.Drawing.Color.Transparent
        Me.imglProgressList.Images.SetKeyName(0, "pngPause")
        Me.imglProgressList.Images.SetKeyName(1, "pngResume")
        Me.imglProgressList.Images.SetKeyName(2, "pngCheck")
        Me.imglProgressList.Images.SetKeyName(3, "pngCancel")
        Me.imglProgressList.Images.SetKeyName(4, "pngStop")
        Me.imglProgressList.Images.SetKeyName(5, "pngArchive")
        '
        'lvFiles
        '
        Me.lvFiles.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.lvFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chFile})
        Me.lvFiles.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvFiles.Location = New System.Drawing.Point(6, 6)
        Me.lvFiles.Name = "lvFiles"
        Me.lvFiles.Size = New System.Drawing.Size(448, 289)
        Me.lvFiles.SmallImageList = Me.imglProgressList
        Me.lvFiles.TabIndex = 89
        Me.lvFiles.UseCompatibleStateImageBehavior = False
        Me.lvFiles.View = System.Windows.Forms.View.Details
        '
        'chFile
        '
        Me.chFile.Text = ""
        '
        'prgMain
        '
        Me.prgMain.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.prgMain.ColorBackGround = System.Drawing.Color.White
        Me.prgMain.ColorBarBorder = System.Drawing.Color.FromArgb(255, 224, 192)
        Me.prgMain.ColorBarCenter = System.Drawing.Color.FromArgb(192, 64, 0)
        Me.prgMain.ColorText = System.Drawing.Color.White
        Me.prgMain.Font = New System.Drawing.Font("Lucida Sans Unicode", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prgMain.GradientStyle = Framework.Controls.GradientMode.Vertical
        Me.prgMain.Location = New System.Drawing.Point(6, 301)
        Me.prgMain.Name = "prgMain"
        Me.prgMain.Position = 0
        Me.prgMain.PositionMax = 100
        Me.prgMain.PositionMin = 0
        Me.prgMain.Size = New System.Drawing.Size(448, 33)
        Me.prgMain.SteepDistance = CType(0, Byte)
        Me.prgMain.SteepWidth = CType(2, Byte)
        Me.prgMain.TabIndex = 56
        Me.prgMain.TextShadowAlpha = CType(100, Byte)
        '
        'cmdFilesAdd
        '
        Me.cmdFilesAdd.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.cmdFilesAdd.ImageKey = "list-add.png"
        Me.cmdFilesAdd.ImageList = Me.imgl48
        Me.cmdFilesAdd.Location = New System.Drawing.Point(460, 6)
        Me.cmdFilesAdd.Name = "cmdFilesAdd"
        Me.cmdFilesAdd.Size = New System.Drawing.Size(50, 50)
        Me.cmdFilesAdd.TabIndex = 84
        Me.cmdFilesAdd.UseVisualStyleBackColor = True
        '
        'imgl48
        '
        Me.imgl48.ImageStream = CType(resources.GetObject("imgl48.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgl48.TransparentColor = System.Drawing.Color.Transparent
        Me.imgl48.Images.SetKeyName(0, "defaultIcon")
        Me.imgl48.Images.SetKeyName(1, "list-add.png")
        Me.imgl48.Images.SetKeyName(2, "list-remove.png")
        Me.imgl48.Images.SetKeyName(3, "user-trash-full.png")
        '
        'cmdFilesRemove
        '
        Me.cmdFilesRemove.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.cmdFilesRemove.ImageKey = "list-remove.png"
        Me.cmdFilesRemove.ImageList = Me.imgl48
        Me.cmdFilesRemove.Location = New System.Drawing.Point(460, 62)
        Me.cmdFilesRemove.Name = "cmdFilesRemove"
        Me.cmdFilesRemove.Size = New System.Drawing.Size(50, 50)
        Me.cmdFilesRemove.TabIndex = 85
        Me.cmdFilesRemove.UseVisualStyleBackColor = True
        '
        'cmdFilesClear
        '
        Me.cmdFilesClear.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.cmdFilesClear.ImageKey = "user-trash-full.png"
        Me.cmdFilesClear.ImageList = Me.imgl32
        Me.cmdFilesClear.Location = New System.Drawing.Point(460, 118)
        Me.cmdFilesClear.Name = "cmdFilesClear"
        Me.cmdFilesClear.Size = New System.Drawing.Size(50, 50)
        Me.cmdFilesClear.TabIndex = 86
        Me.cmdFilesClear.UseVisualStyleBackColor = True
        '
        'tabDialogs
        '
        Me.tabDialogs.Controls.Add(Me.tcDialogs)
        Me.tabDialogs.Location = New System.Drawing.Point(4, 22)
        Me.tabDialogs.Name = "tabDialogs"
        Me.tabDialogs.Padding = New System.Windows.Forms.Padding(3)
        Me.tabDialogs.Size = New System.Drawing.Size(516, 340)
        Me.tabDialogs.TabIndex = 9
        Me.tabDialogs.Text = "对话框"
        Me.tabDialogs.UseVisualStyleBackColor = True
        '
        'tcDialogs
        '
        Me.tcDialogs.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.tcDialogs.Controls.Add(Me.tabGeneral)
        Me.tcDialogs.Controls.Add(Me.tabBeginPrompt)
        Me.tcDialogs.Controls.Add(Me.tabExtractPath)
        Me.tcDialogs.Controls.Add(Me.tabProgress)
        Me.tcDialogs.Controls.Add(Me.tabFinishPrompt)
        Me.tcDialogs.Controls.Add(Me.tabCancelPrompt)
        Me.tcDialogs.Location = New System.Drawing.Point(6, 6)
        Me.tcDialogs.Name = "tcDialogs"
        Me.tcDialogs.SelectedIndex = 0
        Me.tcDialogs.Size = New System.Drawing.Size(504, 328)
        Me.tcDialogs.TabIndex = 92
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.TableLayoutPanel1)
        Me.tabGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGeneral.Size = New System.Drawing.Size(496, 302)
        Me.tabGeneral.TabIndex = 0
        Me.tabGeneral.Text = "General"
        Me.tabGeneral.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.Controls.Add(Me.chkPromptShowSFXIcon, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.chkHideTitleIcon, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.chkTemporaryFolder, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.chkSelfDelete, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTitle, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtTitle, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbOverwriteMode, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblExtractPath, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblOverwriteMode, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.chkXPStyle, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.chkCompressStub, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtInstallPath, 1, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(5, 5)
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
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(479, 240)
        Me.TableLayoutPanel1.TabIndex = 11
        '
        'chkPromptShowSFXIcon
        '
        Me.chkPromptShowSFXIcon.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkPromptShowSFXIcon, 4)
        Me.chkPromptShowSFXIcon.Location = New System.Drawing.Point(6, 177)
        Me.chkPromptShowSFXIcon.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
        Me.chkPromptShowSFXIcon.Name = "chkPromptShowSFXIcon"
        Me.chkPromptShowSFXIcon.Size = New System.Drawing.Size(266, 17)
        Me.chkPromptShowSFXIcon.TabIndex = 5
        Me.chkPromptShowSFXIcon.Text = "Show SFX icon in Begin, Finish and Cancel Prompt"
        Me.chkPromptShowSFXIcon.UseVisualStyleBackColor = True
        '
        'chkHideTitleIcon
        '
        Me.chkHideTitleIcon.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkHideTitleIcon, 3)
        Me.chkHideTitleIcon.Location = New System.Drawing.Point(6, 154)
        Me.chkHideTitleIcon.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
        Me.chkHideTitleIcon.Name = "chkHideTitleIcon"
        Me.chkHideTitleIcon.Size = New System.Drawing.Size(190, 17)
        Me.chkHideTitleIcon.TabIndex = 91
        Me.chkHideTitleIcon.Text = "Hide Icon in Titlebar of all windows"
        Me.chkHideTitleIcon.UseVisualStyleBackColor = True
        '
        'chkTemporaryFolder
        '
        Me.chkTemporaryFolder.AutoSize = True
        Me.chkTemporaryFolder.Location = New System.Drawing.Point(313, 57)
        Me.chkTemporaryFolder.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.chkTemporaryFolder.Name = "chkTemporaryFolder"
        Me.chkTemporaryFolder.Size = New System.Drawing.Size(108, 17)
        Me.chkTemporaryFolder.TabIndex = 5
        Me.chkTemporaryFolder.Text = "Temporary Folder"
        Me.chkTemporaryFolder.UseVisualStyleBackColor = True
        '
        'chkSelfDelete
        '
        Me.chkSelfDelete.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkSelfDelete, 3)
        Me.chkSelfDelete.Location = New System.Drawing.Point(6, 131)
        Me.chkSelfDelete.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
        Me.chkSelfDelete.Name = "chkSelfDelete"
        Me.chkSelfDelete.Size = New System.Drawing.Size(169, 17)
        Me.chkSelfDelete.TabIndex = 2
        Me.chkSelfDelete.Text = "Delete SFX file after extraction"
        Me.chkSelfDelete.UseVisualStyleBackColor = True
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Location = New System.Drawing.Point(3, 5)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(27, 13)
        Me.lblTitle.TabIndex = 8
        Me.lblTitle.Text = "Title"
        '
        'txtTitle
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtTitle, 3)
        Me.txtTitle.Location = New System.Drawing.Point(91, 3)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(216, 20)
        Me.txtTitle.TabIndex = 3
        Me.txtTitle.Text = "7-ZIP SFX Archive"
        '
        'cmbOverwriteMode
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmbOverwriteMode, 3)
        Me.cmbOverwriteMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOverwriteMode.FormattingEnabled = True
        Me.cmbOverwriteMode.Items.AddRange(New Object() {"OverwriteOld", "OverwriteAll", "NoOverwrite"})
        Me.cmbOverwriteMode.Location = New System.Drawing.Point(91, 29)
        Me.cmbOverwriteMode.Name = "cmbOverwriteMode"
        Me.cmbOverwriteMode.Size = New System.Drawing.Size(216, 21)
        Me.cmbOverwriteMode.TabIndex = 9
        '
        'lblExtractPath
        '
        Me.lblExtractPath.AutoSize = True
        Me.lblExtractPath.Location = New System.Drawing.Point(3, 58)
        Me.lblExtractPath.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblExtractPath.Name = "lblExtractPath"
        Me.lblExtractPath.Size = New System.Drawing.Size(59, 13)
        Me.lblExtractPath.TabIndex = 90
        Me.lblExtractPath.Text = "Install Path"
        '
        'lblOverwriteMode
        '
        Me.lblOverwriteMode.AutoSize = True
        Me.lblOverwriteMode.Location = New System.Drawing.Point(3, 31)
        Me.lblOverwriteMode.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblOverwriteMode.Name = "lblOverwriteMode"
        Me.lblOverwriteMode.Size = New System.Drawing.Size(82, 13)
        Me.lblOverwriteMode.TabIndex = 10
        Me.lblOverwriteMode.Text = "Overwrite Mode"
        '
        'chkXPStyle
        '
        Me.chkXPStyle.AutoSize = True
        Me.chkXPStyle.Checked = True
        Me.chkXPStyle.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkXPStyle, 3)
        Me.chkXPStyle.Location = New System.Drawing.Point(6, 85)
        Me.chkXPStyle.Margin = New System.Windows.Forms.Padding(6, 6, 3, 3)
        Me.chkXPStyle.Name = "chkXPStyle"
        Me.chkXPStyle.Size = New System.Drawing.Size(93, 17)
        Me.chkXPStyle.TabIndex = 3
        Me.chkXPStyle.Text = "Use XP Styles"
        Me.chkXPStyle.UseVisualStyleBackColor = True
        '
        'chkCompressStub
        '
        Me.chkCompressStub.AutoSize = True
        Me.chkCompressStub.Checked = True
        Me.chkCompressStub.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TableLayoutPanel1.SetColumnSpan(Me.chkCompressStub, 3)
        Me.chkCompressStub.Location = New System.Drawing.Point(6, 108)
        Me.chkCompressStub.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
        Me.chkCompressStub.Name = "chkCompressStub"
        Me.chkCompressStub.Size = New System.Drawing.Size(165, 17)
        Me.chkCompressStub.TabIndex = 4
        Me.chkCompressStub.Text = "Compress SFX stub with UPX"
        Me.chkCompressStub.UseVisualStyleBackColor = True
        '
        'txtInstallPath
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtInstallPath, 2)
        Me.txtInstallPath.ContextMenuStrip = Me.cmVar
        Me.txtInstallPath.Location = New System.Drawing.Point(91, 56)
        Me.txtInstallPath.Name = "txtInstallPath"
        Me.txtInstallPath.Size = New System.Drawing.Size(216, 20)
        Me.txtInstallPath.TabIndex = 19
        Me.txtInstallPath.Text = "C:\NewFolder"
        '
        'cmVar
        '
        Me.cmVar.Name = "cmVar"
        Me.cmVar.Size = New System.Drawing.Size(61, 4)
        '
        'tabBeginPrompt
        '
        Me.tabBeginPrompt.Controls.Add(Me.imgDialogIcon1)
        Me.tabBeginPrompt.Controls.Add(Me.imgTitleIcon1)
        Me.tabBeginPrompt.Controls.Add(Me.lblTitle1)
        Me.tabBeginPrompt.Controls.Add(Me.lblBegin)
        Me.tabBeginPrompt.Controls.Add(Me.imgBegin)
        Me.tabBeginPrompt.Controls.Add(Me.chkBegin)
        Me.tabBeginPrompt.Controls.Add(Me.txtBegin)
        Me.tabBeginPrompt.Location = New System.Drawing.Point(4, 22)
        Me.tabBeginPrompt.Name = "tabBeginPrompt"
        Me.tabBeginPrompt.Padding = New System.Windows.Forms.Padding(3)
        Me.tabBeginPrompt.Size = New System.Drawing.Size(496, 302)
        Me.tabBeginPrompt.TabIndex = 1
        Me.tabBeginPrompt.Text = "BeginPrompt"
        Me.tabBeginPrompt.UseVisualStyleBackColor = True
        '
        'imgDialogIcon1
        '
        Me.imgDialogIcon1.Image = My.Resources.Resources.SFXIconDialog
        Me.imgDialogIcon1.Location = New System.Drawing.Point(150, 191)
        Me.imgDialogIcon1.Name = "imgDialogIcon1"
        Me.imgDialogIcon1.Size = New System.Drawing.Size(39, 36)
        Me.imgDialogIcon1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgDialogIcon1.TabIndex = 6
        Me.imgDialogIcon1.TabStop = False
        Me.imgDialogIcon1.Visible = False
        '
        'imgTitleIcon1
        '
        Me.imgTitleIcon1.Image = My.Resources.Resources.SFXIconTitle
        Me.imgTitleIcon1.Location = New System.Drawing.Point(143, 159)
        Me.imgTitleIcon1.Name = "imgTitleIcon1"
        Me.imgTitleIcon1.Size = New System.Drawing.Size(20, 20)
        Me.imgTitleIcon1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTitleIcon1.TabIndex = 5
        Me.imgTitleIcon1.TabStop = False
        '
        'lblTitle1
        '
        Me.lblTitle1.AutoEllipsis = True
        Me.lblTitle1.BackColor = System.Drawing.Color.FromArgb(218, 233, 250)
        Me.lblTitle1.Location = New System.Drawing.Point(165, 163)
        Me.lblTitle1.Name = "lblTitle1"
        Me.lblTitle1.Size = New System.Drawing.Size(135, 13)
        Me.lblTitle1.TabIndex = 2
        Me.lblTitle1.Text = "Title"
        '
        'lblBegin
        '
        Me.lblBegin.AutoEllipsis = True
        Me.lblBegin.BackColor = System.Drawing.Color.FromArgb(240, 240, 240)
        Me.lblBegin.Location = New System.Drawing.Point(195, 189)
        Me.lblBegin.Name = "lblBegin"
        Me.lblBegin.Size = New System.Drawing.Size(147, 40)
        Me.lblBegin.TabIndex = 1
        Me.lblBegin.Text = "Begin Prompt"
        Me.lblBegin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imgBegin
        '
        Me.imgBegin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.imgBegin.Image = My.Resources.Resources.BeginPrompt
        Me.imgBegin.Location = New System.Drawing.Point(133, 153)
        Me.imgBegin.Name = "imgBegin"
        Me.imgBegin.Size = New System.Drawing.Size(228, 132)
        Me.imgBegin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBegin.TabIndex = 0
        Me.imgBegin.TabStop = False
        '
        'chkBegin
        '
        Me.chkBegin.AutoSize = True
        Me.chkBegin.Location = New System.Drawing.Point(5, 8)
        Me.chkBegin.Name = "chkBegin"
        Me.chkBegin.Size = New System.Drawing.Size(88, 17)
        Me.chkBegin.TabIndex = 1
        Me.chkBegin.Text = "Begin prompt"
        Me.chkBegin.UseVisualStyleBackColor = True
        '
        'txtBegin
        '
        Me.txtBegin.Enabled = False
        Me.txtBegin.Location = New System.Drawing.Point(5, 30)
        Me.txtBegin.Multiline = True
        Me.txtBegin.Name = "txtBegin"
        Me.txtBegin.Size = New System.Drawing.Size(480, 105)
        Me.txtBegin.TabIndex = 4
        Me.txtBegin.Text = "Start extraction ?"
        '
        'tabExtractPath
        '
        Me.tabExtractPath.Controls.Add(Me.imgDialogIcon2)
        Me.tabExtractPath.Controls.Add(Me.lblExtractPathText1)
        Me.tabExtractPath.Controls.Add(Me.lblInstallPath)
        Me.tabExtractPath.Controls.Add(Me.lblTitle2)
        Me.tabExtractPath.Controls.Add(Me.imgTitleIcon2)
        Me.tabExtractPath.Controls.Add(Me.TableLayoutPanel2)
        Me.tabExtractPath.Controls.Add(Me.PictureBox2)
        Me.tabExtractPath.Location = New System.Drawing.Point(4, 22)
        Me.tabExtractPath.Name = "tabExtractPath"
        Me.tabExtractPath.Padding = New System.Windows.Forms.Padding(3)
        Me.tabExtractPath.Size = New System.Drawing.Size(496, 302)
        Me.tabExtractPath.TabIndex = 2
        Me.tabExtractPath.Text = "解压路径"
        Me.tabExtractPath.UseVisualStyleBackColor = True
        '
        'imgDialogIcon2
        '
        Me.imgDialogIcon2.Image = My.Resources.Resources.SFXIconDialog
        Me.imgDialogIcon2.Location = New System.Drawing.Point(120, 159)
        Me.imgDialogIcon2.Name = "imgDialogIcon2"
        Me.imgDialogIcon2.Size = New System.Drawing.Size(39, 36)
        Me.imgDialogIcon2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgDialogIcon2.TabIndex = 96
        Me.imgDialogIcon2.TabStop = False
        Me.imgDialogIcon2.Visible = False
        '
        'lblExtractPathText1
        '
        Me.lblExtractPathText1.AutoEllipsis = True
        Me.lblExtractPathText1.BackColor = System.Drawing.Color.FromArgb(240, 240, 240)
        Me.lblExtractPathText1.Location = New System.Drawing.Point(168, 156)
        Me.lblExtractPathText1.Name = "lblExtractPathText1"
        Me.lblExtractPathText1.Size = New System.Drawing.Size(222, 40)
        Me.lblExtractPathText1.TabIndex = 11
        Me.lblExtractPathText1.Text = "Select extraction path"
        Me.lblExtractPathText1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInstallPath
        '
        Me.lblInstallPath.AutoEllipsis = True
        Me.lblInstallPath.Location = New System.Drawing.Point(124, 208)
        Me.lblInstallPath.Name = "lblInstallPath"
        Me.lblInstallPath.Size = New System.Drawing.Size(236, 14)
        Me.lblInstallPath.TabIndex = 92
        Me.lblInstallPath.Text = "Label1"
        '
        'lblTitle2
        '
        Me.lblTitle2.AutoEllipsis = True
        Me.lblTitle2.BackColor = System.Drawing.Color.FromArgb(218, 233, 250)
        Me.lblTitle2.Location = New System.Drawing.Point(130, 130)
        Me.lblTitle2.Name = "lblTitle2"
        Me.lblTitle2.Size = New System.Drawing.Size(135, 13)
        Me.lblTitle2.TabIndex = 93
        Me.lblTitle2.Text = "Title"
        '
        'imgTitleIcon2
        '
        Me.imgTitleIcon2.Image = My.Resources.Resources.SFXIconTitle
        Me.imgTitleIcon2.Location = New System.Drawing.Point(108, 126)
        Me.imgTitleIcon2.Name = "imgTitleIcon2"
        Me.imgTitleIcon2.Size = New System.Drawing.Size(20, 20)
        Me.imgTitleIcon2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTitleIcon2.TabIndex = 95
        Me.imgTitleIcon2.TabStop = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel2.Controls.Add(Me.chkExtractPathShowIcon, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.chkAllowPathEdit, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtExtractPathText, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblExtractPathText, 0, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(5, 5)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(466, 91)
        Me.TableLayoutPanel2.TabIndex = 94
        '
        'chkExtractPathShowIcon
        '
        Me.chkExtractPathShowIcon.AutoSize = True
        Me.TableLayoutPanel2.SetColumnSpan(Me.chkExtractPathShowIcon, 2)
        Me.chkExtractPathShowIcon.Location = New System.Drawing.Point(6, 52)
        Me.chkExtractPathShowIcon.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
        Me.chkExtractPathShowIcon.Name = "chkExtractPathShowIcon"
        Me.chkExtractPathShowIcon.Size = New System.Drawing.Size(77, 17)
        Me.chkExtractPathShowIcon.TabIndex = 102
        Me.chkExtractPathShowIcon.Text = "Show Icon"
        Me.chkExtractPathShowIcon.UseVisualStyleBackColor = True
        '
        'chkAllowPathEdit
        '
        Me.chkAllowPathEdit.AutoSize = True
        Me.chkAllowPathEdit.Checked = True
        Me.chkAllowPathEdit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TableLayoutPanel2.SetColumnSpan(Me.chkAllowPathEdit, 2)
        Me.chkAllowPathEdit.Location = New System.Drawing.Point(6, 3)
        Me.chkAllowPathEdit.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
        Me.chkAllowPathEdit.Name = "chkAllowPathEdit"
        Me.chkAllowPathEdit.Size = New System.Drawing.Size(198, 17)
        Me.chkAllowPathEdit.TabIndex = 0
        Me.chkAllowPathEdit.Text = "Allow user to change extraction path"
        Me.chkAllowPathEdit.UseVisualStyleBackColor = True
        '
        'txtExtractPathText
        '
        Me.txtExtractPathText.Location = New System.Drawing.Point(93, 26)
        Me.txtExtractPathText.Name = "txtExtractPathText"
        Me.txtExtractPathText.Size = New System.Drawing.Size(322, 20)
        Me.txtExtractPathText.TabIndex = 9
        Me.txtExtractPathText.Text = "Select extraction path"
        '
        'lblExtractPathText
        '
        Me.lblExtractPathText.AutoSize = True
        Me.lblExtractPathText.Location = New System.Drawing.Point(3, 28)
        Me.lblExtractPathText.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblExtractPathText.Name = "lblExtractPathText"
        Me.lblExtractPathText.Size = New System.Drawing.Size(84, 13)
        Me.lblExtractPathText.TabIndex = 10
        Me.lblExtractPathText.Text = "Extract path text"
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = My.Resources.Resources.ExtractPath
        Me.PictureBox2.Location = New System.Drawing.Point(98, 121)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(314, 166)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'tabProgress
        '
        Me.tabProgress.Controls.Add(Me.lblExtractDialogText1)
        Me.tabProgress.Controls.Add(Me.imgDialogIcon3)
        Me.tabProgress.Controls.Add(Me.imgTitleIcon3)
        Me.tabProgress.Controls.Add(Me.lblExtractCancelText1)
        Me.tabProgress.Controls.Add(Me.lblProgressWindowTitle)
        Me.tabProgress.Controls.Add(Me.TableLayoutPanel4)
        Me.tabProgress.Controls.Add(Me.PictureBox3)
        Me.tabProgress.Location = New System.Drawing.Point(4, 22)
        Me.tabProgress.Name = "tabProgress"
        Me.tabProgress.Padding = New System.Windows.Forms.Padding(3)
        Me.tabProgress.Size = New System.Drawing.Size(496, 302)
        Me.tabProgress.TabIndex = 3
        Me.tabProgress.Text = "Progress"
        Me.tabProgress.UseVisualStyleBackColor = True
        '
        'lblExtractDialogText1
        '
        Me.lblExtractDialogText1.AutoEllipsis = True
        Me.lblExtractDialogText1.BackColor = System.Drawing.Color.FromArgb(240, 240, 240)
        Me.lblExtractDialogText1.Location = New System.Drawing.Point(159, 170)
        Me.lblExtractDialogText1.Name = "lblExtractDialogText1"
        Me.lblExtractDialogText1.Size = New System.Drawing.Size(222, 36)
        Me.lblExtractDialogText1.TabIndex = 102
        Me.lblExtractDialogText1.Text = "           "
        Me.lblExtractDialogText1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imgDialogIcon3
        '
        Me.imgDialogIcon3.Image = My.Resources.Resources.SFXIconDialog
        Me.imgDialogIcon3.Location = New System.Drawing.Point(114, 171)
        Me.imgDialogIcon3.Name = "imgDialogIcon3"
        Me.imgDialogIcon3.Size = New System.Drawing.Size(39, 36)
        Me.imgDialogIcon3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgDialogIcon3.TabIndex = 101
        Me.imgDialogIcon3.TabStop = False
        Me.imgDialogIcon3.Visible = False
        '
        'imgTitleIcon3
        '
        Me.imgTitleIcon3.Image = My.Resources.Resources.SFXIconTitle
        Me.imgTitleIcon3.Location = New System.Drawing.Point(109, 136)
        Me.imgTitleIcon3.Name = "imgTitleIcon3"
        Me.imgTitleIcon3.Size = New System.Drawing.Size(20, 20)
        Me.imgTitleIcon3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTitleIcon3.TabIndex = 100
        Me.imgTitleIcon3.TabStop = False
        '
        'lblExtractCancelText1
        '
        Me.lblExtractCancelText1.AutoEllipsis = True
        Me.lblExtractCancelText1.BackColor = System.Drawing.Color.FromArgb(242, 242, 242)
        Me.lblExtractCancelText1.Location = New System.Drawing.Point(216, 248)
        Me.lblExtractCancelText1.Name = "lblExtractCancelText1"
        Me.lblExtractCancelText1.Size = New System.Drawing.Size(75, 13)
        Me.lblExtractCancelText1.TabIndex = 94
        Me.lblExtractCancelText1.Text = "Abort"
        Me.lblExtractCancelText1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProgressWindowTitle
        '
        Me.lblProgressWindowTitle.AutoEllipsis = True
        Me.lblProgressWindowTitle.BackColor = System.Drawing.Color.FromArgb(218, 233, 250)
        Me.lblProgressWindowTitle.Location = New System.Drawing.Point(131, 140)
        Me.lblProgressWindowTitle.Name = "lblProgressWindowTitle"
        Me.lblProgressWindowTitle.Size = New System.Drawing.Size(135, 13)
        Me.lblProgressWindowTitle.TabIndex = 13
        Me.lblProgressWindowTitle.Text = "100% Extracting"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 5
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel4.Controls.Add(Me.chkProgressDisableCancel, 2, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.lblExtractDialogText, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.cmbProgressPercent, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.txtExtractDialogText, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label1, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.txtExtractCancelText, 3, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.lblExtractTitleText, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.chkProgressShowIcon, 4, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.txtExtractTitleText, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.chkShowProgress, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lblExtractCancelText, 2, 1)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(5, 5)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 6
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(497, 115)
        Me.TableLayoutPanel4.TabIndex = 99
        '
        'chkProgressDisableCancel
        '
        Me.chkProgressDisableCancel.AutoSize = True
        Me.TableLayoutPanel4.SetColumnSpan(Me.chkProgressDisableCancel, 3)
        Me.chkProgressDisableCancel.Location = New System.Drawing.Point(214, 79)
        Me.chkProgressDisableCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.chkProgressDisableCancel.Name = "chkProgressDisableCancel"
        Me.chkProgressDisableCancel.Size = New System.Drawing.Size(185, 17)
        Me.chkProgressDisableCancel.TabIndex = 102
        Me.chkProgressDisableCancel.Text = "Disable Cancel and Close buttons"
        Me.chkProgressDisableCancel.UseVisualStyleBackColor = True
        '
        'lblExtractDialogText
        '
        Me.lblExtractDialogText.AutoSize = True
        Me.lblExtractDialogText.Location = New System.Drawing.Point(3, 54)
        Me.lblExtractDialogText.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblExtractDialogText.Name = "lblExtractDialogText"
        Me.lblExtractDialogText.Size = New System.Drawing.Size(61, 13)
        Me.lblExtractDialogText.TabIndex = 100
        Me.lblExtractDialogText.Text = "Dialog Text"
        '
        'cmbProgressPercent
        '
        Me.cmbProgressPercent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProgressPercent.FormattingEnabled = True
        Me.cmbProgressPercent.Items.AddRange(New Object() {"Before the title", "After the title", "None"})
        Me.cmbProgressPercent.Location = New System.Drawing.Point(70, 78)
        Me.cmbProgressPercent.Name = "cmbProgressPercent"
        Me.cmbProgressPercent.Size = New System.Drawing.Size(138, 21)
        Me.cmbProgressPercent.TabIndex = 98
        '
        'txtExtractDialogText
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.txtExtractDialogText, 3)
        Me.txtExtractDialogText.Location = New System.Drawing.Point(70, 52)
        Me.txtExtractDialogText.Name = "txtExtractDialogText"
        Me.txtExtractDialogText.Size = New System.Drawing.Size(306, 20)
        Me.txtExtractDialogText.TabIndex = 100
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 80)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 13)
        Me.Label1.TabIndex = 97
        Me.Label1.Text = "Progress %"
        '
        'txtExtractCancelText
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.txtExtractCancelText, 2)
        Me.txtExtractCancelText.Location = New System.Drawing.Point(280, 26)
        Me.txtExtractCancelText.Name = "txtExtractCancelText"
        Me.txtExtractCancelText.Size = New System.Drawing.Size(138, 20)
        Me.txtExtractCancelText.TabIndex = 12
        Me.txtExtractCancelText.Text = "Abort"
        '
        'lblExtractTitleText
        '
        Me.lblExtractTitleText.AutoSize = True
        Me.lblExtractTitleText.Location = New System.Drawing.Point(3, 28)
        Me.lblExtractTitleText.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblExtractTitleText.Name = "lblExtractTitleText"
        Me.lblExtractTitleText.Size = New System.Drawing.Size(51, 13)
        Me.lblExtractTitleText.TabIndex = 100
        Me.lblExtractTitleText.Text = "Title Text"
        '
        'chkProgressShowIcon
        '
        Me.chkProgressShowIcon.AutoSize = True
        Me.chkProgressShowIcon.Location = New System.Drawing.Point(385, 53)
        Me.chkProgressShowIcon.Margin = New System.Windows.Forms.Padding(6, 4, 3, 3)
        Me.chkProgressShowIcon.Name = "chkProgressShowIcon"
        Me.chkProgressShowIcon.Size = New System.Drawing.Size(77, 17)
        Me.chkProgressShowIcon.TabIndex = 101
        Me.chkProgressShowIcon.Text = "Show Icon"
        Me.chkProgressShowIcon.UseVisualStyleBackColor = True
        '
        'txtExtractTitleText
        '
        Me.txtExtractTitleText.Location = New System.Drawing.Point(70, 26)
        Me.txtExtractTitleText.Name = "txtExtractTitleText"
        Me.txtExtractTitleText.Size = New System.Drawing.Size(138, 20)
        Me.txtExtractTitleText.TabIndex = 100
        Me.txtExtractTitleText.Text = "Extracting"
        '
        'chkShowProgress
        '
        Me.chkShowProgress.AutoSize = True
        Me.chkShowProgress.Checked = True
        Me.chkShowProgress.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TableLayoutPanel4.SetColumnSpan(Me.chkShowProgress, 2)
        Me.chkShowProgress.Location = New System.Drawing.Point(6, 3)
        Me.chkShowProgress.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
        Me.chkShowProgress.Name = "chkShowProgress"
        Me.chkShowProgress.Size = New System.Drawing.Size(145, 17)
        Me.chkShowProgress.TabIndex = 1
        Me.chkShowProgress.Text = "Show extraction progress"
        Me.chkShowProgress.UseVisualStyleBackColor = True
        '
        'lblExtractCancelText
        '
        Me.lblExtractCancelText.AutoSize = True
        Me.lblExtractCancelText.Location = New System.Drawing.Point(214, 28)
        Me.lblExtractCancelText.Margin = New System.Windows.Forms.Padding(3, 5, 3, 0)
        Me.lblExtractCancelText.Name = "lblExtractCancelText"
        Me.lblExtractCancelText.Size = New System.Drawing.Size(60, 13)
        Me.lblExtractCancelText.TabIndex = 11
        Me.lblExtractCancelText.Text = "Cancel text"
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Image = My.Resources.Resources.Progress
        Me.PictureBox3.Location = New System.Drawing.Point(98, 132)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(312, 155)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 6
        Me.PictureBox3.TabStop = False
        '
        'tabFinishPrompt
        '
        Me.tabFinishPrompt.Controls.Add(Me.imgDialogIcon4)
        Me.tabFinishPrompt.Controls.Add(Me.lblFinishMessage)
        Me.tabFinishPrompt.Controls.Add(Me.lblTitle4)
        Me.tabFinishPrompt.Controls.Add(Me.imgTitleIcon4)
        Me.tabFinishPrompt.Controls.Add(Me.chkFinishMessage)
        Me.tabFinishPrompt.Controls.Add(Me.PictureBox4)
        Me.tabFinishPrompt.Controls.Add(Me.txtFinishMessage)
        Me.tabFinishPrompt.Location = New System.Drawing.Point(4, 22)
        Me.tabFinishPrompt.Name = "tabFinishPrompt"
        Me.tabFinishPrompt.Size = New System.Drawing.Size(496, 302)
        Me.tabFinishPrompt.TabIndex = 4
        Me.tabFinishPrompt.Text = "FinishPrompt"
        Me.tabFinishPrompt.UseVisualStyleBackColor = True
        '
        'imgDialogIcon4
        '
        Me.imgDialogIcon4.Image = My.Resources.Resources.SFXIconDialog
        Me.imgDialogIcon4.Location = New System.Drawing.Point(124, 188)
        Me.imgDialogIcon4.Name = "imgDialogIcon4"
        Me.imgDialogIcon4.Size = New System.Drawing.Size(39, 36)
        Me.imgDialogIcon4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgDialogIcon4.TabIndex = 102
        Me.imgDialogIcon4.TabStop = False
        Me.imgDialogIcon4.Visible = False
        '
        'lblFinishMessage
        '
        Me.lblFinishMessage.AutoEllipsis = True
        Me.lblFinishMessage.BackColor = System.Drawing.Color.FromArgb(240, 240, 240)
        Me.lblFinishMessage.Location = New System.Drawing.Point(172, 184)
        Me.lblFinishMessage.Name = "lblFinishMessage"
        Me.lblFinishMessage.Size = New System.Drawing.Size(178, 42)
        Me.lblFinishMessage.TabIndex = 13
        Me.lblFinishMessage.Text = "Files were successfully extracted"
        Me.lblFinishMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTitle4
        '
        Me.lblTitle4.AutoEllipsis = True
        Me.lblTitle4.BackColor = System.Drawing.Color.FromArgb(218, 233, 250)
        Me.lblTitle4.Location = New System.Drawing.Point(138, 159)
        Me.lblTitle4.Name = "lblTitle4"
        Me.lblTitle4.Size = New System.Drawing.Size(135, 13)
        Me.lblTitle4.TabIndex = 8
        Me.lblTitle4.Text = "Title"
        '
        'imgTitleIcon4
        '
        Me.imgTitleIcon4.Image = My.Resources.Resources.SFXIconTitle
        Me.imgTitleIcon4.Location = New System.Drawing.Point(116, 155)
        Me.imgTitleIcon4.Name = "imgTitleIcon4"
        Me.imgTitleIcon4.Size = New System.Drawing.Size(20, 20)
        Me.imgTitleIcon4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTitleIcon4.TabIndex = 101
        Me.imgTitleIcon4.TabStop = False
        '
        'chkFinishMessage
        '
        Me.chkFinishMessage.AutoSize = True
        Me.chkFinishMessage.Location = New System.Drawing.Point(5, 8)
        Me.chkFinishMessage.Name = "chkFinishMessage"
        Me.chkFinishMessage.Size = New System.Drawing.Size(99, 17)
        Me.chkFinishMessage.TabIndex = 6
        Me.chkFinishMessage.Text = "Finish Message"
        Me.chkFinishMessage.UseVisualStyleBackColor = True
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Image = My.Resources.Resources.FinishMessage
        Me.PictureBox4.Location = New System.Drawing.Point(103, 150)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(261, 131)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 7
        Me.PictureBox4.TabStop = False
        '
        'txtFinishMessage
        '
        Me.txtFinishMessage.Enabled = False
        Me.txtFinishMessage.Location = New System.Drawing.Point(5, 30)
        Me.txtFinishMessage.Multiline = True
        Me.txtFinishMessage.Name = "txtFinishMessage"
        Me.txtFinishMessage.Size = New System.Drawing.Size(480, 105)
        Me.txtFinishMessage.TabIndex = 7
        Me.txtFinishMessage.Text = "Files were successfully extracted"
        '
        'tabCancelPrompt
        '
        Me.tabCancelPrompt.Controls.Add(Me.imgDialogIcon5)
        Me.tabCancelPrompt.Controls.Add(Me.imgTitleIcon5)
        Me.tabCancelPrompt.Controls.Add(Me.lblCancel)
        Me.tabCancelPrompt.Controls.Add(Me.chkCancel)
        Me.tabCancelPrompt.Controls.Add(Me.lblTitle5)
        Me.tabCancelPrompt.Controls.Add(Me.txtCancel)
        Me.tabCancelPrompt.Controls.Add(Me.PictureBox5)
        Me.tabCancelPrompt.Location = New System.Drawing.Point(4, 22)
        Me.tabCancelPrompt.Name = "tabCancelPrompt"
        Me.tabCancelPrompt.Size = New System.Drawing.Size(496, 302)
        Me.tabCancelPrompt.TabIndex = 5
        Me.tabCancelPrompt.Text = "CancelPrompt"
        Me.tabCancelPrompt.UseVisualStyleBackColor = True
        '
        'imgDialogIcon5
        '
        Me.imgDialogIcon5.Image = My.Resources.Resources.SFXIconDialog
        Me.imgDialogIcon5.Location = New System.Drawing.Point(114, 189)
        Me.imgDialogIcon5.Name = "imgDialogIcon5"
        Me.imgDialogIcon5.Size = New System.Drawing.Size(39, 36)
        Me.imgDialogIcon5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgDialogIcon5.TabIndex = 103
        Me.imgDialogIcon5.TabStop = False
        Me.imgDialogIcon5.Visible = False
        '
        'imgTitleIcon5
        '
        Me.imgTitleIcon5.Image = My.Resources.Resources.SFXIconTitle
        Me.imgTitleIcon5.Location = New System.Drawing.Point(106, 154)
        Me.imgTitleIcon5.Name = "imgTitleIcon5"
        Me.imgTitleIcon5.Size = New System.Drawing.Size(20, 20)
        Me.imgTitleIcon5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTitleIcon5.TabIndex = 102
        Me.imgTitleIcon5.TabStop = False
        '
        'lblCancel
        '
        Me.lblCancel.AutoEllipsis = True
        Me.lblCancel.BackColor = System.Drawing.Color.FromArgb(240, 240, 240)
        Me.lblCancel.Location = New System.Drawing.Point(159, 186)
        Me.lblCancel.Name = "lblCancel"
        Me.lblCancel.Size = New System.Drawing.Size(190, 42)
        Me.lblCancel.TabIndex = 12
        Me.lblCancel.Text = "Are you sure you want to cancel ?"
        Me.lblCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkCancel
        '
        Me.chkCancel.AutoSize = True
        Me.chkCancel.Location = New System.Drawing.Point(5, 8)
        Me.chkCancel.Name = "chkCancel"
        Me.chkCancel.Size = New System.Drawing.Size(94, 17)
        Me.chkCancel.TabIndex = 2
        Me.chkCancel.Text = "Cancel prompt"
        Me.chkCancel.UseVisualStyleBackColor = True
        '
        'lblTitle5
        '
        Me.lblTitle5.AutoEllipsis = True
        Me.lblTitle5.BackColor = System.Drawing.Color.FromArgb(218, 233, 250)
        Me.lblTitle5.Location = New System.Drawing.Point(128, 158)
        Me.lblTitle5.Name = "lblTitle5"
        Me.lblTitle5.Size = New System.Drawing.Size(135, 13)
        Me.lblTitle5.TabIndex = 9
        Me.lblTitle5.Text = "Title"
        '
        'txtCancel
        '
        Me.txtCancel.Enabled = False
        Me.txtCancel.Location = New System.Drawing.Point(5, 30)
        Me.txtCancel.Multiline = True
        Me.txtCancel.Name = "txtCancel"
        Me.txtCancel.Size = New System.Drawing.Size(480, 105)
        Me.txtCancel.TabIndex = 5
        Me.txtCancel.Text = "Are you sure you want to cancel ?"
        '
        'PictureBox5
        '
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Image = My.Resources.Resources.CancelPrompt
        Me.PictureBox5.Location = New System.Drawing.Point(96, 149)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(270, 132)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 8
        Me.PictureBox5.TabStop = False
        '
        'tabIcon
        '
        Me.tabIcon.Controls.Add(Me.lvSelectedIcon)
        Me.tabIcon.Controls.Add(Me.FlowLayoutPanel1)
        Me.tabIcon.Controls.Add(Me.lvIcons)
        Me.tabIcon.Location = New System.Drawing.Point(4, 22)
        Me.tabIcon.Name = "tabIcon"
        Me.tabIcon.Padding = New System.Windows.Forms.Padding(3)
        Me.tabIcon.Size = New System.Drawing.Size(516, 340)
        Me.tabIcon.TabIndex = 5
        Me.tabIcon.Text = "Icon"
        Me.tabIcon.UseVisualStyleBackColor = True
        '
        'lvSelectedIcon
        '
        Me.lvSelectedIcon.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.lvSelectedIcon.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.lvSelectedIcon.LargeImageList = Me.imglDefaultIcon
        Me.lvSelectedIcon.Location = New System.Drawing.Point(6, 274)
        Me.lvSelectedIcon.Name = "lvSelectedIcon"
        Me.lvSelectedIcon.Scrollable = False
        Me.lvSelectedIcon.Size = New System.Drawing.Size(93, 60)
        Me.lvSelectedIcon.TabIndex = 13
        Me.lvSelectedIcon.TileSize = New System.Drawing.Size(70, 70)
        Me.lvSelectedIcon.UseCompatibleStateImageBehavior = False
        '
        'imglDefaultIcon
        '
        Me.imglDefaultIcon.ImageStream = CType(resources.GetObject("imglDefaultIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglDefaultIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imglDefaultIcon.Images.SetKeyName(0, "SFXDefault.png")
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.FlowLayoutPanel1.Controls.Add(Me.lblIcon1)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(102, 274)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(422, 60)
        Me.FlowLayoutPanel1.TabIndex = 12
        '
        'lblIcon1
        '
        Me.lblIcon1.AutoSize = True
        Me.lblIcon1.Location = New System.Drawing.Point(3, 5)
        Me.lblIcon1.Margin = New System.Windows.Forms.Padding(3, 5, 0, 0)
        Me.lblIcon1.Name = "lblIcon1"
        Me.lblIcon1.Size = New System.Drawing.Size(317, 13)
        Me.lblIcon1.TabIndex = 13
        Me.lblIcon1.Text = "To use some other icon, copy the icon file to the Resources folder"
        '
        'lvIcons
        '
        Me.lvIcons.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.lvIcons.LargeImageList = Me.imglIcons
        Me.lvIcons.Location = New System.Drawing.Point(6, 6)
        Me.lvIcons.Name = "lvIcons"
        Me.lvIcons.Size = New System.Drawing.Size(504, 265)
        Me.lvIcons.TabIndex = 1
        Me.lvIcons.TileSize = New System.Drawing.Size(10, 10)
        Me.lvIcons.UseCompatibleStateImageBehavior = False
        '
        'imglIcons
        '
        Me.imglIcons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imglIcons.ImageSize = New System.Drawing.Size(48, 48)
        Me.imglIcons.TransparentColor = System.Drawing.Color.Transparent
        '
        'tabTasks
        '
        Me.tabTasks.Controls.Add(Me.lvTasks)
        Me.tabTasks.Controls.Add(Me.cmdAddTask)
        Me.tabTasks.Controls.Add(Me.cmdRemoveTask)
        Me.tabTasks.Controls.Add(Me.cmdClearTasks)
        Me.tabTasks.Location = New System.Drawing.Point(4, 22)
        Me.tabTasks.Name = "tabTasks"
        Me.tabTasks.Padding = New System.Windows.Forms.Padding(3)
        Me.tabTasks.Size = New System.Drawing.Size(516, 340)
        Me.tabTasks.TabIndex = 2
        Me.tabTasks.Text = "Tasks"
        Me.tabTasks.UseVisualStyleBackColor = True
        '
        'lvTasks
        '
        Me.lvTasks.AllowDrop = True
        Me.lvTasks.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.lvTasks.CheckBoxes = True
        Me.lvTasks.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chTask})
        Me.lvTasks.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvTasks.Location = New System.Drawing.Point(6, 6)
        Me.lvTasks.Name = "lvTasks"
        Me.lvTasks.Size = New System.Drawing.Size(448, 328)
        Me.lvTasks.TabIndex = 79
        Me.lvTasks.UseCompatibleStateImageBehavior = False
        Me.lvTasks.View = System.Windows.Forms.View.Details
        '
        'chTask
        '
        Me.chTask.Text = "Task"
        '
        'cmdAddTask
        '
        Me.cmdAddTask.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.cmdAddTask.ImageKey = "list-add.png"
        Me.cmdAddTask.ImageList = Me.imgl48
        Me.cmdAddTask.Location = New System.Drawing.Point(460, 6)
        Me.cmdAddTask.Name = "cmdAddTask"
        Me.cmdAddTask.Size = New System.Drawing.Size(50, 50)
        Me.cmdAddTask.TabIndex = 76
        Me.cmdAddTask.UseVisualStyleBackColor = True
        '
        'cmdRemoveTask
        '
        Me.cmdRemoveTask.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.cmdRemoveTask.ImageKey = "list-remove.png"
        Me.cmdRemoveTask.ImageList = Me.imgl48
        Me.cmdRemoveTask.Location = New System.Drawing.Point(460, 62)
        Me.cmdRemoveTask.Name = "cmdRemoveTask"
        Me.cmdRemoveTask.Size = New System.Drawing.Size(50, 50)
        Me.cmdRemoveTask.TabIndex = 77
        Me.cmdRemoveTask.UseVisualStyleBackColor = True
        '
        'cmdClearTasks
        '
        Me.cmdClearTasks.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.cmdClearTasks.ImageKey = "user-trash-full.png"
        Me.cmdClearTasks.ImageList = Me.imgl32
        Me.cmdClearTasks.Location = New System.Drawing.Point(460, 118)
        Me.cmdClearTasks.Name = "cmdClearTasks"
        Me.cmdClearTasks.Size = New System.Drawing.Size(50, 50)
        Me.cmdClearTasks.TabIndex = 78
        Me.cmdClearTasks.UseVisualStyleBackColor = True
        '
        'tabVersionInfo
        '
        Me.tabVersionInfo.Controls.Add(Me.TableLayoutPanel3)
        Me.tabVersionInfo.Controls.Add(Me.cmdVersionStringRemove)
        Me.tabVersionInfo.Controls.Add(Me.cmdVersionStringClear)
        Me.tabVersionInfo.Controls.Add(Me.cmdVersionStringAdd)
        Me.tabVersionInfo.Controls.Add(Me.lvVersionString)
        Me.tabVersionInfo.Location = New System.Drawing.Point(4, 22)
        Me.tabVersionInfo.Name = "tabVersionInfo"
        Me.tabVersionInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.tabVersionInfo.Size = New System.Drawing.Size(516, 340)
        Me.tabVersionInfo.TabIndex = 8
        Me.tabVersionInfo.Text = "Version"
        Me.tabVersionInfo.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.Controls.Add(Me.lblFieldName, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.txtFieldValue, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblFieldValue, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.txtFieldName, 1, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 278)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(468, 65)
        Me.TableLayoutPanel3.TabIndex = 85
        '
        'lblFieldName
        '
        Me.lblFieldName.AutoSize = True
        Me.lblFieldName.Location = New System.Drawing.Point(3, 3)
        Me.lblFieldName.Margin = New System.Windows.Forms.Padding(3)
        Me.lblFieldName.Name = "lblFieldName"
        Me.lblFieldName.Size = New System.Drawing.Size(60, 13)
        Me.lblFieldName.TabIndex = 83
        Me.lblFieldName.Text = "Field Name"
        '
        'txtFieldValue
        '
        Me.txtFieldValue.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtFieldValue.Enabled = False
        Me.txtFieldValue.Location = New System.Drawing.Point(106, 29)
        Me.txtFieldValue.Name = "txtFieldValue"
        Me.txtFieldValue.Size = New System.Drawing.Size(359, 20)
        Me.txtFieldValue.TabIndex = 82
        '
        'lblFieldValue
        '
        Me.lblFieldValue.AutoSize = True
        Me.lblFieldValue.Location = New System.Drawing.Point(3, 29)
        Me.lblFieldValue.Margin = New System.Windows.Forms.Padding(3)
        Me.lblFieldValue.Name = "lblFieldValue"
        Me.lblFieldValue.Size = New System.Drawing.Size(59, 13)
        Me.lblFieldValue.TabIndex = 84
        Me.lblFieldValue.Text = "Field Value"
        '
        'txtFieldName
        '
        Me.txtFieldName.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtFieldName.Enabled = False
        Me.txtFieldName.Location = New System.Drawing.Point(106, 3)
        Me.txtFieldName.Name = "txtFieldName"
        Me.txtFieldName.Size = New System.Drawing.Size(359, 20)
        Me.txtFieldName.TabIndex = 81
        '
        'cmdVersionStringRemove
        '
        Me.cmdVersionStringRemove.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.cmdVersionStringRemove.ImageKey = "list-remove.png"
        Me.cmdVersionStringRemove.ImageList = Me.imgl48
        Me.cmdVersionStringRemove.Location = New System.Drawing.Point(460, 62)
        Me.cmdVersionStringRemove.Name = "cmdVersionStringRemove"
        Me.cmdVersionStringRemove.Size = New System.Drawing.Size(50, 50)
        Me.cmdVersionStringRemove.TabIndex = 79
        Me.cmdVersionStringRemove.UseVisualStyleBackColor = True
        '
        'cmdVersionStringClear
        '
        Me.cmdVersionStringClear.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.cmdVersionStringClear.ImageKey = "user-trash-full.png"
        Me.cmdVersionStringClear.ImageList = Me.imgl32
        Me.cmdVersionStringClear.Location = New System.Drawing.Point(460, 118)
        Me.cmdVersionStringClear.Name = "cmdVersionStringClear"
        Me.cmdVersionStringClear.Size = New System.Drawing.Size(50, 50)
        Me.cmdVersionStringClear.TabIndex = 80
        Me.cmdVersionStringClear.UseVisualStyleBackColor = True
        '
        'cmdVersionStringAdd
        '
        Me.cmdVersionStringAdd.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.cmdVersionStringAdd.ImageKey = "list-add.png"
        Me.cmdVersionStringAdd.ImageList = Me.imgl48
        Me.cmdVersionStringAdd.Location = New System.Drawing.Point(460, 6)
        Me.cmdVersionStringAdd.Name = "cmdVersionStringAdd"
        Me.cmdVersionStringAdd.Size = New System.Drawing.Size(50, 50)
        Me.cmdVersionStringAdd.TabIndex = 77
        Me.cmdVersionStringAdd.UseVisualStyleBackColor = True
        '
        'lvVersionString
        '
        Me.lvVersionString.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.lvVersionString.CheckBoxes = True
        Me.lvVersionString.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chFieldName, Me.chFieldValue})
        Me.lvVersionString.FullRowSelect = True
        Me.lvVersionString.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvVersionString.HideSelection = False
        ListViewItem2.Checked = True
        ListViewItem2.StateImageIndex = 1
        ListViewItem3.Checked = True
        ListViewItem3.StateImageIndex = 1
        ListViewItem4.Checked = True
        ListViewItem4.StateImageIndex = 1
        ListViewItem5.Checked = True
        ListViewItem5.StateImageIndex = 1
        ListViewItem6.Checked = True
        ListViewItem6.StateImageIndex = 1
        ListViewItem7.Checked = True
        ListViewItem7.StateImageIndex = 1
        ListViewItem8.Checked = True
        ListViewItem8.StateImageIndex = 1
        ListViewItem9.Checked = True
        ListViewItem9.StateImageIndex = 1
        ListViewItem10.Checked = True
        ListViewItem10.StateImageIndex = 1
        ListViewItem11.Checked = True
        ListViewItem11.StateImageIndex = 1
        ListViewItem12.Checked = True
        ListViewItem12.StateImageIndex = 1
        ListViewItem13.Checked = True
        ListViewItem13.StateImageIndex = 1
        Me.lvVersionString.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13})
        Me.lvVersionString.Location = New System.Drawing.Point(3, 6)
        Me.lvVersionString.Name = "lvVersionString"
        Me.lvVersionString.Size = New System.Drawing.Size(451, 266)
        Me.lvVersionString.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvVersionString.TabIndex = 0
        Me.lvVersionString.UseCompatibleStateImageBehavior = False
        Me.lvVersionString.View = System.Windows.Forms.View.Details
        '
        'chFieldName
        '
        Me.chFieldName.Text = "Field Name"
        Me.chFieldName.Width = 136
        '
        'chFieldValue
        '
        Me.chFieldValue.Text = "Value"
        Me.chFieldValue.Width = 305
        '
        'tabAbout
        '
        Me.tabAbout.Controls.Add(Me.TextBox1)
        Me.tabAbout.Location = New System.Drawing.Point(4, 22)
        Me.tabAbout.Name = "tabAbout"
        Me.tabAbout.Size = New System.Drawing.Size(516, 340)
        Me.tabAbout.TabIndex = 6
        Me.tabAbout.Text = "About"
        Me.tabAbout.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Location = New System.Drawing.Point(0, 0)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(516, 340)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'dlgAddFiles
        '
        Me.dlgAddFiles.Filter = "7-ZIP archives (*.7z)|*.7z"
        Me.dlgAddFiles.Multiselect = True
        '
        'dlgSaveSettings
        '
        Me.dlgSaveSettings.DefaultExt = "xml"
        Me.dlgSaveSettings.Filter = "XML Document (*.xml)|*.xml"
        '
        'dlgLoadSettings
        '
        Me.dlgLoadSettings.DefaultExt = "xml"
        Me.dlgLoadSettings.Filter = "XML Document (*.xml)|*.xml"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsFile, Me.tsOptions, Me.tsLang})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(538, 24)
        Me.MenuStrip1.TabIndex = 91
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'tsFile
        '
        Me.tsFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsAdd7z, Me.ToolStripSeparator1, Me.tsSaveConfig, Me.tsLoadConfig, Me.ToolStripSeparator2, Me.miQuickLoad})
        Me.tsFile.Name = "tsFile"
        Me.tsFile.Size = New System.Drawing.Size(37, 20)
        Me.tsFile.Text = "File"
        '
        'tsAdd7z
        '
        Me.tsAdd7z.Name = "tsAdd7z"
        Me.tsAdd7z.ShortcutKeys = System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O
        Me.tsAdd7z.Size = New System.Drawing.Size(193, 22)
        Me.tsAdd7z.Text = "Add 7z files..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(190, 6)
        '
        'tsSaveConfig
        '
        Me.tsSaveConfig.Name = "tsSaveConfig"
        Me.tsSaveConfig.ShortcutKeys = System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S
        Me.tsSaveConfig.Size = New System.Drawing.Size(193, 22)
        Me.tsSaveConfig.Text = "Save settings..."
        '
        'tsLoadConfig
        '
        Me.tsLoadConfig.Name = "tsLoadConfig"
        Me.tsLoadConfig.ShortcutKeys = System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L
        Me.tsLoadConfig.Size = New System.Drawing.Size(193, 22)
        Me.tsLoadConfig.Text = "Load settings..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(190, 6)
        '
        'miQuickLoad
        '
        Me.miQuickLoad.Name = "miQuickLoad"
        Me.miQuickLoad.Size = New System.Drawing.Size(193, 22)
        Me.miQuickLoad.Text = "Quick Load"
        '
        'tsOptions
        '
        Me.tsOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsGUIFont, Me.tsRefreshIconCache})
        Me.tsOptions.Name = "tsOptions"
        Me.tsOptions.Size = New System.Drawing.Size(61, 20)
        Me.tsOptions.Text = "Options"
        '
        'tsGUIFont
        '
        Me.tsGUIFont.Name = "tsGUIFont"
        Me.tsGUIFont.Size = New System.Drawing.Size(227, 22)
        Me.tsGUIFont.Text = "GUI Font..."
        '
        'tsRefreshIconCache
        '
        Me.tsRefreshIconCache.Name = "tsRefreshIconCache"
        Me.tsRefreshIconCache.Size = New System.Drawing.Size(227, 22)
        Me.tsRefreshIconCache.Text = "Refresh Windows Icon Cache"
        '
        'tsLang
        '
        Me.tsLang.Name = "tsLang"
        Me.tsLang.Size = New System.Drawing.Size(71, 20)
        Me.tsLang.Text = "Language"
        '
        'frmMain
        '
        Me.AcceptButton = Me.cmdMakeSFX
        Me.AllowDrop = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(538, 442)
        Me.Controls.Add(Me.cmdSaveSettings)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.cmdMakeSFX)
        Me.Controls.Add(Me.cmdLoadSettings)
        Me.Controls.Add(Me.tcMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "7-ZIP SFX Maker v3.3  汉化:MiveRo"
        Me.tcMain.ResumeLayout(False)
        Me.tabFiles.ResumeLayout(False)
        Me.tabDialogs.ResumeLayout(False)
        Me.tcDialogs.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.tabBeginPrompt.ResumeLayout(False)
        Me.tabBeginPrompt.PerformLayout()
        CType(Me.imgDialogIcon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTitleIcon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgBegin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabExtractPath.ResumeLayout(False)
        CType(Me.imgDialogIcon2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTitleIcon2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabProgress.ResumeLayout(False)
        CType(Me.imgDialogIcon3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTitleIcon3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFinishPrompt.ResumeLayout(False)
        Me.tabFinishPrompt.PerformLayout()
        CType(Me.imgDialogIcon4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTitleIcon4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCancelPrompt.ResumeLayout(False)
        Me.tabCancelPrompt.PerformLayout()
        CType(Me.imgDialogIcon5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTitleIcon5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabIcon.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.tabTasks.ResumeLayout(False)
        Me.tabVersionInfo.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.tabAbout.ResumeLayout(False)
        Me.tabAbout.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents tcMain As System.Windows.Forms.TabControl
    Friend WithEvents cmdMakeSFX As System.Windows.Forms.Button
    Friend WithEvents dlgSaveSettings As System.Windows.Forms.SaveFileDialog
    Friend WithEvents dlgAddFiles As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tabFiles As System.Windows.Forms.TabPage
    Friend WithEvents lvFiles As System.Windows.Forms.ListView
    Friend WithEvents cmdFilesAdd As System.Windows.Forms.Button
    Friend WithEvents cmdFilesRemove As System.Windows.Forms.Button
    Friend WithEvents cmdFilesClear As System.Windows.Forms.Button
    Friend WithEvents chFile As System.Windows.Forms.ColumnHeader
    Friend WithEvents prgMain As Framework.Controls.XpProgressBar
    Friend WithEvents imgl48 As System.Windows.Forms.ImageList
    Friend WithEvents tabDialogs As System.Windows.Forms.TabPage
    Friend WithEvents tcDialogs As System.Windows.Forms.TabControl
    Friend WithEvents tabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkPromptShowSFXIcon As System.Windows.Forms.CheckBox
    Friend WithEvents chkHideTitleIcon As System.Windows.Forms.CheckBox
    Friend WithEvents chkTemporaryFolder As System.Windows.Forms.CheckBox
    Friend WithEvents chkSelfDelete As System.Windows.Forms.CheckBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents cmbOverwriteMode As System.Windows.Forms.ComboBox
    Friend WithEvents lblExtractPath As System.Windows.Forms.Label
    Friend WithEvents lblOverwriteMode As System.Windows.Forms.Label
    Friend WithEvents chkXPStyle As System.Windows.Forms.CheckBox
    Friend WithEvents chkCompressStub As System.Windows.Forms.CheckBox
    Friend WithEvents txtInstallPath As System.Windows.Forms.TextBox
    Friend WithEvents cmVar As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tabBeginPrompt As System.Windows.Forms.TabPage
    Friend WithEvents imgDialogIcon1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTitleIcon1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitle1 As System.Windows.Forms.Label
    Friend WithEvents lblBegin As System.Windows.Forms.Label
    Friend WithEvents imgBegin As System.Windows.Forms.PictureBox
    Friend WithEvents chkBegin As System.Windows.Forms.CheckBox
    Friend WithEvents txtBegin As System.Windows.Forms.TextBox
    Friend WithEvents tabExtractPath As System.Windows.Forms.TabPage
    Friend WithEvents imgDialogIcon2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblExtractPathText1 As System.Windows.Forms.Label
    Friend WithEvents lblInstallPath As System.Windows.Forms.Label
    Friend WithEvents lblTitle2 As System.Windows.Forms.Label
    Friend WithEvents imgTitleIcon2 As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkExtractPathShowIcon As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowPathEdit As System.Windows.Forms.CheckBox
    Friend WithEvents txtExtractPathText As System.Windows.Forms.TextBox
    Friend WithEvents lblExtractPathText As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents tabProgress As System.Windows.Forms.TabPage
    Friend WithEvents lblExtractDialogText1 As System.Windows.Forms.Label
    Friend WithEvents imgDialogIcon3 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTitleIcon3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblExtractCancelText1 As System.Windows.Forms.Label
    Friend WithEvents lblProgressWindowTitle As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkProgressDisableCancel As System.Windows.Forms.CheckBox
    Friend WithEvents lblExtractDialogText As System.Windows.Forms.Label
    Friend WithEvents cmbProgressPercent As System.Windows.Forms.ComboBox
    Friend WithEvents txtExtractDialogText As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtExtractCancelText As System.Windows.Forms.TextBox
    Friend WithEvents lblExtractTitleText As System.Windows.Forms.Label
    Friend WithEvents chkProgressShowIcon As System.Windows.Forms.CheckBox
    Friend WithEvents txtExtractTitleText As System.Windows.Forms.TextBox
    Friend WithEvents chkShowProgress As System.Windows.Forms.CheckBox
    Friend WithEvents lblExtractCancelText As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents tabFinishPrompt As System.Windows.Forms.TabPage
    Friend WithEvents imgDialogIcon4 As System.Windows.Forms.PictureBox
    Friend WithEvents lblFinishMessage As System.Windows.Forms.Label
    Friend WithEvents lblTitle4 As System.Windows.Forms.Label
    Friend WithEvents imgTitleIcon4 As System.Windows.Forms.PictureBox
    Friend WithEvents chkFinishMessage As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents txtFinishMessage As System.Windows.Forms.TextBox
    Friend WithEvents tabCancelPrompt As System.Windows.Forms.TabPage
    Friend WithEvents imgDialogIcon5 As System.Windows.Forms.PictureBox
    Friend WithEvents imgTitleIcon5 As System.Windows.Forms.PictureBox
    Friend WithEvents lblCancel As System.Windows.Forms.Label
    Friend WithEvents chkCancel As System.Windows.Forms.CheckBox
    Friend WithEvents lblTitle5 As System.Windows.Forms.Label
    Friend WithEvents txtCancel As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents tabIcon As System.Windows.Forms.TabPage
    Friend WithEvents lvSelectedIcon As System.Windows.Forms.ListView
    Friend WithEvents lvIcons As System.Windows.Forms.ListView
    Friend WithEvents imgl32 As System.Windows.Forms.ImageList
    Friend WithEvents dlgLoadSettings As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdSaveSettings As System.Windows.Forms.Button
    Friend WithEvents cmdLoadSettings As System.Windows.Forms.Button
    Friend WithEvents dlgGUIFont As System.Windows.Forms.FontDialog
    Private WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Private WithEvents tsFile As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents tsAdd7z As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents tsSaveConfig As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents tsLoadConfig As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents tsOptions As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents tsGUIFont As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents tsRefreshIconCache As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents miQuickLoad As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents lblIcon1 As System.Windows.Forms.Label
    Private WithEvents imglDefaultIcon As System.Windows.Forms.ImageList
    Private WithEvents imglProgressList As System.Windows.Forms.ImageList
    Private WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Private WithEvents imglIcons As System.Windows.Forms.ImageList
    Private WithEvents tsLang As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents tabTasks As System.Windows.Forms.TabPage
    Friend WithEvents lvTasks As System.Windows.Forms.ListView
    Private WithEvents chTask As System.Windows.Forms.ColumnHeader
    Private WithEvents cmdAddTask As System.Windows.Forms.Button
    Private WithEvents cmdRemoveTask As System.Windows.Forms.Button
    Private WithEvents cmdClearTasks As System.Windows.Forms.Button
    Private WithEvents tabVersionInfo As System.Windows.Forms.TabPage
    Private WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents lblFieldName As System.Windows.Forms.Label
    Private WithEvents txtFieldValue As System.Windows.Forms.TextBox
    Private WithEvents lblFieldValue As System.Windows.Forms.Label
    Private WithEvents txtFieldName As System.Windows.Forms.TextBox
    Private WithEvents cmdVersionStringRemove As System.Windows.Forms.Button
    Private WithEvents cmdVersionStringClear As System.Windows.Forms.Button
    Private WithEvents cmdVersionStringAdd As System.Windows.Forms.Button
    Private WithEvents lvVersionString As System.Windows.Forms.ListView
    Private WithEvents chFieldName As System.Windows.Forms.ColumnHeader
    Private WithEvents chFieldValue As System.Windows.Forms.ColumnHeader
    Private WithEvents cmdAbort As System.Windows.Forms.Button
    Private WithEvents tabAbout As System.Windows.Forms.TabPage
    Private WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
