''' <summary>
''' Checks the archive list of the main form. Rows come from the command line, AddFiles and a
''' dropped file, in that order, and each is marked pngPause. Remove deletes the selected row and
''' Clear deletes the rest.
''' </summary>
Public Class ArchiveListTests
    Inherits ProgramTest

    Private Function Rows() As String()
        Return Main.lvFiles.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    <Fact>
    Public Sub CommandLineAddDropRemoveAndClear()
        Dim a As String = Path.Combine(TempDir, "a.7z"), b As String = Path.Combine(TempDir, "b.7z"), c As String = Path.Combine(TempDir, "c.7z")
        Start(a)
        Assert.Equal({a}, Rows())

        Main.AddFiles({b})
        ' A FileDrop data object is passed to the form's protected OnDragDrop, so the form
        ' receives it as it would a drop from the shell.
        Raise(Main, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {c}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Assert.Equal({a, b, c}, Rows())
        Assert.All(Main.lvFiles.Items.Cast(Of ListViewItem)(), Sub(i) Assert.Equal("pngPause", i.ImageKey))

        Main.lvFiles.Items(1).Selected = True
        Main.cmdFilesRemove.PerformClick()
        Assert.Equal({a, c}, Rows())
        Main.cmdFilesClear.PerformClick()
        Assert.Empty(Rows())
    End Sub

End Class
