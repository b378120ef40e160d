' Handles the events of the main form of a picture browser that copies, renames, hides and rotates
' image files. Choosing a drive sets DrivePathHDD and targetf, and double-clicking folders extends
' targetf. Each change clears and refills the file lists through LoadFilesList or SetImageType.
' FileList and FileList2 hold the same files at the same indices, so every handler that picks an
' item in one copies the SelectedIndex to the other before calling OpenImage. The fields forward,
' previous and ZoomValue are set here and read by BrowsePicsForw, BrowsePicsPrev and PicZoom.
Imports System
Imports System.Drawing.Drawing2D
Imports System.Drawing.Bitmap


Imports System.Drawing
Imports System.Drawing.Imaging

Public Class Form1
 
#Region "Form1 and hard modules"

    ''' <summary>
    ''' Both type lists get the same seven entries in the same order, because the two lists are kept
    ''' on matching indices. Only FileTypeList is given index 0, which raises
    ''' FileTypeList_SelectedIndexChanged; that handler mirrors the index and runs SetImageType
    ''' before GetDrivers fills the drive list.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        FileTypeList2.Items.Add("Всички графични формати")
        FileTypeList2.Items.Add("*.JPG")
        FileTypeList2.Items.Add("*.JPEG")
        FileTypeList2.Items.Add("*.PNG")
        FileTypeList2.Items.Add("*.GIF")
        FileTypeList2.Items.Add("*.TIF")
        FileTypeList2.Items.Add("*.BMP")

        FileTypeList.Items.Add("Всички графични формати")
        FileTypeList.Items.Add("*.JPG")
        FileTypeList.Items.Add("*.JPEG")
        FileTypeList.Items.Add("*.PNG")
        FileTypeList.Items.Add("*.GIF")
        FileTypeList.Items.Add("*.TIF")
        FileTypeList.Items.Add("*.BMP")
        FileTypeList.SelectedIndex = 0

        GetDrivers()
    End Sub

    Private Sub DriversList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DriversList.SelectedIndexChanged

        ' Choosing a drive resets targetf to the drive root. That is how FolderList_DoubleClick
        ' knows to append the next folder name without adding a separator.
        DrivePathHDD = DriversList.Text
        targetf = DrivePathHDD

        GetFolders()
        FileList.Items.Clear()
        FileList2.Items.Clear()
        LoadFilesList()

    End Sub
    Private Sub FolderList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FolderList.DoubleClick
        CountFiles = 0
        ' The folder that was current before the descent is kept in targetfBef.
        targetfBef = targetf
        txtTarget.Text = ""

        ' Only the drive root is joined without a separator, so DrivePathHDD is expected to end in
        ' one. For example, "C:\" + "Pics" gives "C:\Pics", then "C:\Pics" + "\" + "Trip" gives
        ' "C:\Pics\Trip".
        If targetf = DrivePathHDD Then
            targetf = targetf + FolderList.Text
        Else
            targetf = targetf + "\" + FolderList.Text
        End If
        FileList.Items.Clear()
        FileList2.Items.Clear()
        LoadFilesList()

        ' These values sit just outside the valid index range: one before the first file and one
        ' past the last. For example, with 5 files forward is -1 and previous is 5. Selecting a
        ' file replaces both with its index.
        forward = -1
        previous = FileList.Items.Count
    End Sub
    Private Sub FileList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileList.DoubleClick

        ' The selection is copied to FileList2 first, so both lists point at the same file when
        ' OpenImage runs.
        FileList2.SelectedIndex = FileList.SelectedIndex
        OpenImage()

        forward = FileList.SelectedIndex
        previous = FileList.SelectedIndex

    End Sub
    Private Sub FileTypeList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileTypeList.SelectedIndexChanged
        ' Each type list copies its index to the other. Whichever list the user changes, both end
        ' on the same entry, and only this handler clears the lists and reloads through
        ' SetImageType.
        FileTypeList2.SelectedIndex = FileTypeList.SelectedIndex
        FileList.Items.Clear()
        FileList2.Items.Clear()
        SetImageType()
    End Sub
    Private Sub FileTypeList2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileTypeList2.SelectedIndexChanged
        FileTypeList.SelectedIndex = FileTypeList2.SelectedIndex
    End Sub
    Private Sub BtnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHome.Click
        ' The empty branch makes Home do nothing until a drive has been chosen and targetf has a
        ' value.
        If targetf = "" Then
        Else
            NavigationBack()
        End If
    End Sub
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' PicZoom reads the shared ZoomValue, so the value must be stored before the call.
        ZoomValue = TrackBar1.Value
        PicZoom()
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        BrowsePicsForw()
    End Sub
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        BrowsePicsPrev()
    End Sub
    ''' <summary>
    ''' OpenImage runs on both KeyDown and KeyUp. An arrow key moves the list selection only after
    ''' KeyDown, so it is the KeyUp pass that opens the newly selected file.
    ''' </summary>
    Private Sub FileList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FileList.KeyDown
        FileList2.SelectedIndex = FileList.SelectedIndex
        OpenImage()

        forward = FileList.SelectedIndex
        previous = FileList.SelectedIndex
    End Sub
    Private Sub FileList_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FileList.KeyUp
        FileList2.SelectedIndex = FileList.SelectedIndex
        OpenImage()

        forward = FileList.SelectedIndex
        previous = FileList.SelectedIndex
    End Sub
    Private Sub FileList_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FileList.MouseClick
        FileList2.SelectedIndex = FileList.SelectedIndex
        OpenImage()

        forward = FileList.SelectedIndex
        previous = FileList.SelectedIndex
    End Sub
    Private Sub FileList_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FileList.MouseDown
        ' The menu is attached only on a right click, and it then stays on the list for later
        ' clicks.
        If e.Button = Windows.Forms.MouseButtons.Right Then
        FileList.ContextMenuStrip = ContextMenuStrip1
        End If

    End Sub
    Private Sub FileList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileList.SelectedIndexChanged
        ' This also runs when FileList2's handlers set FileList.SelectedIndex in code. Because of
        ' that, forward and previous follow a selection made in either list.
        forward = FileList.SelectedIndex
        previous = FileList.SelectedIndex
    End Sub
    Private Sub btnCopyAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyAs.Click
        CheckForSelect()
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Every box in FileList2 is set to the state of CheckBox1, and any error while setting one
        ' is skipped. With an empty list nothing changes. The two loops differ only in the True or
        ' False passed to SetItemChecked.
        On Error Resume Next
        If FileList2.Items.Count > 0 Then
            If CheckBox1.Checked = True Then
                On Error Resume Next
                Dim iCount As Integer

                For iCount = 0 To FileList2.Items.Count - 1
                    FileList2.SetItemChecked(iCount, True)
                Next

            End If

            If CheckBox1.Checked = False Then
                On Error Resume Next
                Dim iCount As Integer

                For iCount = 0 To FileList2.Items.Count - 1
                    FileList2.SetItemChecked(iCount, False)
                Next


            End If
        End If

    End Sub
    Private Sub FileList2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FileList2.KeyDown
        ' The copy goes the other way here, FileList2 to FileList. FileList_SelectedIndexChanged
        ' then updates forward and previous.
        FileList.SelectedIndex = FileList2.SelectedIndex
        OpenImage()
    End Sub
    Private Sub FileList2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FileList2.KeyUp
        FileList.SelectedIndex = FileList2.SelectedIndex
        OpenImage()
    End Sub
    Private Sub FileList2_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FileList2.MouseClick
        FileList.SelectedIndex = FileList2.SelectedIndex
        OpenImage()
    End Sub
    Private Sub MnuAboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAboutToolStripMenuItem.Click
        MsgBox("Примерен Автор - author@mail.example", MsgBoxStyle.Information, "PicsCopyManager")
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' An empty FileList.Text means no file is selected. The rename dialog opens modally only
        ' when a file is selected; otherwise the user gets a warning.
        If FileList.Text <> "" Then
            FormRename.ShowDialog()
        Else
            MsgBox("За да се преименува файл, трябва да се избере изображение от списъка!", MsgBoxStyle.Exclamation, "PicsCopyManager")
        End If
    End Sub
    Private Sub OptRenameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptRenameToolStripMenuItem.Click
        ' Works the same as Button1_Click, so the menu item and the button behave alike.
        If FileList.Text <> "" Then
            FormRename.ShowDialog()
        Else
            MsgBox("За да се преименува файл, трябва да се избере изображение от списъка!", MsgBoxStyle.Exclamation, "PicsCopyManager")
        End If
    End Sub
    Private Sub FileList2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FileList2.MouseDown
        ' Works the same as FileList_MouseDown, so both file lists get the same context menu.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            FileList2.ContextMenuStrip = ContextMenuStrip1
        End If
    End Sub
    Private Sub MnuRefreshDriversToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuRefreshDriversToolStripMenuItem.Click
        ' Rebuilds the drive list, for example after a removable drive has been attached.
        GetDrivers()
    End Sub
    Private Sub btnmultipleRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmultipleRename.Click
        CheckForSelect2()
    End Sub
    Private Sub MnuMultipleCopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuMultipleCopyToolStripMenuItem.Click
        CheckForSelect()
    End Sub
    Private Sub MnuMultipleRenameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuMultipleRenameToolStripMenuItem.Click
        CheckForSelect2()
    End Sub
    Private Sub btnRotate270_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRotate270.Click

        ' The rotation turns a copy of the image that the box holds, since libgdiplus (Mono) fails
        ' to turn an image it has drawn. Assigning it makes the box show it before it is saved.
        If PictureBox1.Image IsNot Nothing Then
            ' Rotate90FlipNone turns the picture a quarter turn clockwise. ImageSave runs only
            ' after the turned copy is in the box.
            Dim img As Image = PictureBox1.Image.Clone
            img.RotateFlip(RotateFlipType.Rotate90FlipNone)
            PictureBox1.Image = img
            ImageSave()
        Else
        End If
    End Sub
    Private Sub btnRotate90_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRotate90.Click

        If PictureBox1.Image IsNot Nothing Then
            ' Rotate270FlipNone is three clockwise quarter turns, which is one quarter turn
            ' counter-clockwise. Apart from that direction, this handler works like the one above.
            Dim img As Image = PictureBox1.Image.Clone
            img.RotateFlip(RotateFlipType.Rotate270FlipNone)
            PictureBox1.Image = img
            ImageSave()
        Else
        End If
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        ' The picture box has its own menu, ContextMenuStrip2, attached on the first right click.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            PictureBox1.ContextMenuStrip = ContextMenuStrip2
        End If
    End Sub
    Private Sub OptUnHideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptUnHideToolStripMenuItem.Click
        ' Two menu items lead to ShowImgFile, and two lead to HideImgFile, so either menu offers
        ' hiding and showing.
        ShowImgFile()
    End Sub
    Private Sub OptHideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptHideToolStripMenuItem.Click
        HideImgFile()
    End Sub
    Private Sub OptHideToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptHideToolStripMenuItem1.Click
        HideImgFile()
    End Sub
    Private Sub OptUnHideToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptUnHideToolStripMenuItem1.Click
        ShowImgFile()
    End Sub
    Private Sub btnRefreshStorages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshStorages.Click
        ' Works the same as the refresh-drives menu item.
        GetDrivers()
    End Sub




#End Region


End Class
