Imports System.IO
Imports System.Security.AccessControl
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the language dictionary to the main form and to the task dialogs. Any id without a
    ''' translation keeps the control's current text. The comboboxes are rebuilt on each call, so
    ''' this can run again after a language change.
    ''' </summary>
    Public Sub ApplyLanguage(ByVal initialLoad As Boolean)

        'This sub will apply the language file to the tab headers

        'menus
        ReplaceString("1000", tabFiles)

        ReplaceString("1001", tabGeneral)

        ReplaceString("1003", tabIcon)

        ReplaceString("1007", tabAbout)
        ReplaceString("1008", tabVersionInfo)
        ReplaceString("1009", tabTasks)

        ReplaceString("1010", tabDialogs)

        'form
        ReplaceString("1100", tsFile)

        ReplaceString("1101", tsOptions)

        ReplaceString("1102", tsLang)

        ReplaceString("1103", tsAdd7z)

        ReplaceString("1104", tsLoadConfig)
        ' The menu item and the button share one id, so both always show the same caption.
        ReplaceString("1104", cmdLoadSettings)

        ReplaceString("1105", tsSaveConfig)
        ReplaceString("1105", cmdSaveSettings)

        ReplaceString("1106", tsGUIFont)

        ReplaceString("1107", cmdMakeSFX)

        ReplaceString("1108", tsRefreshIconCache)

        ReplaceString("1109", miQuickLoad)

        'Applying language to the extract path tab inside general
        ReplaceString("1300", tabExtractPath)
        ReplaceString("1300", lblExtractPath)

        ReplaceString("1301", chkTemporaryFolder)

        ReplaceString("1303", lblInstallPath)
        ReplaceString("1303", txtInstallPath)

        ReplaceString("1304", chkAllowPathEdit)

        ReplaceString("1305", lblOverwriteMode)

        ' Clearing first keeps a repeated call from appending a second set of the three overwrite
        ' modes.
        cmbOverwriteMode.Items.Clear()

        cmbOverwriteMode.Items.Add(GetLangString("1306"))

        cmbOverwriteMode.Items.Add(GetLangString("1307"))

        cmbOverwriteMode.Items.Add(GetLangString("1308"))

        ' Each call resets the overwrite mode to the first entry, so a choice made before the
        ' language change is not kept.
        cmbOverwriteMode.SelectedIndex = 0

        ReplaceString("1309", chkShowProgress)

        ReplaceString("1310", chkSelfDelete)
        ReplaceString("1311", chkXPStyle)
        ReplaceString("1312", chkCompressStub)

        'Applying languages to the dialog undertasks
        ReplaceString("1402", chkCancel)

        ReplaceString("1402", tabCancelPrompt)

        ReplaceString("1403", chkFinishMessage)
        ReplaceString("1403", tabFinishPrompt)

        ReplaceString("1401", chkBegin)
        ReplaceString("1401", tabBeginPrompt)

        ReplaceString("1404", lblBegin)
        ' The text box gets the same default message as its label.
        ReplaceString("1404", txtBegin)

        ReplaceString("1409", lblExtractPathText)
        ReplaceString("1412", lblExtractPathText1)
        ReplaceString("1412", txtExtractPathText)

        ReplaceString("1405", txtCancel)
        ReplaceString("1405", lblCancel)

        ReplaceString("1406", txtFinishMessage)
        ReplaceString("1406", lblFinishMessage)

        ReplaceString("1408", lblTitle)

        ReplaceString("1411", txtTitle)
        ReplaceString("1411", lblTitle1)
        ReplaceString("1411", lblTitle2)
        ReplaceString("1411", lblTitle4)
        ReplaceString("1411", lblTitle5)

        ReplaceString("1410", lblExtractCancelText)
        ReplaceString("1413", txtExtractCancelText)
        ReplaceString("1413", lblExtractCancelText1)

        ReplaceString("1414", tabProgress)

        'Applying language to the progress tab
        ReplaceString("1415", lblExtractTitleText)
        ReplaceString("1416", txtExtractTitleText)

        ReplaceString("1417", lblExtractDialogText)

        'Combobox string for progress text location
        If GetLangString("1418") <> "" Then
            ' Done only when 1418 is translated, otherwise the existing progress-position entries
            ' stay as they are. 1419 and 1420 are not checked and are added with whatever
            ' GetLangString returns.
            cmbProgressPercent.Items.Clear()
            cmbProgressPercent.Items.Add(GetLangString("1418"))

            cmbProgressPercent.Items.Add(GetLangString("1419"))

            cmbProgressPercent.Items.Add(GetLangString("1420"))
            cmbProgressPercent.SelectedIndex = 0
        End If
        'Applying languages to the icon
        ReplaceString("1421", chkProgressShowIcon)
        ReplaceString("1421", chkExtractPathShowIcon)

        ReplaceString("1422", chkHideTitleIcon)
        ReplaceString("1423", chkProgressDisableCancel)

        ReplaceString("1424", chkPromptShowSFXIcon)

        ' The icon label takes a different string id depending on whether ResHack is empty.
        If ResHack = "" Then
            ReplaceString("2103", lblIcon1)
        Else
            ReplaceString("1501", lblIcon1)
        End If

        'applying languages to the run program dialog
        ReplaceString("2303", frmRun)

        ReplaceString("1600", frmRun.grpRunProgram)
        ReplaceString("1601", frmRun.lblProgram)
        ReplaceString("1602", frmRun.lblArgs)
        ReplaceString("1603", frmRun.chkNoWait)
        ReplaceString("1604", frmRun.chkHideConsoleWindows)

        'appying languages to the delete task
        ReplaceString("2304", frmDelete)

        ReplaceString("2304", frmDelete.grpDelete)
        ReplaceString("1605", frmDelete.lblDelete)

        'applying languages to the shortcut
        ReplaceString("1700", frmShortcut)

        ReplaceString("1701", frmShortcut.grpLocation)
        ReplaceString("1702", frmShortcut.grpUser)
        ReplaceString("1703", frmShortcut.grpParams)

        ReplaceString("1704", frmShortcut.optDesktop)
        ReplaceString("1705", frmShortcut.optStartMenu)
        ReplaceString("1706", frmShortcut.optPrograms)
        ReplaceString("1707", frmShortcut.optStartup)

        ReplaceString("1708", frmShortcut.optUsersAll)
        ReplaceString("1709", frmShortcut.optUsersCurrent)

        ReplaceString("1710", frmShortcut.lblSource)
        ReplaceString("1711", frmShortcut.lblArgs)
        ReplaceString("1712", frmShortcut.lblName)
        ReplaceString("1713", frmShortcut.lblDescription)
        ReplaceString("1714", frmShortcut.lblFolder)

        ReplaceString("1715", frmShortcut.lblWorkDir)
        ReplaceString("1716", frmShortcut.lblIconFile)
        ReplaceString("1717", frmShortcut.lblIconIndex)

        ReplaceString("1800", frmVariables)

        ReplaceString("1801", frmVariables.lblName)
        ReplaceString("1802", frmVariables.lblValue)

        'Applying languages to the dialog buttons
        ReplaceString("2000", frmRun.cmdOK)
        ReplaceString("2000", frmShortcut.cmdOK)
        ReplaceString("2000", frmVariables.cmdOK)

        ReplaceString("2001", frmRun.cmdCancel)
        ReplaceString("2001", frmShortcut.cmdCancel)
        ReplaceString("2001", frmVariables.cmdCancel)

        ReplaceString("2002", frmRun.lbl1)
        ReplaceString("2002", frmDelete.lbl1)
        ReplaceString("2002", frmShortcut.lbl1)

        ' When ResHack is set, the label uses 2200, the same text as the chFieldName column
        ' header.
        If ResHack = "" Then
            ReplaceString("2119", lblFieldName)
        Else
            ReplaceString("2200", lblFieldName)
        End If

        ReplaceString("2200", chFieldName)
        ReplaceString("2201", lblFieldValue)
        ReplaceString("2201", chFieldValue)

        'applying language to the media and tasks tabs

        ReplaceString("2300", frmAddTask)

        ReplaceString("2301", frmAddTask.grpTask)
        ReplaceString("2302", frmAddTask.optShortcut)
        ReplaceString("2303", frmAddTask.optRunProgram)
        ReplaceString("2304", frmAddTask.optDelete)
        ReplaceString("2305", frmAddTask.optSetEnvVar)
    End Sub


    Public Sub ReplaceString(ByVal StringID As String, ByRef ctrl As Control)
        'this sub will replace strings (text, caption, tooltips)
        'if the id of that string is present into the language file

        'so we store a variable of string type, that holds the translation of our string ID
        Dim strReplace As String = ""

        'search in our dictionary for the id and, get the translation in the strReplace variable
        If LangDict.TryGetValue(StringID, strReplace) Then
            'if the translation id is present into the translator file, then retrieve it
            'and replace with the default string
            ctrl.Text = strReplace
        Else
            'use the same english default string
            'no need for setting it, is already present
            'in that case i print a Debug message and send it
            'to debug console and output window in MSVS
            'so we can see what string's translation id is missing
            'if we develop a translator file.
            Debug.Print("Missing translation id " & StringID)
        End If

    End Sub

    ''' <summary>
    ''' ToolStripMenuItem does not derive from Control, so menu items need their own overload.
    ''' </summary>
    Public Sub ReplaceString(ByVal StringID As String, ByRef ctrl As ToolStripMenuItem)
        Dim strReplace As String = ""
        If LangDict.TryGetValue(StringID, strReplace) Then
            ctrl.Text = strReplace
        Else
            Debug.Print("Missing translation id " & StringID)
        End If

    End Sub

    Public Sub ReplaceString(ByVal StringID As String, ByRef ch As ColumnHeader)

        'this sub will replace strings (text) ONLY for COLUMNHEADERS
        'cause the ColumnHeader does not derive from the Control class
        'so it needs its own sub
        'again, same work, same description as above, except for the new sub

        Dim strReplace As String = ""

        If LangDict.TryGetValue(StringID, strReplace) Then
            'if the translation id is present into the translator file, then retrieve it
            'and replace with the default string
            ch.Text = strReplace
        Else
            'use the same english default string
            'no need for setting it, is already present
            'in that case i print a Debug message and send it
            'to debug console and output window in MSVS
            'so we can see what string's translation id is missing
            'if we develop a translator file.
            Debug.Print("Missing translation id " & StringID)
        End If

    End Sub

    ''' <summary>
    ''' DragDrop only follows a DragEnter that accepted FileDrop data, so this cast gets the dropped
    ''' file and folder paths.
    ''' </summary>
    Private Sub frmMain_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        'we store the data as a string array
        Dim str As String() = CType(e.Data.GetData(DataFormats.FileDrop), String())

        'and send it to the AddFiles Sub
        AddFiles(str)
    End Sub

    Private Sub frmMain_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        'if the data that have been dragged are files then allow to drop
        'otherwise display the nodrop mouse buttom
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            ' Any other data leaves Effect at None, so DragDrop is never raised for it.
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'try to kill the running process in case of form closing
        If proc IsNot Nothing Then
            ' Kill throws if the process has already exited or cannot be stopped. The exception is
            ' ignored so that the form still closes.
            Try
                proc.Kill()
            Catch ex As Exception

            End Try
        End If
    End Sub

End Class
