Imports System.Math
Imports System.Xml
Imports System.IO
Imports System.Text
Imports System.Runtime.InteropServices

''' <summary>
''' Common helper methods.
''' </summary>
Module modCommon
    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Private Declare Function GetExitCodeProcess Lib "kernel32" ( _
        ByVal hProcess As Integer, _
        ByRef lpExitCode As Integer) As Integer

    Private Declare Function timeGetTime Lib "winmm.dll" () As Integer

    Private Const STILL_ACTIVE As Short = 259
    ''' <summary>
    ''' Required to get the exit code of a process.
    ''' </summary>
    ''' <remarks></remarks>
    Private Const PROCESS_QUERY_INFORMATION As Short = 1024

    Private Declare Function OpenProcess Lib "kernel32" ( _
      ByVal dwDesiredAccess As Integer, _
      ByVal bInheritHandle As Integer, _
      ByVal dwProcessId As Integer) As Integer

    Private Declare Function CloseHandle Lib "kernel32" ( _
      ByVal hObject As Integer) As Integer

    ''' <summary>
    ''' Adds submenus to each menu instance, then recursivly generates 
    ''' the sumbenus etc etc.
    ''' </summary>
    ''' <param name="sender">The instance of MenuItem which has been opened.</param>
    ''' <param name="e">The arguments provided to the event handler.</param>
    ''' <remarks></remarks>
    Public Sub PresetMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim parent_item As ToolStripMenuItem
        Dim this_item As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
        Dim pm_item As PresetMenuItem = DirectCast(this_item.Tag, PresetMenuItem)
        ' The submenu is rebuilt from disk on every opening, so entries never pile up and changes
        ' to the folders show at once.
        this_item.DropDownItems.Clear()
        For Each preset_directory As String In My.Computer.FileSystem.GetDirectories(pm_item.Path)
            ' A folder gets a submenu only if some file exists anywhere below it. Folders with no
            ' files at any depth are left out.
            If My.Computer.FileSystem.GetFiles(preset_directory, FileIO.SearchOption.SearchAllSubDirectories).Count > 0 Then
                parent_item = New ToolStripMenuItem
                ' create a button in the parent container 
                parent_item.Text = Path.GetFileNameWithoutExtension(preset_directory)
                ' store the path of the preset directory
                parent_item.Tag = New PresetMenuItem(preset_directory, pm_item.ClickHandler)

                ' add a placeholder item so the submenu can be opened,
                ' which fills it through this handler
                this_item.DropDownItems.Add(parent_item)
                ' The same handler fills every level, so nesting depth is unlimited and each level
                ' is read only when opened.
                AddHandler parent_item.DropDownOpening, AddressOf PresetMenuItem_DropDownOpening

                ' This empty child makes the item show a submenu arrow so DropDownOpening fires.
                ' The Clear at the start of that handler removes it and builds the real entries.
                parent_item.DropDownItems.Add(New ToolStripMenuItem)
            End If
        Next
        For Each preset As String In My.Computer.FileSystem.GetFiles(pm_item.Path)
            If Path.GetExtension(preset) = ".xml" Then
                parent_item = New ToolStripMenuItem
                ' create a button in the parent container 
                parent_item.Text = Path.GetFileNameWithoutExtension(preset)
                ' store the path of the preset
                parent_item.Tag = New PresetMenuItem(preset, pm_item.ClickHandler)
                this_item.DropDownItems.Add(parent_item)
                ' The click handler is handed down from the root item through each PresetMenuItem.
                ' The clicked item's Tag carries the preset path.
                AddHandler parent_item.Click, pm_item.ClickHandler
            End If
        Next
    End Sub


    ''' <summary>
    ''' Ensures each control adheres to the chosen font, whilst taking configurations
    ''' into account. (ie, textbox fonts remain monospaced).
    ''' </summary>
    ''' <param name="ParentContainer">The current container in which we touch all children's
    ''' font.setting.</param>
    ''' <param name="newFont">The currently-chosen default font by the user.</param>
    ''' <remarks>This method is recursive - should be run only once.</remarks>
    Public Sub SetFonts(ByVal ParentContainer As Control, ByVal newFont As Font)
        ' Every descendant is given newFont explicitly, overriding fonts set on individual
        ' controls.
        ParentContainer.Font = newFont

        Dim widget As Control
        For Each widget In ParentContainer.Controls
            widget.Font = newFont
            If widget.HasChildren Then
                SetFonts(widget, newFont)
            End If
        Next
    End Sub

    Public Function getStringFromMillis(ByVal Milliseconds As Long) As String
        ' Whole seconds go through TimeSpan and milliseconds are appended with three digits:
        ' 3723456 gives "01:02:03.456".
        Return TimeSpan.FromSeconds(Floor(Milliseconds / 1000)).ToString & _
            "." & (Milliseconds Mod 1000).ToString("000")
    End Function

    Public Function getMillisFromString(ByVal TimeString As String) As Long
        ' found a colon?  it's probably a time span!
        getMillisFromString = 0
        ' A colon means TimeSpan syntax ("01:02:03.5" gives 3723500). Anything else is read as
        ' seconds ("2.5" gives 2500). Input that fails to parse returns 0.
        If TimeString.Contains(":") Then
            Dim the_timespan As New TimeSpan
            If TimeSpan.TryParse(TimeString, the_timespan) Then
                getMillisFromString = Floor(the_timespan.TotalMilliseconds)
            End If
        Else
            ' just a number, duration in seconds.
            Dim TimespanTotalSeconds As Double
            If Double.TryParse(TimeString, TimespanTotalSeconds) Then
                getMillisFromString = Floor(TimespanTotalSeconds * 1000)
            End If
        End If
    End Function

    Public Function getMillisFromString(ByVal StartTime As String, ByVal EndTime As String) As Long
        ' The result is negative when EndTime is before StartTime. An unparseable side counts as
        ' 0.
        Return getMillisFromString(EndTime) - getMillisFromString(StartTime)
    End Function

    ''' <summary>
    ''' Returns True when the file is absent too. False means only that the delete threw.
    ''' </summary>
    Function deleteFile(ByVal file As String) As Boolean
        Try
            If My.Computer.FileSystem.FileExists(file) Then
                My.Computer.FileSystem.DeleteFile(file)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the directory already exists. False means only that creation threw.
    ''' </summary>
    Public Function createDirectory(ByVal directory As String) As Boolean
        Try
            If Not My.Computer.FileSystem.DirectoryExists(directory) Then
                My.Computer.FileSystem.CreateDirectory(directory)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function fileExists(ByVal file As String) As Boolean
        Return My.Computer.FileSystem.FileExists(file)
    End Function

   

    ''' <summary>
    ''' For numeric up/down controls, adds the ability to scroll up and 
    ''' down using the mouse wheel.
    ''' </summary>
    ''' <param name="parent">The widget to 'scan' to find all numeric up/down
    ''' controls. Each control found is given a scroll handler.</param>
    ''' <remarks></remarks>
    Public Sub AddNumScrollHandlers(ByVal parent As Control)
        Dim i As Control
        For Each i In parent.Controls
            If TypeOf (i) Is NumericUpDown Then
                AddHandler i.MouseWheel, AddressOf numScrollHandler
            ElseIf i.HasChildren Then
                ' Children of a NumericUpDown are not scanned. Each call adds a further handler,
                ' so running this twice on the same form makes one notch step twice.
                AddNumScrollHandlers(i)
            End If
        Next
    End Sub

    ''' <summary>
    ''' When called from a widget's mousewheel event-handler, increases
    ''' or decreases the Value of the sending widget by its Increment value.
    ''' </summary>
    ''' <param name="sender">The actual widget that fired the event that this method
    ''' has been called by. The widget must implement the Increment, Maximum, 
    ''' Minimum and Value properties from the NumericUpDown control.</param>
    ''' <param name="e">The event arguments provided. Includes the mouse wheel Delta.</param>
    ''' <remarks>Because the sending is cast to a NUD, this handler only successfully
    ''' works with NUD subclasses.</remarks>
    Private Sub numScrollHandler(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Setting Handled stops the control's own wheel handling, so one notch moves the value by
        ' one step rather than two. WinForms raises MouseWheel with HandledMouseEventArgs, which
        ' this cast relies on.
        DirectCast(e, HandledMouseEventArgs).Handled = True
        Dim nud As NumericUpDown = DirectCast(sender, NumericUpDown)
        ' A Delta of zero counts as scrolling up.
        If e.Delta < 0 Then
            ' Each notch moves by exactly one Increment, whatever the size of Delta. A step that
            ' would cross a bound is skipped, not clamped: value 9, increment 2, maximum 10 stays
            ' at 9.
            If (nud.Value - nud.Increment >= nud.Minimum) Then
                nud.Value -= nud.Increment
            End If
        Else
            If (nud.Value + nud.Increment <= nud.Maximum) Then
                nud.Value += nud.Increment
            End If
        End If

    End Sub

    Public Function saveTextToFile(ByVal file As String, ByVal text As String, ByVal append As Boolean) As Boolean

        Try
            ' Encoding.ASCII writes each non-ASCII character as "?". With append set, a missing
            ' file is created.
            My.Computer.FileSystem.WriteAllText(file, text, append, Encoding.ASCII)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function loadTextFromFile(ByVal file As String) As String
        If My.Computer.FileSystem.FileExists(file) Then
            Return My.Computer.FileSystem.ReadAllText(file)
        End If
        ' A missing file and an empty file both give "".
        Return ""
    End Function



    Public Sub unCheckCheckboxes(ByVal p As Control)
        Dim widget As Control
        For Each widget In p.Controls
            If TypeOf (widget) Is CheckBox Then
                Dim cb As CheckBox = DirectCast(widget, CheckBox)
                cb.Checked = False
            End If
            If widget.HasChildren Then
                unCheckCheckboxes(widget)
            End If
        Next
    End Sub

    Public Function AddQuotes(ByVal s As String) As String
        ' s is wrapped as is. Quotes inside s are not doubled or escaped.
        Return Chr(34) & s & Chr(34)
    End Function

    Public Sub ListViewColourize(ByVal ListViewInstance As ListView)
        Dim alternate As Boolean = True
        For X As Integer = 0 To ListViewInstance.Items.Count - 1
            If alternate Then
                ListViewInstance.Items(X).BackColor = Color.White
            Else
                ' Row 0 is white and rows then alternate. Run this again after items are added,
                ' removed or sorted.
                ListViewInstance.Items(X).BackColor = Color.FromArgb(255, 255, 240, 255)
            End If
            alternate = Not alternate
        Next
    End Sub

    Public Sub RemoveTextSelection(ByVal Container As Control)
        For Each widget As Control In Container.Controls
            If TypeOf widget Is TextBox Then
                Dim tb As TextBox = DirectCast(widget, TextBox)
                ' Select(0, 0) leaves the caret at the start with nothing selected.
                tb.Select(0, 0)
            End If
            If TypeOf widget Is ComboBox Then
                Dim cb As ComboBox = DirectCast(widget, ComboBox)
                cb.Select(0, 0)
            End If
            If Container.HasChildren Then
                RemoveTextSelection(widget)
            End If
        Next
    End Sub

    Public Function ExecuteAndCaptureConsoleOutput(ByVal FileName As String, ByVal Arguments As String) As String
        Dim Proc As New Process()

        With Proc.StartInfo
            .UseShellExecute = False
            .CreateNoWindow = True
            .FileName = FileName
            .Arguments = Arguments
            .RedirectStandardOutput = True
        End With

        Proc.Start()
        ' Reading starts before the wait, so a child that fills the output pipe cannot block while
        ' this side waits for it to exit.
        Dim OutputReader As Task(Of String) = Proc.StandardOutput.ReadToEndAsync()
        ' DoEvents keeps the UI responsive while polling, but user input, including another call
        ' into this code, can run during the wait.
        Do
            Application.DoEvents()
        Loop While Not Proc.HasExited

        Proc.WaitForExit()
        ' Result blocks until the stream reaches its end, so all output is returned.
        ExecuteAndCaptureConsoleOutput = OutputReader.Result
        Proc.Dispose()
    End Function

    Public Function ExecuteAndCaptureConsoleError(ByVal FileName As String, ByVal Arguments As String) As String
        Dim Proc As New Process()
        With Proc.StartInfo
            .UseShellExecute = False
            .CreateNoWindow = True
            .FileName = FileName
            .Arguments = Arguments
            ' Only standard error is captured. Standard output is not redirected.
            .RedirectStandardError = True
        End With

        Proc.Start()
        Dim ErrorReader As Task(Of String) = Proc.StandardError.ReadToEndAsync()
        Do
            Application.DoEvents()
        Loop While Not Proc.HasExited

        Proc.WaitForExit()
        ExecuteAndCaptureConsoleError = ErrorReader.Result
        Proc.Dispose()
    End Function

    ''' <summary>
    ''' UseShellExecute stays at its default, so the tool starts through the shell with a visible
    ''' window and nothing is captured. The call returns only after the process exits.
    ''' </summary>
    Public Sub RunTool(ByVal EXE As String, ByVal Options As String)
        Dim Proc As New Process()
        With Proc.StartInfo
            .FileName = EXE
            .Arguments = Options
        End With
        Proc.Start()
        Do
            Application.DoEvents()
        Loop While Not (Proc.HasExited)
        Proc.Dispose()
    End Sub

    Public Sub WasteTime(ByVal X As Double)
        ' A stopwatch, unlike Timer, does not go back to zero at midnight.
        Dim Watch As Stopwatch = Stopwatch.StartNew()
        Do Until Watch.Elapsed.TotalSeconds >= X
            Application.DoEvents()
            ' X is in seconds. Polling every 100 ms means the wait can overshoot by about that
            ' much plus the time spent in DoEvents.
            Sleep(100)
        Loop
    End Sub

    ''' <summary>Formats a string by replacing underscores with spaces</summary>
    ''' <param name="FileName">The filename to reformat</param> 
    ''' <param name="ReplaceUnderscores">Replaces all "_" characters with spaces</param>
    ''' <param name="Capitalise">Capitalises all words</param>
    ''' <returns>FileName with underscores replaced and capitalised</returns>
    ''' <remarks></remarks>
    Public Function FormatString(ByVal FileName As String, ByVal ReplaceUnderscores As Boolean, _
            ByVal Capitalise As Boolean) As String
        ' Capitalise takes effect only together with ReplaceUnderscores: "my_file" gives "My
        ' File".
        If ReplaceUnderscores Then
            ' Replace underscores with spaces
            FileName = Trim(Replace(FileName, "_", " "))
            If Capitalise Then FileName = StrConv(FileName, VbStrConv.ProperCase)
        End If
        Return FileName
    End Function

    ''' <summary>Formats a given long representing a file size in human-readable format</summary>
    ''' <param name="size">The old size of the file</param>
    ''' <returns>The size of the file as a formatted string: "nbytes" for sizes less than 1kb and "n<size prefix>b", 0 to 2dp for sizes greater than or equal to 1kb. </returns>
    ''' <remarks></remarks>
    Public Function FormatFileSize(ByVal size As Long) As String
        ' Zero and negative sizes give "". Select Case takes the first matching range, so a
        ' boundary value uses the lower unit: 1024 gives "1024 bytes", 1536 gives "1.5 KB", 153600
        ' gives "150 KB".
        If size > 0 Then
            Dim X As String = ""
            Select Case size
                Case 0 To KB
                    X = size.ToString() + " bytes"
                Case KB To 100 * KB
                    X = (size / KB).ToString("#,###.#") + " KB"
                Case 100 * KB To MB
                    X = (size / KB).ToString("#,###") + " KB"
                Case MB To 100 * MB
                    X = (size / MB).ToString("#,###.##") + " MB"
                Case 100 * MB To GB
                    X = (size / MB).ToString("#,###") + " MB"
                Case GB To 100 * GB
                    X = (size / GB).ToString("#,###.##") + " GB"
                Case Else
                    X = (size / GB).ToString("#,###.##") + " GB"
            End Select
            Return X
        End If
        Return ""
    End Function

    Public Function ToSentenceCase(ByVal s As String)
        Dim r As String = "" 'Our empty string
        If (s <> "") Then
            Dim Words As String() = Split(s, " ") 'Split all the words into an array
            ' Only the first word is changed, and ProperCase also lowers the rest of it: "hELLO
            ' World" gives "Hello World".
            r = StrConv(Words(0), VbStrConv.ProperCase) 'Set the first word to proper case
            For wordIndex As Integer = 1 To Words.Length - 1 'Now for each word after this...
                r += " " & Words(wordIndex) 'Concatenate each word with a space
            Next
        End If
        Return r
    End Function

    ''' <summary>
    ''' Finds the left edge and right edge of an image.
    ''' </summary>
    ''' <param name="p">The bitmap that counts the edges.</param>
    ''' <param name="CropLeft">Values are PassedByRef and changed accordingly.</param>
    ''' <param name="CropRight">Values are PassedByRef and changed accordingly.</param>
    ''' <param name="CropTop">Values are PassedByRef and changed accordingly.</param>
    ''' <param name="CropBottom">Values are PassedByRef and changed accordingly.</param>
    ''' <remarks></remarks>
    Public Sub GetCropValues(ByVal p As Drawing.Image, ByRef CropLeft As Integer, _
        ByRef CropRight As Integer, ByRef CropTop As Integer, ByRef CropBottom As Integer)
        ' Pixels are read from a Bitmap copy, which is disposed at the end. p is not changed.
        Dim IconBitmap As New Bitmap(p)
        Dim pixelInfo As New Color
        ' Set it to impossibly large, intials to effectively undefined/null.
        Dim tmpLeft As Integer = IconBitmap.Width
        ' Arbitrary unlikely small value (can't be -1, haha).
        Dim tmpRight As Integer = 0
        Dim tmpUp As Integer = IconBitmap.Height
        ' Arbitrary unlikely small value (can't be -1, haha).
        Dim tmpDown As Integer = 0
        For y As Integer = 0 To IconBitmap.Height - 1
            For x As Integer = 0 To IconBitmap.Width - 1
                pixelInfo = IconBitmap.GetPixel(x, y)
                ' A pixel is content only if red, green and blue all exceed 5. Near-black pixels
                ' count as margin, and alpha is ignored.
                If pixelInfo.R > 5 And pixelInfo.G > 5 And pixelInfo.B > 5 Then
                    If x < tmpLeft Then tmpLeft = x
                    If x > tmpRight Then tmpRight = x
                    If y < tmpUp Then tmpUp = y
                    If y > tmpDown Then tmpDown = y
                End If
            Next
        Next
        'We have max and min
        CropLeft = tmpLeft
        ' I assume the implementation of 7zip is such that any odd-width
        ' crop is not allowed. So add 1 to make all crops even.
        If CropLeft Mod 2 = 1 Then CropLeft += 1
        ' Margin is the width minus the last content column minus one: width 32 with content
        ' ending at column 29 gives 2. An image with no content gives margins of the full size,
        ' rounded up to even: 32 and 32.
        CropRight = (IconBitmap.Width - tmpRight) - 1
        If CropRight Mod 2 = 1 Then CropRight += 1
        CropTop = tmpUp
        If CropTop Mod 2 = 1 Then CropTop += 1
        CropBottom = (IconBitmap.Height - tmpDown) - 1
        If CropBottom Mod 2 = 1 Then CropBottom += 1
        IconBitmap.Dispose()

    End Sub

    ''' <summary>
    ''' Converts a color to a hexadecimal string value.
    ''' </summary>
    ''' <param name="c">The color to represent.</param>
    ''' <returns>A string of format RRGGBB, where each two characters
    ''' represents red, green and blue in hexadecimal. (00 - FF).</returns>
    ''' <remarks></remarks>
    Public Function colorToHex(ByVal c As Color) As String
        Dim ret As String = ""
        ' Alpha is not included.
        ret &= byteToHex(c.R)
        ret &= byteToHex(c.G)
        ret &= byteToHex(c.B)
        Return ret
    End Function

    ''' <summary>
    ''' Converts a byte to a hexadecimal string.
    ''' </summary>
    ''' <param name="i">A number from 0 .. 255.</param>
    ''' <returns>Two characters, 00, .. FF.</returns>
    ''' <remarks></remarks>
    Public Function byteToHex(ByVal i As Integer) As String
        Dim ret As String = ""
        ' Example: 200 gives 200 mod 16 = 8, then 12 gives "C", so "C8". Inputs above 255 give
        ' more than two digits: 256 gives "100".
        While (i > 15)
            ret = nibbleToHex(i Mod 16) & ret
            i = Floor(i / 16)
        End While
        ret = nibbleToHex(i) & ret
        If ret.Length = 1 Then ret = "0" & ret
        Return ret
    End Function

    ''' <summary>
    ''' Converts a number from 0 .. 15 to 0 .. F.
    ''' </summary>
    ''' <param name="i">The number to convert.</param>
    ''' <returns>The number as one hexadecimal character.</returns>
    ''' <remarks></remarks>
    Public Function nibbleToHex(ByVal i As Integer) As String
        ' Inputs outside 0 to 15 return "".
        Dim ret As String = ""
        Select Case i
            Case 0 To 9
                ret &= i.ToString
                Exit Select
            Case 10
                ret &= "A"
                Exit Select
            Case 11
                ret &= "B"
                Exit Select
            Case 12
                ret &= "C"
                Exit Select
            Case 13
                ret &= "D"
                Exit Select
            Case 14
                ret &= "E"
                Exit Select
            Case 15
                ret &= "F"
                Exit Select
        End Select
        Return ret
    End Function



    ''' <summary>
    ''' The row returned will never be marked odd so, if empty,
    ''' follow by a table row with the odd boolean flag set or unset.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function htmlEmptyRow() As String
        Return "<tr>&nbsp;</tr>" & vbNewLine
    End Function

    Public Function htmlRow(ByVal value As String, ByVal odd As Boolean) As String
        Dim ret As String = ""
        If odd Then
            ret &= "<tr class='odd'>"
        Else
            ret &= "<tr>"
        End If
        ' value is inserted as is, so it must already be valid HTML.
        ret &= value & "</tr>"
        Return ret & vbNewLine
    End Function

    Public Function htmlIsEmptyRow(ByVal row As String) As Boolean
        ' Only bare tags are stripped, so a row opened with class='odd' never counts as empty.
        Return row.Replace("<tr>", "").Replace("</tr>", "").Replace("<th>", "").Replace("</th>", "").Replace("<td>", "").Replace("</td>", _
            "").Replace("&nbsp;", "").Trim = ""
    End Function

    Public Function htmlEmptyHead() As String
        Return "<th>&nbsp;</th>" & vbNewLine
    End Function

    Public Function htmlEmptyColumn() As String
        Return "<td>&nbsp;</td>" & vbNewLine
    End Function

    Public Function htmlHead(ByVal value As String) As String
        Return "<th>" & value & "</th>" & vbNewLine
    End Function

    Public Function htmlColumn(ByVal value As String) As String
        Return "<td>" & value & "</td>" & vbNewLine
    End Function

    Public Function MakeXmlNode(ByVal parent As XmlNode, ByVal new_name As String, _
                                Optional ByVal new_value As String = Nothing) As XmlNode
        Dim doc As XmlDocument = parent.OwnerDocument
        ' When parent is the XmlDocument itself, its OwnerDocument is Nothing, so parent is used
        ' as the document.
        If doc Is Nothing Then doc = parent
        Dim new_node As XmlNode = doc.CreateElement(new_name)
        parent.AppendChild(new_node)
        If new_value IsNot Nothing Then
            ' The value is stored as text, so "&" and "<" are escaped rather than parsed as markup.
            new_node.InnerText = new_value
        End If
        Return new_node
    End Function

    Public Function MakeXmlNodeAttribute(ByVal parent As XmlNode, ByVal new_name As String, _
                        Optional ByVal new_value As String = Nothing) As XmlAttribute
        Dim doc As XmlDocument = parent.OwnerDocument
        If doc Is Nothing Then doc = parent
        Dim new_attr As XmlNode = doc.CreateAttribute(new_name)
        new_attr.Value = new_value
        ' Append replaces any existing attribute with the same name.
        parent.Attributes.Append(new_attr)
        Return new_attr
    End Function


    Public Function AttributeValue(ByVal parent As XmlNode, ByVal attribute_name As String, _
                                   ByVal default_value As String) As String
        Dim val As String = parent.Attributes.GetNamedItem(attribute_name)?.Value
        ' A missing attribute or an empty value falls back to default_value.
        If val = "" Then Return default_value Else Return val
    End Function

    Public Function ChildNodeValue(ByVal parent As XmlNode, ByVal value_name As String, _
                            ByVal default_value As String) As String
        Dim val As XmlNode = parent.Item(value_name)
        ' Item returns the first child element with that name. A present but empty element gives
        ' "", not the default.
        If val Is Nothing Then Return default_value Else Return val.InnerText
    End Function

    Public Function getChildNode(ByVal parent As XmlNode, ByVal node_name As String) As XmlNode
        getChildNode = Nothing
        ' A Nothing parent gives Nothing rather than throwing.
        If parent Is Nothing Then Exit Function
        Return parent.Item(node_name)
    End Function

    ''' <summary>
    ''' Pairs a preset folder or file path with the click handler, so lazily built submenus can
    ''' reuse the root's handler.
    ''' </summary>
    Public Class PresetMenuItem
        Public Path As String
        Public ClickHandler As EventHandler
        Public Sub New(ByVal item_path As String, ByRef click_handler As EventHandler)
            Path = item_path
            Me.ClickHandler = click_handler
        End Sub
    End Class

    Public Class GetOutOfWindows
        ''' <summary>
        ''' Pack 1 with an 8-byte Long LUID matches TOKEN_PRIVILEGES with one privilege entry:
        ''' count, LUID, attributes, 16 bytes.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, Pack:=1)> _
        Private Structure TokenPrivileges
            Public PrivilegeCount As Integer
            Public Luid As Long
            Public Attributes As Integer
        End Structure

        ''' <summary>
        ''' These are ExitWindowsEx flags. 6 is reboot plus force, so applications close without
        ''' prompting to save.
        ''' </summary>
        Private Enum ShutdownMethods
            Logoff = 0
            Shutdown = 1
            Reboot = 6
        End Enum

        Private Const SE_PRIVILEGE_ENABLED As Integer = 2
        Private Const TOKEN_QUERY As Integer = 8
        Private Const TOKEN_ADJUST_PRIVILEGES As Integer = 32
        Private Const SE_SHUTDOWN_NAME As String = "SeShutdownPrivilege"

        Private Declare Function AdjustTokenPrivileges Lib "advapi32.dll" (ByVal tokenHandle As IntPtr, ByVal disableAllPrivileges As Boolean, ByRef newState As TokenPrivileges, ByVal bufferLength As Integer, ByVal previousState As IntPtr, ByVal returnLength As IntPtr) As Boolean

        Private Declare Function ExitWindowsEx Lib "user32.dll" (ByVal flags As Integer, ByVal reason As Integer) As Boolean

        Private Declare Function GetCurrentProcess Lib "kernel32.dll" () As IntPtr

        Private Declare Sub LockWorkStation Lib "user32.dll" ()

        Private Declare Function LookupPrivilegeValueA Lib "advapi32.dll" (<MarshalAs(UnmanagedType.VBByRefStr)> ByRef systemName As String, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef privilegeName As String, ByRef lookupID As Long) As Boolean

        Private Declare Function OpenProcessToken Lib "advapi32.dll" (ByVal processHandle As IntPtr, ByVal desiredAccess As Integer, ByRef tokenHandle As IntPtr) As Boolean

        Private Shared Sub PerformExit(ByVal usingMethod As Integer)
            Dim tokenHandle As IntPtr = IntPtr.Zero
            Dim processHandle As IntPtr = GetCurrentProcess()
            ' Order matters: open the token, look up the shutdown privilege, enable it, then exit.
            ' No return value is checked, so Windows refuses shutdown or reboot if enabling fails,
            ' while logoff needs no privilege.
            OpenProcessToken(processHandle, TOKEN_ADJUST_PRIVILEGES Or TOKEN_QUERY, tokenHandle)
            Dim newPrivs As TokenPrivileges
            newPrivs.PrivilegeCount = 1
            newPrivs.Luid = 0
            newPrivs.Attributes = SE_PRIVILEGE_ENABLED
            ' Nothing as the system name means the local machine.
            LookupPrivilegeValueA(Nothing, SE_SHUTDOWN_NAME, newPrivs.Luid)
            AdjustTokenPrivileges(tokenHandle, False, newPrivs, 0, IntPtr.Zero, IntPtr.Zero)
            ' ExitWindowsEx only starts the operation and returns. The reason code is 0.
            ExitWindowsEx(usingMethod, 0)
        End Sub

        Public Shared Sub ExitViaLockWorkstation()
            ' Locking needs no privilege.
            LockWorkStation()
        End Sub

        Public Shared Sub ExitViaLogoff()
            PerformExit(ShutdownMethods.Logoff)
        End Sub

        Public Shared Sub ExitViaReboot()
            PerformExit(ShutdownMethods.Reboot)
        End Sub

        Public Shared Sub ExitViaShutdown()
            PerformExit(ShutdownMethods.Shutdown)
        End Sub

    End Class

    ' v3.1.beta.5 - Storage unit sizes in bytes
    Public Const KB As Long = 1024
    ''' <summary>
    ''' These constants bound the ranges in FormatFileSize.
    ''' </summary>
    Public Const MB As Long = 1048576
    Public Const GB As Long = 1073741824

    ' v3.1.beta.5 - Time units in seconds
    Public Const MIN As Integer = 60
    Public Const HR As Integer = 3600

End Module
