Imports System.IO

Partial Public Class frmMain
	Inherits Form

	Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

		' Initialize language
		LangDict = New Dictionary(Of String, String)
		' English is loaded before setExternalPaths so its GetLangString messages have text before
		' the saved language is applied.
		LoadDictionary(My.Resources.English)
		ApplyLanguage(True)

		' Don't edit this!
		setExternalPaths()

		' Loads files into icon list
		getIcons()

		' Load variable menu
		addMenuItems(cmVar, txtInstallPath)

		' Add archives passed on the command line
		For Each archive As String In My.Application.CommandLineArgs
			AddFile(archive)
		Next

		' Load language menu
		For Each langFile As String In My.Computer.FileSystem.GetFiles(folder_lang, FileIO.SearchOption.SearchTopLevelOnly, "*.txt")
			Dim mi As ToolStripMenuItem = CType(tsLang.DropDownItems.Add(Path.GetFileNameWithoutExtension(langFile)), ToolStripMenuItem)
			mi.CheckOnClick = True
			' The full file path is kept in Tag for tsLang_Click.
			mi.Tag = langFile
			AddHandler mi.Click, AddressOf tsLang_Click
		Next

		' Check default language
		For Each langItem As ToolStripMenuItem In tsLang.DropDownItems
			' English is only the default check here; LoadLang below may switch to the saved
			' language.
			If langItem.Text = "English" Then
				langItem.Checked = True
			End If
		Next

		' Load GUI font
		Dim fontName As String = GetSetting("7_ZIP_SFX_Maker", "Config", "GUIFontName", "MS Sans Serif")
		' CInt throws if the stored size is not numeric.
		Dim fontSize As Integer = CInt(GetSetting("7_ZIP_SFX_Maker", "Config", "GUIFontSize", "8"))
		Me.Font = New Font(fontName, fontSize)
		frmRun.Font = New Font(fontName, fontSize)
		frmVariables.Font = New Font(fontName, fontSize)
		frmShortcut.Font = New Font(fontName, fontSize)

		' Load saved language
		LoadLang(GetSetting("7_ZIP_SFX_Maker", "Config", "Language", ""), True)

		' Resize columns
		chFile.Width = lvFiles.Width - 30
		chTask.Width = lvTasks.Width - 30

		' Quick load menu
		miQuickLoad.Tag = New PresetMenuItem(folder_config, AddressOf miQuickLoadItem_Click)
		AddHandler miQuickLoad.DropDownOpening, AddressOf PresetMenuItem_DropDownOpening
		If My.Computer.FileSystem.GetFiles(folder_config, FileIO.SearchOption.SearchAllSubDirectories, "*.xml").Count > 0 Then
			' A blank item gives the menu a drop-down, so DropDownOpening can fire. It is added
			' only when a preset exists.
			miQuickLoad.DropDownItems.Add("")
		End If

	End Sub

	Public Sub miQuickLoadItem_Click(sender As Object, e As EventArgs)
		Dim mi As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
		Dim preset As PresetMenuItem = CType(mi.Tag, PresetMenuItem)
		LoadXMLFile(preset.Path)
	End Sub

	Sub setExternalPaths()
		' Don't toch this!
		appPath = My.Application.Info.DirectoryPath
		folder_resources = Path.Combine(appPath, "Resources")
		folder_config = Path.Combine(appPath, "Config")
		folder_lang = Path.Combine(appPath, "Language")
		CreateFolder(folder_resources)
		CreateFolder(folder_config)
		CreateFolder(folder_lang)
		configFile = Path.Combine(appPath, "config.txt")
		stub_old = Path.Combine(folder_resources, "7ZSD.sfx")
		stub_temp = Path.Combine(folder_resources, "stub_temp.sfx")
		stub_new = Path.Combine(folder_resources, "stub_new.sfx")
		If My.Computer.FileSystem.GetFiles(appPath, FileIO.SearchOption.SearchAllSubDirectories, "ResHacker.exe").Count > 0 Then
			' If several copies are found in subfolders, the first one returned is used.
			ResHack = My.Computer.FileSystem.GetFiles(appPath, FileIO.SearchOption.SearchAllSubDirectories, "ResHacker.exe")(0)
			SelectDefaultIcon()
		Else
			ResHack = ""
			' Without ResHacker the icon and version info tabs are locked, and prepareStub skips
			' both resource steps.
			MsgBox(GetLangString("2100") & vbCrLf & vbCrLf & GetLangString("2101"), MsgBoxStyle.Critical, GetLangString("2102"))
			lvIcons.Enabled = False
			SelectDefaultIcon()
			lblIcon1.Text = GetLangString("2103")
			lblFieldName.Text = GetLangString("2119")
			txtFieldName.Visible = False
			txtFieldValue.Visible = False
			lblFieldValue.Visible = False
			lvVersionString.Enabled = False
			cmdVersionStringAdd.Enabled = False
			cmdVersionStringRemove.Enabled = False
			cmdVersionStringClear.Enabled = False
		End If
		If My.Computer.FileSystem.GetFiles(appPath, FileIO.SearchOption.SearchAllSubDirectories, "upx.exe").Count > 0 Then
			UPX = My.Computer.FileSystem.GetFiles(appPath, FileIO.SearchOption.SearchAllSubDirectories, "upx.exe")(0)
		Else
			UPX = ""
			MsgBox(GetLangString("2104") & vbCrLf & vbCrLf & GetLangString("2101"), MsgBoxStyle.Critical, GetLangString("2102"))
			chkCompressStub.Checked = False
			chkCompressStub.Enabled = False
		End If
		If My.Computer.FileSystem.GetFiles(appPath, FileIO.SearchOption.SearchAllSubDirectories, "join.exe").Count > 0 Then
			join_exe = My.Computer.FileSystem.GetFiles(appPath, FileIO.SearchOption.SearchAllSubDirectories, "join.exe")(0)
		Else
			join_exe = ""
			MsgBox(GetLangString("2105") & "     ", MsgBoxStyle.Critical, GetLangString("2102"))
		End If
		goRC = Path.Combine(folder_resources, "gorc.exe")
		NirCmd = Path.Combine(folder_resources, "nircmd.exe")
		versionInfoTemplateFile = Path.Combine(folder_resources, "versionInfoTemplate.rc")
		versionInfoRC = Path.Combine(folder_resources, "versionInfo.rc")
		versionInfoRES = Path.Combine(folder_resources, "versionInfo.res")
	End Sub

	''' <summary>
	''' Creates a folder
	''' </summary>
	''' <remarks></remarks>
	Sub CreateFolder(folder As String)
		If Not My.Computer.FileSystem.DirectoryExists(folder) Then
			My.Computer.FileSystem.CreateDirectory(folder)
		End If
	End Sub

	''' <summary>
	''' Disables the GUI and builds the sfx files
	''' </summary>
	''' <remarks></remarks>
	Sub Start()

		' Disable GUI components
		Me.MenuStrip1.Enabled = False
		Me.cmdLoadSettings.Enabled = False
		Me.cmdSaveSettings.Enabled = False
		Me.cmdMakeSFX.Enabled = False
		Me.tabIcon.Enabled = False
		Me.tabDialogs.Enabled = False
		Me.tabTasks.Enabled = False
		Me.tabVersionInfo.Enabled = False
		Me.tabAbout.Enabled = False

		Me.cmdFilesAdd.Enabled = False
		Me.cmdFilesRemove.Enabled = False
		Me.cmdFilesClear.Enabled = False
		Me.tcMain.SelectedIndex = 0

		' set icons to pause
		Dim i As Integer
		For i = 0 To lvFiles.Items.Count - 1 Step 1
			lvFiles.Items.Item(i).ImageKey = "pngPause"
		Next

		' Reset abort flag
		Aborted = False

		' Deletes temporary files and builds the config file and stub
		prepareSFX()

		' begin
		Dim ArchiveFile As String
		For i = 0 To lvFiles.Items.Count - 1 Step 1

			' if aborted then set icon of remaining to cancel
			If Aborted Then
				' After an abort, makeSFX is not run for the remaining archives; they are only
				' marked as cancelled.
				lvFiles.Items.Item(i).ImageKey = "pngCancel"
			Else

				ArchiveFile = lvFiles.Items.Item(i).Text

				' set icon to resume
				lvFiles.Items.Item(i).ImageKey = "pngResume"

				' create sfx
				Success = True
				makeSFX(ArchiveFile)
				If Success And Not Aborted Then
					lvFiles.Items.Item(i).ImageKey = "pngCheck"
				Else
					lvFiles.Items.Item(i).ImageKey = "pngCancel"
				End If

			End If

		Next

		' reset progress
		prgMain.Position = 0
		prgMain.Text = GetLangString("2112")

		' delete temporary files
		deleteTemp()

		' restore cursor, just incase
		Me.Cursor = Cursors.Default

		' Reenable GUI components
		Me.MenuStrip1.Enabled = True
		Me.cmdLoadSettings.Enabled = True
		Me.cmdSaveSettings.Enabled = True
		Me.cmdMakeSFX.Enabled = True
		Me.tabIcon.Enabled = True
		Me.tabDialogs.Enabled = True
		Me.tabTasks.Enabled = True
		Me.tabVersionInfo.Enabled = True
		Me.tabAbout.Enabled = True

		Me.cmdFilesAdd.Enabled = True
		Me.cmdFilesRemove.Enabled = True
		Me.cmdFilesClear.Enabled = True

	End Sub

	''' <summary>
	''' Prepares the config file and the stub
	''' </summary>
	''' <remarks></remarks>
	Sub prepareSFX()

		' prepare stub
		prgMain.Text = GetLangString("2111")
		' Temp files must go first: the CopyFile in prepareStub does not overwrite, so a leftover
		' stub_new would make it throw.
		deleteTemp()
		prepareConfigFile()
		prepareStub()

	End Sub

	''' <summary>
	''' Backend for creating sfx from a 7z archive
	''' </summary>
	''' <param name="archive"></param>
	''' <remarks></remarks>
	Sub makeSFX(archive As String)

		' Reset progress
		prgMain.Position = 0
		prgMain.Text = GetLangString("2113")

		' Set sfx path
		Dim sfxFile As String = Path.ChangeExtension(archive, ".sfx.exe")

		' Start process
		proc = New Process()

		With proc.StartInfo
			.FileName = join_exe
			' Arguments go to join_exe in the order stub, config, archive, output, each quoted so
			' paths with spaces survive. For "C:\a\setup.7z" the output is "C:\a\setup.sfx.exe".
			.Arguments = """" & stub_new & """ """ & configFile & """ """ & archive & """ """ & sfxFile & """"
			.UseShellExecute = False
			.WindowStyle = ProcessWindowStyle.Hidden
			.CreateNoWindow = True
			.RedirectStandardOutput = True
		End With

		' Put cancel button
		cmdAbort.Enabled = True

		' Execute process
		proc.Start()

		' Setup progress vars
		Dim prgLine As String
		Dim prgCompressed As Long = 0
		Dim prgTotalSize As Long = 0

		' Read process output, including lines still buffered after the process has exited
		While Not proc.HasExited OrElse Not proc.StandardOutput.EndOfStream

			' Abort cmd
			If Aborted Then
				Exit While
			End If

			Try

				' Get each new line
				prgLine = proc.StandardOutput.ReadLine.Trim

				' Check for process updates
				If prgLine.Contains("copied") Then

					' Try to parse out the progress information and set the progress bar
					Try
						prgCompressed = CLng(prgLine.Split(" "c)(0).Split("/"c)(0))
						prgTotalSize = CLng(prgLine.Split(" "c)(0).Split("/"c)(1))
						' The first token has the form "done/total", e.g. "512/2048" gives
						' Floor(0.25 * 100) = 25. A zero total or a non-numeric token throws,
						' which is caught below.
						prgMain.Position = CInt(Math.Floor(prgCompressed / prgTotalSize * 100))
					Catch ex As Exception
						prgCompressed = 0
						prgCompressed = 1
					End Try

					' Set the current file name information
					prgMain.Text = prgLine

				ElseIf prgLine.Contains("Error") Then
					Success = False
				End If

				' allow for derpy users
				My.Application.DoEvents()

			Catch ex As Exception
				Exit While
			End Try

		End While

		' Disable cancel button
		cmdAbort.Enabled = False

		' done
		proc.Close()
		proc = Nothing

	End Sub

	Sub deleteTemp()

		' delete files if they exist:

		' delete temp stub
		DeleteFileIfExists(stub_temp)
		' delete new stub
		DeleteFileIfExists(stub_new)
		' delete config file
		DeleteFileIfExists(configFile)

		' delete iconChange temp files
		DeleteFileIfExists(versionInfoRC)
		DeleteFileIfExists(versionInfoRES)

	End Sub

	Sub DeleteFileIfExists(file As String)

		' see if the file exists and delete if it does
		If My.Computer.FileSystem.FileExists(file) Then
			My.Computer.FileSystem.DeleteFile(file)
		End If

	End Sub

	Sub prepareConfigFile()

		' Locals
		Dim cfg As String = ""
		Dim flags As String = ""

		' Settings
		cfg &= ";!@Install@!UTF-8!" & vbCrLf

		' All sfx settings
		cfg &= "Title=" & Chr(34) & txtTitle.Text & Chr(34) & vbCrLf

		' Begin prompt settings
		If chkBegin.Checked Then
			cfg &= "BeginPrompt=" & Chr(34) & txtBegin.Text & Chr(34) & vbCrLf
		End If
		' Abort prompt settings
		If chkCancel.Checked Then
			cfg &= "CancelPrompt=" & Chr(34) & txtCancel.Text & Chr(34) & vbCrLf
		End If
		' Finish message settings
		If chkFinishMessage.Checked Then
			cfg &= "FinishMessage=" & Chr(34) & txtFinishMessage.Text & Chr(34) & vbCrLf
		End If

		' Progress bar settings
		If Not chkShowProgress.Checked Then
			' Hiding progress takes priority. GUIMode 1 is written only when progress is shown and
			' cancel is disabled, and then no Progress line is written.
			cfg &= "Progress=" & Chr(34) & "no" & Chr(34) & vbCrLf
		ElseIf chkProgressDisableCancel.Checked Then
			cfg &= "GUIMode=" & Chr(34) & "1" & Chr(34) & vbCrLf
		Else
			cfg &= "Progress=" & Chr(34) & "yes" & Chr(34) & vbCrLf
		End If

		' Self deletion
		If chkSelfDelete.Checked Then
			cfg &= "SelfDelete=" & Chr(34) & "1" & Chr(34) & vbCrLf
		End If

		' Add GuiFlags
		flags = ""

		' Progress Percentage
		Select Case cmbProgressPercent.SelectedIndex
			' An index of 0, or -1 with nothing selected, adds no flag.
			Case 0
				' hide, don't add any flag
			Case 1
				' show percent
				flags &= "+1"
			Case 2
				' show fraction
				flags &= "+2"
		End Select

		If chkProgressShowIcon.Checked Then
			' flag 32 -> display icon in progress window
			flags &= "+32"
		End If

		If chkXPStyle.Checked Then
			' flag 8 -> use XP dialogs
			flags &= "+8"
		End If

		If chkAllowPathEdit.Checked Then
			' flag 128 -> Allow path editing
			flags &= "+128"
		End If

		' Cancel Prompt
		If chkCancel.Checked Then
			' flag 256 -> show cancel prompt
			flags &= "+256"
		End If

		If chkHideTitleIcon.Checked Then
			' flag 512 -> hide title icon (progress bar)
			flags &= "+512"
		End If

		If chkExtractPathShowIcon.Checked Then
			' flag 1024 -> show sfx icon in extract path window
			flags &= "+1024"
		End If

		If chkPromptShowSFXIcon.Checked Then
			' flag 2048 -> show icon in begin prompt and cancel prompt
			flags &= "+2048"
		End If

		If Not flags = "" Then
			' Drops the leading plus, e.g. "+1+32+256" becomes "1+32+256". With no flags set, an
			' empty GUIFlags value is still written.
			flags = flags.Remove(0, 1)
		End If
		cfg &= "GUIFlags=" & Chr(34) & flags & Chr(34) & vbCrLf

		' Overwrite mode
		Select Case cmbOverwriteMode.SelectedIndex
			Case 0
				cfg &= "OverwriteMode=" & Chr(34) & "0" & Chr(34) & vbCrLf
			Case 1
				cfg &= "OverwriteMode=" & Chr(34) & "1" & Chr(34) & vbCrLf
			Case 2
				cfg &= "OverwriteMode=" & Chr(34) & "2" & Chr(34) & vbCrLf
			' Any index outside 0 to 2, including no selection, falls back to mode 0.
			Case Else
				cfg &= "OverwriteMode=" & Chr(34) & "0" & Chr(34) & vbCrLf
		End Select

		' Install Path
		If chkTemporaryFolder.Checked Then
			cfg &= "InstallPath=" & Chr(34) & "%TEMP%" & Chr(34) & vbCrLf
		Else
			cfg &= "InstallPath=" & Chr(34) & txtInstallPath.Text & Chr(34) & vbCrLf
		End If

		' Extract path window settings
		cfg &= "ExtractPathText=" & Chr(34) & txtExtractPathText.Text & Chr(34) & vbCrLf
		' The extract path window reuses the main title.
		cfg &= "ExtractPathTitle=" & Chr(34) & txtTitle.Text & Chr(34) & vbCrLf
		cfg &= "ExtractTitle=" & Chr(34) & txtExtractTitleText.Text & Chr(34) & vbCrLf
		cfg &= "ExtractDialogText=" & Chr(34) & txtExtractDialogText.Text & Chr(34) & vbCrLf
		cfg &= "ExtractCancelText=" & Chr(34) & txtExtractCancelText.Text & Chr(34) & vbCrLf

		' Add custom tasks
		Dim li As ListViewItem
		For Each li In Me.lvTasks.CheckedItems
			' Checked tasks are written verbatim, one per line, in list order. Each item text must
			' already be a complete config line. Unchecked tasks are skipped.
			cfg &= li.Text & vbCrLf
		Next

		' End settings file
		cfg &= ";!@InstallEnd@!"

		' Write settings file
		My.Computer.FileSystem.WriteAllText(configFile, cfg, False, System.Text.Encoding.UTF8)

	End Sub

	Sub prepareStub()

		' objects
		Dim arguments As String = ""
		Dim proc As New Process()

		' copy settings file to sfx to use as new stub
		My.Computer.FileSystem.CopyFile(stub_old, stub_new)

		If Not ResHack = "" Then

			' Set icon
			arguments = " -addoverwrite "
			' The outer quote pair encloses the whole comma-separated argument list.
			arguments &= Chr(34)
			' The icon is applied to stub_old, not stub_new. stub_new is an unchanged copy at this
			' point, so the result is the same.
			arguments &= Chr(34) & stub_old & Chr(34)
			arguments &= ",""" & stub_temp & """"
			arguments &= ",""" & selected_icon & """"
			arguments &= ", ICONGROUP, 101, 0"
			arguments &= Chr(34)
			proc.StartInfo.FileName = ResHack
			proc.StartInfo.Arguments = arguments
			proc.StartInfo.CreateNoWindow = True
			proc.StartInfo.UseShellExecute = False
			proc.Start()
			' Waiting with DoEvents keeps the form painting while the external tool runs.
			While Not proc.HasExited
				My.Application.DoEvents()
			End While
			' If the tool wrote nothing, stub_new keeps its previous content and the step is
			' silently skipped. The same holds for each later move.
			If My.Computer.FileSystem.FileExists(stub_temp) Then
				My.Computer.FileSystem.MoveFile(stub_temp, stub_new, True)
			End If

		End If


		' Add version info
		If Not ResHack = "" Then

			If My.Computer.FileSystem.FileExists(versionInfoTemplateFile) Then

				' delete VERSION_INFO resource
				arguments = " -delete "
				arguments &= Chr(34)
				arguments &= Chr(34) & stub_new & Chr(34)
				arguments &= ",""" & stub_temp & """"
				arguments &= ", VERSIONINFO, 1,"
				arguments &= Chr(34)
				proc.StartInfo.FileName = ResHack
				proc.StartInfo.Arguments = arguments
				proc.StartInfo.CreateNoWindow = True
				proc.StartInfo.UseShellExecute = False
				proc.Start()
				While Not proc.HasExited
					My.Application.DoEvents()
				End While
				If My.Computer.FileSystem.FileExists(stub_temp) Then
					My.Computer.FileSystem.MoveFile(stub_temp, stub_new, True)
				End If

				If lvVersionString.CheckedItems.Count > 0 Then

					' read file
					Dim versionInfoContent As String = My.Computer.FileSystem.ReadAllText(versionInfoTemplateFile)
					' parse version strings
					Dim lvVersionInfoContent As String = ""
					For Each li As ListViewItem In lvVersionString.CheckedItems
						lvVersionInfoContent &= "VALUE """ & li.Text & """, """ & li.SubItems(1).Text & """" & vbCrLf
					Next
					' Each checked row becomes one line, e.g. CompanyName and X give VALUE
					' "CompanyName", "X".
					versionInfoContent = versionInfoContent.Replace("%VERSIONSTRINGS%", lvVersionInfoContent)
					' write file
					My.Computer.FileSystem.WriteAllText(versionInfoRC, versionInfoContent, False)

					' Compile resource file
					arguments = " /r """ & versionInfoRES & """"
					arguments &= " """ & versionInfoRC & """"
					proc.StartInfo.FileName = goRC
					proc.StartInfo.Arguments = arguments
					proc.StartInfo.CreateNoWindow = True
					proc.StartInfo.UseShellExecute = False
					proc.Start()
					While Not proc.HasExited
						My.Application.DoEvents()
					End While

					' Add version Resource resource
					arguments = " -addoverwrite "
					arguments &= Chr(34)
					arguments &= Chr(34) & stub_new & Chr(34)
					arguments &= ",""" & stub_temp & """"
					arguments &= ",""" & versionInfoRES & """"
					arguments &= ", VERSIONINFO, 1,"
					arguments &= Chr(34)
					proc.StartInfo.FileName = ResHack
					proc.StartInfo.Arguments = arguments
					proc.StartInfo.CreateNoWindow = True
					proc.StartInfo.UseShellExecute = False
					proc.Start()
					While Not proc.HasExited
						My.Application.DoEvents()
					End While
					If My.Computer.FileSystem.FileExists(stub_temp) Then
						My.Computer.FileSystem.MoveFile(stub_temp, stub_new, True)
					End If
				End If
			End If
		End If


		If chkCompressStub.Checked Then
			' Compress binary
			arguments = "-9 -o """ & stub_temp & """"
			arguments &= " """ & stub_new & """"
			proc.StartInfo.FileName = UPX
			proc.StartInfo.Arguments = arguments
			proc.StartInfo.CreateNoWindow = True
			proc.StartInfo.UseShellExecute = False
			proc.Start()
			While Not proc.HasExited
				My.Application.DoEvents()
			End While
			If My.Computer.FileSystem.FileExists(stub_temp) Then
				My.Computer.FileSystem.MoveFile(stub_temp, stub_new, True)
			End If
		End If

	End Sub

	Sub AddFile(archive As String)

		' check for 7z archive only, for now
		If Not Path.GetExtension(archive).ToLower = ".7z" Then
			MsgBox(GetLangString("2106"))
			Exit Sub
		End If

		' add to listview
		lvFiles.Items.Add(archive).ImageKey = "pngPause"

	End Sub

	Sub AddFiles(array() As String)

		For Each archive As String In array
			AddFile(archive)
		Next

	End Sub

	Private Sub cmdFilesAdd_Click(sender As Object, e As EventArgs) Handles cmdFilesAdd.Click

		If dlgAddFiles.ShowDialog = Windows.Forms.DialogResult.OK Then
			AddFiles(dlgAddFiles.FileNames)
		End If

		' Enable Clear button
		cmdFilesClear.Enabled = True

	End Sub

	Private Sub cmdFilesRemove_Click(sender As Object, e As EventArgs) Handles cmdFilesRemove.Click

		' Items are collected first because removing them while enumerating SelectedItems would
		' change that collection.
		Dim rlist As New List(Of ListViewItem)

		' add selected items to the remove list
		For Each li As ListViewItem In lvFiles.SelectedItems
			rlist.Add(li)
		Next

		' remove items
		For Each li As ListViewItem In rlist
			lvFiles.Items.Remove(li)
		Next

	End Sub

	Private Sub cmdFilesClear_Click(sender As Object, e As EventArgs) Handles cmdFilesClear.Click

		' clear
		lvFiles.Items.Clear()

	End Sub

	Private Sub lstFiles_SelectedIndexChanged(sender As Object, e As EventArgs)

	End Sub

	Private Sub cmdAddTask_Click(sender As Object, e As EventArgs) Handles cmdAddTask.Click
		SelectedTask = Nothing
		frmAddTask.ShowDialog()
	End Sub

	Private Sub cmdRemoveTask_Click(sender As Object, e As EventArgs) Handles cmdRemoveTask.Click

		Dim rlist As New List(Of ListViewItem)

		' add selected items to the remove list
		For Each li As ListViewItem In lvTasks.SelectedItems
			rlist.Add(li)
		Next

		' remove items
		For Each li As ListViewItem In rlist
			lvTasks.Items.Remove(li)
		Next

	End Sub

	Private Sub cmdClearTasks_Click(sender As Object, e As EventArgs) Handles cmdClearTasks.Click
		lvTasks.Items.Clear()
	End Sub

	Private Sub lvTasks_DoubleClick(sender As Object, e As EventArgs) Handles lvTasks.DoubleClick

		If lvTasks.SelectedItems.Count > 0 Then

			SelectedTask = lvTasks.SelectedItems(0)
			' The first matching key decides the editor. Any other task text opens frmVariables.
			If SelectedTask.Text.Contains("Shortcut=") Then
				frmShortcut.ShowDialog()
			ElseIf SelectedTask.Text.Contains("RunProgram=") Then
				frmRun.ShowDialog()
			ElseIf SelectedTask.Text.Contains("Delete=") Then
				frmDelete.ShowDialog()
			Else
				frmVariables.ShowDialog()
			End If

		End If
	End Sub

	Private Sub cmdVersionStringAdd_Click(sender As Object, e As EventArgs) Handles cmdVersionStringAdd.Click
		' Every row gets a second column, because prepareStub reads SubItems(1) for the value.
		lvVersionString.Items.Add("New Field").SubItems.Add("(Edit this)")
	End Sub

	Private Sub cmdVersionStringRemove_Click(sender As Object, e As EventArgs) Handles cmdVersionStringRemove.Click

		Dim rlist As New List(Of ListViewItem)

		' add selected items to the remove list
		For Each li As ListViewItem In lvVersionString.SelectedItems
			rlist.Add(li)
		Next

		' remove items
		For Each li As ListViewItem In rlist
			lvVersionString.Items.Remove(li)
		Next

	End Sub

	Private Sub cmdVersionStringClear_Click(sender As Object, e As EventArgs) Handles cmdVersionStringClear.Click
		lvVersionString.Items.Clear()
	End Sub

End Class
