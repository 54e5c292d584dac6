''' <summary>
''' Holds state shared across the forms: SelectedTask is the task item being edited (Nothing when a
''' new one is added), LangDict maps numeric string IDs to interface text, and ParentTextBox is the
''' text box that the context-menu actions work on. addMenuItems fills a context menu with Copy,
''' Paste and token-insert items, and all their handlers act on ParentTextBox. That field must
''' therefore point at the right text box before a menu item is clicked. LangDict must be loaded
''' before any lookup. An unknown ID gives empty text or adds nothing.
''' </summary>
Module modMain

#Region "Variables"
    Public SelectedTask As ListViewItem
    Public LangDict As Dictionary(Of String, String)
#End Region

#Region "Custom Task"
    ''' <summary>
    ''' One field serves every menu built by addMenuItems, and addMenuItems does not set it, so
    ''' whoever shows a menu must assign it first.
    ''' </summary>
    Public ParentTextBox As TextBox

    Public Sub addMenuItems(ByVal ParentMenu As ContextMenuStrip, ByVal TextBox As TextBox)
        ' Mono gives a text box its own old-style menu, which a right-click shows instead of ParentMenu.
        TextBox.ContextMenu = Nothing
        Dim NewItem As ToolStripItem
        NewItem = ParentMenu.Items.Add(modMain.GetLangString("1900"))
        ' Copy and Paste get an empty Tag because their handlers never read it.
        NewItem.Tag = ""
        AddHandler NewItem.Click, AddressOf Copy_Click
        NewItem = ParentMenu.Items.Add(modMain.GetLangString("1901"))
        NewItem.Tag = ""
        AddHandler NewItem.Click, AddressOf Paste_Click
        ParentMenu.Items.Add(New ToolStripSeparator)
        NewItem = ParentMenu.Items.Add(modMain.GetLangString("1902"))
        ' Each insert item's Tag is the exact text placed in the box. Its caption comes from
        ' LangDict.
        NewItem.Tag = "%%T"
        AddHandler NewItem.Click, AddressOf VarInsert_Click
        NewItem = ParentMenu.Items.Add(modMain.GetLangString("1903"))
        NewItem.Tag = "%%S"
        AddHandler NewItem.Click, AddressOf VarInsert_Click
        NewItem = ParentMenu.Items.Add(modMain.GetLangString("1904"))
        NewItem.Tag = "%SystemDrive%"
        AddHandler NewItem.Click, AddressOf VarInsert_Click
        NewItem = ParentMenu.Items.Add(modMain.GetLangString("1905"))
        NewItem.Tag = "%SystemRoot%"
        AddHandler NewItem.Click, AddressOf VarInsert_Click
        NewItem = ParentMenu.Items.Add(modMain.GetLangString("1906"))
        NewItem.Tag = "%ProgramFiles%"
        AddHandler NewItem.Click, AddressOf VarInsert_Click
        NewItem = ParentMenu.Items.Add(modMain.GetLangString("1907"))
        NewItem.Tag = "%CommonDesktop%"
        AddHandler NewItem.Click, AddressOf VarInsert_Click
        NewItem = ParentMenu.Items.Add(modMain.GetLangString("1908"))
        NewItem.Tag = "%CommonDocuments%"
        AddHandler NewItem.Click, AddressOf VarInsert_Click
        NewItem = ParentMenu.Items.Add(modMain.GetLangString("1909"))
        NewItem.Tag = "%AllUsersProfile%"
        AddHandler NewItem.Click, AddressOf VarInsert_Click
        NewItem = ParentMenu.Items.Add(modMain.GetLangString("1910"))
        NewItem.Tag = "%UserDesktop%"
        AddHandler NewItem.Click, AddressOf VarInsert_Click
        NewItem = ParentMenu.Items.Add(modMain.GetLangString("1911"))
        NewItem.Tag = "%MyDocuments%"
        AddHandler NewItem.Click, AddressOf VarInsert_Click
        NewItem = ParentMenu.Items.Add(modMain.GetLangString("1912"))
        NewItem.Tag = "%UserProfile%"
        AddHandler NewItem.Click, AddressOf VarInsert_Click
    End Sub

    
    Private Sub VarInsert_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ClickedItem As ToolStripItem = CType(sender, ToolStripItem)
        Dim StringToInsert As String = CStr(ClickedItem.Tag)

        Dim InsertIndex As Integer
        InsertIndex = ParentTextBox.SelectionStart
        ' Replaces the selection with the token. For "abcd" with selection start 1 and length 2,
        ' inserting "%%T" gives "a%%Td". With no selection, it just inserts at the caret.
        ParentTextBox.Text = ParentTextBox.Text.Remove(InsertIndex, ParentTextBox.SelectionLength)
        ParentTextBox.Text = ParentTextBox.Text.Insert(InsertIndex, StringToInsert)
    End Sub

    Private Sub Copy_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' With nothing selected, the clipboard is left unchanged.
        If ParentTextBox.SelectedText <> "" Then
            My.Computer.Clipboard.SetText(ParentTextBox.SelectedText)
        End If
    End Sub

    Private Sub Paste_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim InsertIndex As Integer
        InsertIndex = ParentTextBox.SelectionStart
        ParentTextBox.Text = ParentTextBox.Text.Remove(InsertIndex, ParentTextBox.SelectionLength)
        ' Same replace-selection steps as VarInsert_Click, but with clipboard text. If the
        ' clipboard holds no text, GetText returns an empty string and the selection is simply
        ' deleted.
        ParentTextBox.Text = ParentTextBox.Text.Insert(InsertIndex, My.Computer.Clipboard.GetText())
    End Sub
#End Region

#Region "Language"
    Public Function GetLangString(ByVal StringID As String) As String
        Dim ReturnString As String = ""
        ' A missing ID returns "" rather than throwing, so the control shows blank text.
        If LangDict.TryGetValue(StringID, ReturnString) Then
            Return ReturnString
        Else
            Return ""
        End If
    End Function

    Public Sub AppendString(ByVal StringID As String, ByRef ctrl As Control)
        Dim AddString As String = ""
        If LangDict.TryGetValue(StringID, AddString) Then

            ' Each found string ends with a newline, so repeated calls build multi-line text. A
            ' missing ID leaves the control unchanged.
            ctrl.Text += AddString + vbNewLine

        End If
    End Sub

#End Region
End Module
