' Keeps the settings tab of the main form in step with its controls and stores or restores them as
' an XML document with a Settings root and General, Tasks and VersionString sections. SaveXML and
' LoadXML only show a file dialog and pass the chosen path to SaveXMLFile or LoadXMLFile, which
' map each control to a fixed element path, so both methods must change together. Icons are kept
' in lvIcons and imglIcons in parallel, and selected_icon holds the chosen path that gets saved.
' The remaining handlers mirror text boxes into preview labels, enable dependent controls and let
' the task list be reordered by drag and drop.
Imports System.Xml
Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Both TextChanged handlers are detached first, so that filling the text boxes from the
	''' selected item below does not write the same text back into the list.
	''' </summary>
	Private Sub lvVersionString_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvVersionString.SelectedIndexChanged
		RemoveHandler txtFieldName.TextChanged, AddressOf txtFieldName_TextChanged
		RemoveHandler txtFieldValue.TextChanged, AddressOf txtFieldValue_TextChanged

		' No selection and a multiple selection are treated alike: the editors are disabled and
		' the handlers stay detached, so clearing the boxes changes no item.
		If lvVersionString.SelectedItems.Count = 1 Then
			txtFieldName.Enabled = True
			txtFieldValue.Enabled = True
			txtFieldName.Text = lvVersionString.SelectedItems(0).Text
			txtFieldValue.Text = lvVersionString.SelectedItems(0).SubItems(1).Text

			' Every item is reset to regular before the selected one is made bold, so only the
			' item being edited is bold.
			For Each l As ListViewItem In lvVersionString.Items
				l.Font = New Font(l.Font, FontStyle.Regular)
			Next
			lvVersionString.SelectedItems(0).Font = New Font(lvVersionString.SelectedItems(0).Font, FontStyle.Bold)

			AddHandler txtFieldName.TextChanged, AddressOf txtFieldName_TextChanged
			AddHandler txtFieldValue.TextChanged, AddressOf txtFieldValue_TextChanged
		Else
			txtFieldName.Enabled = False
			txtFieldValue.Enabled = False
			txtFieldName.Text = ""
			txtFieldValue.Text = ""

			For Each l As ListViewItem In lvVersionString.Items
				l.Font = New Font(l.Font, FontStyle.Regular)
			Next
		End If
	End Sub

	''' <summary>
	''' Writes edits back into the selected item's name column; it runs only while attached, which
	''' happens when exactly one item is selected.
	''' </summary>
	Private Sub txtFieldName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		If lvVersionString.SelectedItems.Count = 1 Then
			lvVersionString.SelectedItems(0).Text = txtFieldName.Text
		End If
	End Sub

	Private Sub txtFieldValue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		If lvVersionString.SelectedItems.Count = 1 Then
			lvVersionString.SelectedItems(0).SubItems(1).Text = txtFieldValue.Text
		End If
	End Sub

	''' <summary>
	''' If the dialog is cancelled nothing is written.
	''' </summary>
	Public Sub SaveXML()
		dlgSaveSettings.InitialDirectory = folder_config
		If dlgSaveSettings.ShowDialog() = Windows.Forms.DialogResult.OK Then
			SaveXMLFile(dlgSaveSettings.FileName)
		End If
	End Sub

	''' <summary>
	''' Element names and nesting here must match the XPath strings in LoadXMLFile, or saved values
	''' will not be restored.
	''' </summary>
	Public Sub SaveXMLFile(ByVal file As String)
		Dim Xml As New XmlDocument
		Dim xmlDecl As XmlDeclaration = Xml.CreateXmlDeclaration("1.0", Nothing, Nothing)

		Xml.AppendChild(xmlDecl)

		Dim rootNode As XmlElement = Xml.CreateElement("Settings")
		Xml.AppendChild(rootNode)

		Dim genNode As XmlElement = Xml.CreateElement("General")
		rootNode.AppendChild(genNode)

		' Path and AllowEdit are written only in Custom mode, as attributes of the ExtractMode
		' element.
		If chkTemporaryFolder.Checked Then
			MakeXmlNode(genNode, "ExtractMode", "Temp")
		Else
			Dim e As XmlNode = MakeXmlNode(genNode, "ExtractMode", "Custom")
			MakeXmlNodeAttribute(e, "Path", txtInstallPath.Text)
			MakeXmlNodeAttribute(e, "AllowEdit", chkAllowPathEdit.Checked.ToString)
		End If
		' Stored inverted: a checked Show Progress box is saved as HideProgress "False", and
		' LoadXMLFile inverts it back.
		MakeXmlNode(genNode, "HideProgress", (Not chkShowProgress.Checked).ToString)
		MakeXmlNode(genNode, "ProgressDisableCancel", chkProgressDisableCancel.Checked.ToString)
		MakeXmlNode(genNode, "SelfDelete", chkSelfDelete.Checked.ToString)
		MakeXmlNode(genNode, "CompressStub", chkCompressStub.Checked.ToString)
		MakeXmlNode(genNode, "XPStyles", chkXPStyle.Checked.ToString)
		MakeXmlNode(genNode, "HideTitleIcon", chkHideTitleIcon.Checked.ToString)
		MakeXmlNode(genNode, "PromptShowSFXIcon", chkPromptShowSFXIcon.Checked.ToString)
		' The combo index is saved as a word; index -1 (nothing selected) or any other index falls
		' to "All".
		Select Case cmbOverwriteMode.SelectedIndex
			Case 0
				MakeXmlNode(genNode, "Overwrite", "All")
			Case 1
				MakeXmlNode(genNode, "Overwrite", "None")
			Case 2
				MakeXmlNode(genNode, "Overwrite", "Older")
			Case Else
				MakeXmlNode(genNode, "Overwrite", "All")
		End Select
		Dim g As XmlNode = MakeXmlNode(genNode, "MessageBegin", txtBegin.Text)
		MakeXmlNodeAttribute(g, "Show", chkBegin.Checked.ToString)
		g = MakeXmlNode(genNode, "MessageCancel", txtCancel.Text)
		MakeXmlNodeAttribute(g, "Show", chkCancel.Checked.ToString)
		g = MakeXmlNode(genNode, "MessageFinish", txtFinishMessage.Text)
		MakeXmlNodeAttribute(g, "Show", chkFinishMessage.Checked.ToString)
		MakeXmlNode(genNode, "TitleText", txtTitle.Text)
		MakeXmlNode(genNode, "ExtractPathText", txtExtractPathText.Text)
		MakeXmlNode(genNode, "ExtractCancelText", txtExtractCancelText.Text)
		MakeXmlNode(genNode, "ExtractDialogText", txtExtractDialogText.Text)
		MakeXmlNode(genNode, "ExtractTitleText", txtExtractTitleText.Text)
		MakeXmlNode(genNode, "ExtractShowIcon", chkExtractPathShowIcon.Checked.ToString)
		' Saved as the raw combo index, so LoadXMLFile assigns it straight back to SelectedIndex
		' and the combo entries must keep their order.
		MakeXmlNode(genNode, "ProgressPercent", CStr(cmbProgressPercent.SelectedIndex))
		MakeXmlNode(genNode, "ProgressShowIcon", chkProgressShowIcon.Checked.ToString)
		' Empty when the default icon is in use, because SelectDefaultIcon clears selected_icon.
		MakeXmlNode(genNode, "Icon", selected_icon)

		Dim tasNode As XmlElement = Xml.CreateElement("Tasks")
		rootNode.AppendChild(tasNode)
		' Each task becomes an Item with the task text as content and its checked state as an
		' Enabled attribute of "True" or "False".
		For Each l As ListViewItem In lvTasks.Items
			Dim z As XmlNode = MakeXmlNode(tasNode, "Item", l.Text)
			MakeXmlNodeAttribute(z, "Enabled", CStr(l.Checked))
		Next

		Dim verNode As XmlElement = Xml.CreateElement("VersionString")
		rootNode.AppendChild(verNode)
		' Version entries keep everything in attributes and leave the element content empty.
		For Each l As ListViewItem In lvVersionString.Items
			Dim z As XmlNode = MakeXmlNode(verNode, "Item", "")
			MakeXmlNodeAttribute(z, "Name", l.Text)
			MakeXmlNodeAttribute(z, "Value", l.SubItems(1).Text)
			MakeXmlNodeAttribute(z, "Enabled", CStr(l.Checked))
		Next

		Xml.Save(file)
	End Sub

	Public Sub LoadXML()
		dlgLoadSettings.InitialDirectory = folder_config
		If dlgLoadSettings.ShowDialog = Windows.Forms.DialogResult.OK Then
			LoadXMLFile(dlgLoadSettings.FileName)
		End If
	End Sub

	''' <summary>
	''' Each optional General field is read on its own, and a missing element leaves its control
	''' unchanged. ExtractMode is read with no null check, so the file must contain it. Booleans go
	''' through Boolean.Parse, which accepts the "True"/"False" text written by SaveXMLFile in any
	''' letter case but throws on anything else.
	''' </summary>
	Public Sub LoadXMLFile(ByVal file As String)
		Dim Xml As New XmlDocument
		Dim item As ListViewItem
		Dim config As XmlNode

		' With no resolver, Load does not fetch external DTDs or entities that the file refers to.
		Xml.XmlResolver = Nothing
		Xml.Load(file)

		config = Xml.SelectSingleNode("/Settings/General/ExtractMode")

		' An unknown mode falls back to a custom folder with the default path and path editing
		' allowed.
		Select Case config.InnerText
			Case "Temp" : chkTemporaryFolder.Checked = True
			Case "Custom"
				chkTemporaryFolder.Checked = False
				txtInstallPath.Text = AttributeValue(config, "Path", "C:\New Folder")
				chkAllowPathEdit.Checked = Boolean.Parse(AttributeValue(config, "AllowEdit", "True"))
			Case Else
				chkTemporaryFolder.Checked = False
				txtInstallPath.Text = "C:\New Folder"
				chkAllowPathEdit.Checked = True
		End Select

		' HideProgress is the inverse of the checkbox, so "True" leaves Show Progress unchecked.
		config = Xml.SelectSingleNode("/Settings/General/HideProgress")
		If Not config Is Nothing Then chkShowProgress.Checked = Not Boolean.Parse(config.InnerText)

		config = Xml.SelectSingleNode("/Settings/General/ProgressDisableCancel")
		If Not config Is Nothing Then chkProgressDisableCancel.Checked = Boolean.Parse(config.InnerText)

		config = Xml.SelectSingleNode("/Settings/General/SelfDelete")
		If Not config Is Nothing Then chkSelfDelete.Checked = Boolean.Parse(config.InnerText)

		config = Xml.SelectSingleNode("/Settings/General/CompressStub")
		If Not config Is Nothing Then chkCompressStub.Checked = Boolean.Parse(config.InnerText)

		config = Xml.SelectSingleNode("/Settings/General/XPStyles")
		If Not config Is Nothing Then chkXPStyle.Checked = Boolean.Parse(config.InnerText)

		config = Xml.SelectSingleNode("/Settings/General/HideTitleIcon")
		If Not config Is Nothing Then chkHideTitleIcon.Checked = Boolean.Parse(config.InnerText)

		config = Xml.SelectSingleNode("/Settings/General/PromptShowSFXIcon")
		If Not config Is Nothing Then chkPromptShowSFXIcon.Checked = Boolean.Parse(config.InnerText)

		config = Xml.SelectSingleNode("/Settings/General/Overwrite")
		If Not config Is Nothing Then
			Select Case config.InnerText
				Case "All" : cmbOverwriteMode.SelectedIndex = 0
				Case "None" : cmbOverwriteMode.SelectedIndex = 1
				Case "Older" : cmbOverwriteMode.SelectedIndex = 2
				Case Else : cmbOverwriteMode.SelectedIndex = 0
			End Select
		End If

		config = Xml.SelectSingleNode("/Settings/General/MessageBegin")
		If Not config Is Nothing Then
			txtBegin.Text = config.InnerText
			chkBegin.Checked = Boolean.Parse(AttributeValue(config, "Show", "False"))
		End If
		config = Xml.SelectSingleNode("/Settings/General/MessageCancel")
		If Not config Is Nothing Then
			txtCancel.Text = config.InnerText
			chkCancel.Checked = Boolean.Parse(AttributeValue(config, "Show", "False"))
		End If
		config = Xml.SelectSingleNode("/Settings/General/MessageFinish")
		If Not config Is Nothing Then
			txtFinishMessage.Text = config.InnerText
			chkFinishMessage.Checked = Boolean.Parse(AttributeValue(config, "Show", "False"))
		End If
		' The stored number becomes the combo index directly; a value outside the combo's range
		' makes the assignment throw.
		config = Xml.SelectSingleNode("/Settings/General/ProgressPercent")
		If Not config Is Nothing Then
			cmbProgressPercent.SelectedIndex = Integer.Parse(config.InnerText)
		End If
		config = Xml.SelectSingleNode("/Settings/General/ProgressShowIcon")
		If Not config Is Nothing Then
			chkProgressShowIcon.Checked = Boolean.Parse(config.InnerText)
		End If
		config = Xml.SelectSingleNode("/Settings/General/TitleText")
		If Not config Is Nothing Then txtTitle.Text = config.InnerText

		config = Xml.SelectSingleNode("/Settings/General/ExtractPathText")
		If Not config Is Nothing Then txtExtractPathText.Text = config.InnerText
		config = Xml.SelectSingleNode("/Settings/General/ExtractCancelText")
		If Not config Is Nothing Then txtExtractCancelText.Text = config.InnerText
		config = Xml.SelectSingleNode("/Settings/General/ExtractTitleText")
		If Not config Is Nothing Then txtExtractTitleText.Text = config.InnerText
		config = Xml.SelectSingleNode("/Settings/General/ExtractDialogText")
		If Not config Is Nothing Then txtExtractDialogText.Text = config.InnerText
		config = Xml.SelectSingleNode("/Settings/General/ExtractShowIcon")
		If Not config Is Nothing Then
			chkExtractPathShowIcon.Checked = Boolean.Parse(config.InnerText)
		End If

		' The saved icon is restored only when ResHack is set and the file still exists; otherwise
		' the current icon selection stays.
		If ResHack <> "" Then
			config = Xml.SelectSingleNode("/Settings/General/Icon")
			If config IsNot Nothing Then
				If My.Computer.FileSystem.FileExists(config.InnerText) Then
					SelectIcon(config.InnerText)
				End If
			End If
		End If

		' Tasks are rebuilt from scratch. Each Tasks Item must carry an Enabled attribute, since
		' its value is read without a null check.
		lvTasks.Items.Clear()

		For Each n As XmlNode In Xml.SelectNodes("/Settings/Tasks/Item")
			item = lvTasks.Items.Add(n.InnerText)
			item.Checked = Boolean.Parse(n.Attributes("Enabled").Value)
		Next

		' Shortcuts, EnvVariables and RunPrograms items, which SaveXMLFile never writes, are
		' merged into the task list as checked entries, so saving again stores them under Tasks.
		For Each n As XmlNode In Xml.SelectNodes("/Settings/Shortcuts/Item")
			lvTasks.Items.Add(n.InnerText).Checked = True
		Next

		For Each n As XmlNode In Xml.SelectNodes("/Settings/EnvVariables/Item")
			lvTasks.Items.Add(n.InnerText).Checked = True
		Next

		For Each n As XmlNode In Xml.SelectNodes("/Settings/RunPrograms/Item")
			lvTasks.Items.Add(n.InnerText).Checked = True
		Next

		' Name and Value are required on each item. Enabled is optional, and without it the new
		' item stays unchecked.
		lvVersionString.Items.Clear()
		For Each n As XmlNode In Xml.SelectNodes("/Settings/VersionString/Item")
			item = lvVersionString.Items.Add(n.Attributes("Name").Value)
			item.SubItems.Add(n.Attributes("Value").Value)
			If n.Attributes("Enabled") IsNot Nothing Then
				item.Checked = Boolean.Parse(n.Attributes("Enabled").Value)
			End If
		Next
	End Sub

	Private Sub cmdLoadSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoadSettings.Click
		LoadXML()
	End Sub

	Private Sub cmdSaveSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveSettings.Click
		SaveXML()
	End Sub


	''' <summary>
	''' Loads every .ico file directly inside folder_resources into the icon list, then shows the
	''' default icon as selected.
	''' </summary>
	Public Sub getIcons()
		For Each f As String In My.Computer.FileSystem.GetFiles(folder_resources, FileIO.SearchOption.SearchTopLevelOnly, "*.ico")
			LoadNewIcon(f)
		Next
		SelectDefaultIcon()
	End Sub

	''' <summary>
	''' Files already listed are skipped, comparing paths without regard to case. The image index is
	''' set to the item's position, which holds because each added item gets exactly one image
	''' appended to imglIcons at the same time.
	''' </summary>
	Public Sub LoadNewIcon(ByVal iconFile As String)
		Dim Exists As Boolean = False
		For Each lvi As ListViewItem In lvIcons.Items
			If lvi.Tag.ToString.ToLower = iconFile.ToLower Then
				Exists = True
				Exit For
			End If
		Next
		If Exists = False Then
			' Asks for the 48 by 48 image in the icon file; when there is none, the closest size
			' is used.
			Dim newIcon As New Drawing.Icon(iconFile, 48, 48)
			imglIcons.Images.Add("", newIcon)
			Dim lvIconItem As ListViewItem = lvIcons.Items.Add("")
			lvIconItem.ImageIndex = lvIcons.Items.Count - 1
			lvIconItem.Tag = iconFile
		End If
	End Sub

	''' <summary>
	''' LoadNewIcon runs first so the lookup below finds the file in lvIcons. Without ResHack, any
	''' request falls back to the default icon.
	''' </summary>
	Public Sub SelectIcon(ByVal iconFile As String)
		LoadNewIcon(iconFile)
		If ResHack = "" Then
			SelectDefaultIcon()
		Else
			selected_icon = iconFile
			Dim idx As Integer = -1

			For Each lvi As ListViewItem In lvIcons.Items
				If lvi.Tag.ToString.ToLower = iconFile.ToLower Then
					idx = lvIcons.Items.IndexOf(lvi)
					Exit For
				End If
			Next
			' The preview switches between two image lists, so its ImageIndex must be set after
			' LargeImageList; lvSelectedIcon is expected to hold one item.
			lvSelectedIcon.LargeImageList = imglIcons
			lvSelectedIcon.Items(0).ImageIndex = idx
		End If
	End Sub

	''' <summary>
	''' Clearing selected_icon makes SaveXMLFile write an empty Icon element.
	''' </summary>
	Public Sub SelectDefaultIcon()
		selected_icon = ""
		lvSelectedIcon.LargeImageList = imglDefaultIcon
		lvSelectedIcon.Items(0).ImageIndex = 0
	End Sub

	''' <summary>
	''' The preview label shows %TEMP% in temporary mode and the typed path otherwise.
	''' </summary>
	Private Sub chkTemporaryFolder_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTemporaryFolder.CheckedChanged
		txtInstallPath.Enabled = Not chkTemporaryFolder.Checked

		If chkTemporaryFolder.Checked Then
			lblInstallPath.Text = "%TEMP%"
		Else
			lblInstallPath.Text = txtInstallPath.Text
		End If
	End Sub

	Private Sub chkBegin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBegin.CheckedChanged
		txtBegin.Enabled = chkBegin.Checked
	End Sub

	Private Sub chkCancel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCancel.CheckedChanged
		txtCancel.Enabled = chkCancel.Checked
	End Sub

	Private Sub chkFinishMessage_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFinishMessage.CheckedChanged
		txtFinishMessage.Enabled = chkFinishMessage.Checked
	End Sub

	''' <summary>
	''' Building needs at least one file in lvFiles; otherwise a localized warning is shown.
	''' </summary>
	Private Sub cmdMakeSFX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMakeSFX.Click
		If lvFiles.Items.Count > 0 Then
			Start()
		Else
			MsgBox(GetLangString("2107") & vbCrLf & GetLangString("2108") & vbCrLf & GetLangString("2109"), MsgBoxStyle.Exclamation, GetLangString("2110"))
		End If
	End Sub

	Private Sub lvIcons_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvIcons.SelectedIndexChanged
		If lvIcons.SelectedItems.Count > 0 Then
			Dim IconFile As String = CStr(lvIcons.SelectedItems(0).Tag)
			SelectIcon(IconFile)
		End If
	End Sub

	Private Sub tsAdd7z_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsAdd7z.Click
		If dlgAddFiles.ShowDialog = Windows.Forms.DialogResult.OK Then
			AddFiles(dlgAddFiles.FileNames)
		End If
	End Sub

	Private Sub tsSaveConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsSaveConfig.Click
		SaveXML()
	End Sub

	Private Sub tsLoadConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsLoadConfig.Click
		LoadXML()
	End Sub

	''' <summary>
	''' The chosen font is applied to this form and three other forms, and saved with SaveSetting
	''' under the application's registry key.
	''' </summary>
	Private Sub tsGUIFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsGUIFont.Click
		If dlgGUIFont.ShowDialog = Windows.Forms.DialogResult.OK Then
			Me.Font = dlgGUIFont.Font
			frmVariables.Font = dlgGUIFont.Font
			frmRun.Font = dlgGUIFont.Font
			frmShortcut.Font = dlgGUIFont.Font
			SaveSetting("7_ZIP_SFX_Maker", "Config", "GUIFontName", Me.Font.FontFamily.Name)
			SaveSetting("7_ZIP_SFX_Maker", "Config", "GUIFontSize", Me.Font.SizeInPoints.ToString)
		End If
	End Sub

	''' <summary>
	''' Starts NirCmd with "shellrefresh" and no visible window, without waiting for it to finish.
	''' </summary>
	Private Sub tsRefreshIconCache_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsRefreshIconCache.Click
		Dim p As New Process
		With p.StartInfo
			.FileName = NirCmd
			.Arguments = "shellrefresh"
			.UseShellExecute = False
			.WindowStyle = ProcessWindowStyle.Hidden
			.CreateNoWindow = True
		End With
		p.Start()
	End Sub

	Private Sub tsLang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim newLang As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
		Dim strLang As String
		' The sender is cast directly, so this handler expects a ToolStripMenuItem.
		strLang = CStr(newLang.Tag)
		' Only the chosen language stays checked. Its Tag carries the language file path passed to
		' LoadLang and saved.
		For Each l As ToolStripMenuItem In tsLang.DropDownItems
			l.Checked = False
		Next
		newLang.Checked = True
		LoadLang(strLang, False)
		SaveSetting("7_ZIP_SFX_Maker", "Config", "Language", strLang)
	End Sub

	''' <summary>
	''' Moves the selected tasks to the drop point, or copies them while CTRL is held. Example with
	''' A B C D, dragging A onto C: the clone goes in at 2 (A B A' C D), A's index 0 is below 2 so
	''' the target becomes 1, A is removed (B A' C D) and the target advances to 2 for the next
	''' item.
	''' </summary>
	Private Sub lvTasks_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvTasks.DragDrop
		Dim ItemAt As ListViewItem
		Dim DragItemIndex As Integer
		Dim lv As ListView

		lv = CType(sender, ListView)
		' Dropping with nothing selected does nothing.
		If lv.SelectedItems.Count = 0 Then Exit Sub

		Dim p As Point = lv.PointToClient(New Point(e.X, e.Y))
		ItemAt = lv.GetItemAt(p.X, p.Y)

		DragItemIndex = 0
		' A drop below the last item targets the end of the list.
		If Not ItemAt Is Nothing Then
			DragItemIndex = ItemAt.Index
		Else
			DragItemIndex = lv.Items.Count
		End If

		' The selection is copied first because inserting and removing items changes SelectedItems
		' while the loop runs.
		Dim SItems(lv.SelectedItems.Count) As ListViewItem
		For i As Integer = 0 To lv.SelectedItems.Count - 1
			SItems(i) = lv.SelectedItems(i)
		Next

		For i As Integer = 0 To lv.SelectedItems.Count - 1
			Dim DragItem As ListViewItem = SItems(i)

			' Dropping an item onto its own position ends the whole drop, including any selected
			' items not yet moved.
			If DragItemIndex = DragItem.Index Then Exit Sub

			Dim Dupe As ListViewItem
			' A clone is inserted because the original item is still in the list and cannot be
			' added twice.
			Dupe = DirectCast(DragItem.Clone(), ListViewItem)
			If CTRL Then
				lv.Items.Insert(DragItemIndex, Dupe)
			Else
				lv.Items.Insert(DragItemIndex, Dupe)
				' Taking out an item from above the drop point moves that point up by one.
				If DragItem.Index < DragItemIndex Then DragItemIndex -= 1
				lv.Items.Remove(DragItem)
			End If
			' Advancing the target keeps several dragged items in their original order.
			DragItemIndex += 1
		Next
	End Sub

	''' <summary>
	''' Only drags carrying a ListView's selected-item collection, which lvTasks_ItemDrag supplies,
	''' get the Move effect; any other data keeps the default effect, so the drop is refused.
	''' </summary>
	Private Sub lvTasks_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvTasks.DragEnter
		For i As Integer = 0 To e.Data.GetFormats.Length - 1
			If e.Data.GetFormats()(i).Equals("System.Windows.Forms.ListView+SelectedListViewItemCollection") Then
				e.Effect = DragDropEffects.Move
			End If
		Next
	End Sub

	''' <summary>
	''' DoDragDrop blocks until the drop ends, so m_Dragging is true for exactly the length of the
	''' drag.
	''' </summary>
	Private Sub lvTasks_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lvTasks.ItemDrag
		Dim lv As ListView
		lv = CType(sender, ListView)

		If e.Button = Windows.Forms.MouseButtons.Left Then
			m_Dragging = True
			lv.DoDragDrop(lv.SelectedItems, DragDropEffects.Move)
			m_Dragging = False
		End If
	End Sub

	''' <summary>
	''' CTRL is tracked only through key events on the task list, and lvTasks_DragDrop reads it to
	''' choose between copy and move.
	''' </summary>
	Private Sub lvTasks_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvTasks.KeyDown
		If e.KeyCode = Keys.ControlKey Then CTRL = True
	End Sub

	Private Sub lvTasks_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvTasks.KeyUp
		If e.KeyCode = Keys.ControlKey Then CTRL = False
	End Sub

	''' <summary>
	''' Remembers the text box the menu was opened on; the cast throws if the menu opens on any
	''' other kind of control.
	''' </summary>
	Private Sub cmVar_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmVar.Opening
		Dim cms As ContextMenuStrip = CType(sender, ContextMenuStrip)
		ParentTextBox = CType(cms.SourceControl, TextBox)
	End Sub

	Private Sub txtBegin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBegin.TextChanged
		lblBegin.Text = txtBegin.Text
	End Sub

	''' <summary>
	''' Also handles EnabledChanged, so the dependent controls turn off when this checkbox is
	''' disabled, even if it stays checked.
	''' </summary>
	Private Sub chkAllowPathEdit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllowPathEdit.CheckedChanged, chkAllowPathEdit.EnabledChanged
		txtExtractPathText.Enabled = chkAllowPathEdit.Checked And chkAllowPathEdit.Enabled
		chkExtractPathShowIcon.Enabled = chkAllowPathEdit.Checked And chkAllowPathEdit.Enabled
	End Sub

	Private Sub txtExtractPathText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtExtractPathText.TextChanged
		lblExtractPathText1.Text = txtExtractPathText.Text
	End Sub

	Private Sub txtInstallPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInstallPath.TextChanged
		lblInstallPath.Text = txtInstallPath.Text
	End Sub

	''' <summary>
	''' Copies the title to the four title labels in the preview.
	''' </summary>
	Private Sub txtTitle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTitle.TextChanged
		lblTitle1.Text = txtTitle.Text
		lblTitle2.Text = txtTitle.Text
		lblTitle4.Text = txtTitle.Text
		lblTitle5.Text = txtTitle.Text
	End Sub

	''' <summary>
	''' The progress window options can be edited only while the progress window is shown.
	''' </summary>
	Private Sub chkShowProgress_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowProgress.CheckedChanged
		txtExtractCancelText.Enabled = chkShowProgress.Checked
		txtExtractDialogText.Enabled = chkShowProgress.Checked
		txtExtractTitleText.Enabled = chkShowProgress.Checked
		cmbProgressPercent.Enabled = chkShowProgress.Checked
		chkProgressShowIcon.Enabled = chkShowProgress.Checked
		chkProgressDisableCancel.Enabled = chkShowProgress.Checked
	End Sub

	Private Sub txtCancel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCancel.TextChanged
		lblCancel.Text = txtCancel.Text
	End Sub

	Private Sub txtFinishMessage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFinishMessage.TextChanged
		lblFinishMessage.Text = txtFinishMessage.Text
	End Sub

	Private Sub txtExtractCancelText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtExtractCancelText.TextChanged
		lblExtractCancelText1.Text = txtExtractCancelText.Text
	End Sub

	Private Sub txtExtractDialogText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtExtractDialogText.TextChanged
		lblExtractDialogText1.Text = txtExtractDialogText.Text
	End Sub

	Private Sub chkPromptShowSFXIcon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPromptShowSFXIcon.CheckedChanged
		imgDialogIcon1.Visible = chkPromptShowSFXIcon.Checked
		imgDialogIcon4.Visible = chkPromptShowSFXIcon.Checked
		imgDialogIcon5.Visible = chkPromptShowSFXIcon.Checked
	End Sub

	Private Sub chkExtractPathShowIcon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExtractPathShowIcon.CheckedChanged
		imgDialogIcon2.Visible = chkExtractPathShowIcon.Checked
	End Sub

	Private Sub chkProgressShowIcon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProgressShowIcon.CheckedChanged
		imgDialogIcon3.Visible = chkProgressShowIcon.Checked
	End Sub

	Private Sub chkHideTitleIcon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHideTitleIcon.CheckedChanged
		imgTitleIcon1.Visible = Not chkHideTitleIcon.Checked
		imgTitleIcon2.Visible = Not chkHideTitleIcon.Checked
		imgTitleIcon3.Visible = Not chkHideTitleIcon.Checked
		imgTitleIcon4.Visible = Not chkHideTitleIcon.Checked
		imgTitleIcon5.Visible = Not chkHideTitleIcon.Checked
	End Sub

	''' <summary>
	''' Sets Aborted, then tries to end the running process; exceptions from Kill, for example when
	''' the process has already exited, are ignored.
	''' </summary>
	Private Sub cmdAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbort.Click
		Aborted = True
		If proc IsNot Nothing Then
			Try
				proc.Kill()
			Catch ex As Exception

			End Try
		End If
	End Sub

	''' <summary>
	''' Also handles changes to the title text, so the preview updates from either control. Index 0
	''' puts the percentage first and index 1 puts it last, so a title "Extracting" with index 1
	''' shows "Extracting 100%"; index 2 shows no percentage.
	''' </summary>
	Private Sub cmbProgressPercent_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbProgressPercent.SelectedIndexChanged, txtExtractTitleText.TextChanged
		Select Case cmbProgressPercent.SelectedIndex
			Case 0 : lblProgressWindowTitle.Text = "100% " & txtExtractTitleText.Text
			Case 1 : lblProgressWindowTitle.Text = txtExtractTitleText.Text & " 100%"
			Case 2 : lblProgressWindowTitle.Text = txtExtractTitleText.Text
			Case Else : lblProgressWindowTitle.Text = "100% " & txtExtractTitleText.Text
		End Select
	End Sub

End Class
