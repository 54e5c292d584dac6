''' <summary>
''' Checks that the previews on the Dialogs tab follow the icon check boxes and the texts. With
''' every icon option on, all five dialog icons show and no title icon does, and the typed texts
''' reach the preview labels. Turning two options back off then hides dialog icon 4 and shows title
''' icon 4.
''' </summary>
Public Class DialogPreviewTests
    Inherits ProgramTest

    ''' <summary>A control is Visible only while its tab page is shown, so its tab is chosen first.</summary>
    Private Function IsShown(ByVal picture As Control) As Boolean
        Main.tcMain.SelectedTab = Main.tabDialogs
        Main.tcDialogs.SelectedTab = CType(picture.Parent, TabPage)
        ' DoEvents lets the tab switch lay out the page before Visible is read.
        Application.DoEvents()
        Return picture.Visible
    End Function

    <Fact>
    Public Sub PreviewsFollowTheIconOptionsAndTexts()
        Start()
        Main.chkPromptShowSFXIcon.Checked = True
        Main.chkExtractPathShowIcon.Checked = True
        Main.chkProgressShowIcon.Checked = True
        Main.chkHideTitleIcon.Checked = True
        Main.txtExtractDialogText.Text = "Unpacking files"
        Main.txtExtractTitleText.Text = "Unpacking"

        For Each icon As PictureBox In {Main.imgDialogIcon1, Main.imgDialogIcon2, Main.imgDialogIcon3, Main.imgDialogIcon4, Main.imgDialogIcon5}
            Assert.True(IsShown(icon), icon.Name)
        Next
        For Each icon As PictureBox In {Main.imgTitleIcon1, Main.imgTitleIcon2, Main.imgTitleIcon3, Main.imgTitleIcon4, Main.imgTitleIcon5}
            Assert.False(IsShown(icon), icon.Name)
        Next
        Assert.Equal("Unpacking files", Main.lblExtractDialogText1.Text)
        ' The progress title preview puts a percentage in front of the title text, here 100% and
        ' then Unpacking.
        Assert.Equal("100% Unpacking", Main.lblProgressWindowTitle.Text)

        Main.chkPromptShowSFXIcon.Checked = False
        Main.chkHideTitleIcon.Checked = False
        Assert.False(IsShown(Main.imgDialogIcon4))
        Assert.True(IsShown(Main.imgTitleIcon4))
    End Sub

End Class
