Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub LoadLang(ByVal LangFile As String, ByVal initialLoad As Boolean)

        Try
            If My.Computer.FileSystem.FileExists(LangFile) Then

                Dim text As String = My.Computer.FileSystem.ReadAllText(LangFile, System.Text.Encoding.UTF8)
                LoadDictionary(text)

                ' select lang file in menu
                For Each itm As ToolStripMenuItem In tsLang.DropDownItems
                    If itm.Tag.ToString = LangFile Then
                        itm.Checked = True
                    Else
                        itm.Checked = False
                    End If
                Next

            End If

            ' This runs even when the file is missing, re-applying whatever dictionary was already
            ' loaded.
            ApplyLanguage(initialLoad)

        Catch ex As Exception

            LoadDictionary(My.Resources.English)
            ApplyLanguage(initialLoad)

            ' English is reloaded before this message, so text 2118 is read from the built-in
            ' English strings even when the chosen file caused the failure.
            MsgBox(modMain.GetLangString("2118"), MsgBoxStyle.Critical)

        End Try

    End Sub


    Public Sub LoadDictionary(ByVal LangFileText As String)

        ' clear existing language dictionary
        modMain.LangDict.Clear()

        ' get each line as individual string and split it at equalsign, read array values into language dictionary entry
        Dim lang() As String = Split(LangFileText, vbLf)
        For Each line As String In lang

            If (line.Trim <> "") Then ' ignore empty lines
                ' This is checked before trimming, so only a semicolon in the first column marks a
                ' comment.
                If line(0) <> ";" Then ' ignore comment lines

                    ' The limit of 2 keeps later equals signs in the value: "a=b=c" gives key "a"
                    ' and value "b=c". A line with no "=" throws here, and LoadLang catches that.
                    Dim tmp() As String = Split(line, "=", 2)
                    modMain.LangDict.Add(tmp(0).Trim, tmp(1).Trim) ' trim => ignore whitespace around key and value

                End If
            End If

        Next

    End Sub

End Class
