Imports System.Drawing.Imaging
Imports PicsCopyManager

''' <summary>The main window's jobs: browsing, viewing, zoom, rotation, attributes, drives.</summary>
Public Class MainWindowTests
    Inherits FormTest

    <Fact>
    Sub StartFillsBothTypeListsAlikeAndTheDriveList()
        ' Both type lists hold the same seven entries with the first chosen, and the drive list
        ' also holds a "/" entry.
        Dim types = Main.FileTypeList.Items.Cast(Of String)().ToArray()
        Assert.Equal(7, types.Length)
        Assert.Equal(types, Main.FileTypeList2.Items.Cast(Of String)().ToArray())
        Assert.Equal(0, Main.FileTypeList.SelectedIndex)
        Assert.Equal(0, Main.FileTypeList2.SelectedIndex)
        Assert.Contains("/", Main.DriversList.Items.Cast(Of String)())
    End Sub

    <Fact>
    Sub ChoosingADriveListsItsRootFoldersByNameAndItsImages()
        ChooseDrive()
        ' The folder order is sorted here, so only the names are checked.
        Assert.Equal({"other", "pics"}, Main.FolderList.Items.Cast(Of String)().OrderBy(Function(n) n).ToArray())
        ' Only images are listed, so only top.jpg shows at the root.
        Assert.Equal({"top.jpg"}, Main.FileList.Items.Cast(Of String)().ToArray())
        Assert.Equal(Drive, Main.txtTarget.Text)
    End Sub

    <Fact>
    Sub OpeningFoldersTwoLevelsDownShowsTheirSubfoldersImagesAndCount()
        OpenFolders("pics")
        Assert.Equal({"sub"}, Main.FolderList.Items.Cast(Of String)().ToArray())
        ' pics holds six images and notes.txt, so FileList2 and the status label count six,
        ' leaving the text file out.
        Assert.Equal(6, Main.FileList2.Items.Count)
        Assert.Equal("6", Main.ToolStripStatusLabel2.Text)
        Main.FolderList.SelectedItem = "sub"
        Raise(Main.FolderList, "OnDoubleClick", EventArgs.Empty)
        ' The path joins "pics" and "sub" with one backslash and has no trailing one.
        Assert.Equal(Drive & "pics\sub", Main.txtTarget.Text)
        Assert.Equal({"s.jpg"}, Main.FileList.Items.Cast(Of String)().ToArray())
        Assert.Equal({"s.jpg"}, Main.FileList2.Items.Cast(Of String)().ToArray())
    End Sub

    <Fact>
    Sub HomeButtonGoesBackOneFolder()
        OpenFolders("pics", "sub")
        Main.BtnHome.PerformClick()
        ' Below the root, targetf is a folder path with no trailing backslash.
        Assert.Equal(Drive & "pics", targetf)
        Assert.Equal({"sub"}, Main.FolderList.Items.Cast(Of String)().ToArray())
        Assert.Equal(6, Main.FileList.Items.Count)
    End Sub

    <Fact>
    Sub GoingBackStopsAtTheDriveRootWithItsBackslash()
        OpenFolders("pics")
        Main.BtnHome.PerformClick()
        ' At the root, going back keeps Drive with its backslash, and a second click stays there.
        Assert.Equal(Drive, targetf)
        Main.BtnHome.PerformClick()
        Assert.Equal(Drive, targetf)
        Assert.Equal({"top.jpg"}, Main.FileList.Items.Cast(Of String)().ToArray())
    End Sub

    <Fact>
    Sub TypeChosenInTheSecondListFiltersBothFileLists()
        OpenFolders("pics")
        ' Choosing in the second list moves the first list to the same index, and both file lists
        ' are filtered to that type.
        Main.FileTypeList2.SelectedIndex = 3
        Assert.Equal(3, Main.FileTypeList.SelectedIndex)
        Assert.Equal({"c.png"}, Main.FileList.Items.Cast(Of String)().ToArray())
        Assert.Equal({"c.png"}, Main.FileList2.Items.Cast(Of String)().ToArray())
    End Sub

    <Fact>
    Sub AllTypesAddsUpEveryKindAndTheSecondListFollows()
        OpenFolders("pics")
        ' Index 6 leaves only the bitmap. Index 0 gathers all six kinds, and the second list
        ' follows. The order is sorted before comparing, since the list order is not checked.
        Main.FileTypeList.SelectedIndex = 6
        Assert.Equal({"f.bmp"}, Main.FileList.Items.Cast(Of String)().ToArray())
        Main.FileTypeList.SelectedIndex = 0
        Assert.Equal(0, Main.FileTypeList2.SelectedIndex)
        Assert.Equal({"a.jpg", "b.jpeg", "c.png", "d.gif", "e.tif", "f.bmp"}, Main.FileList.Items.Cast(Of String)().OrderBy(Function(n) n).ToArray())
    End Sub

    <Fact>
    Sub ClickingAFileShowsThePictureAndItsInfo()
        OpenFolders("pics")
        ' Another program holds the file open for reading only.
        Using held As New FileStream(Path.Combine(Root, "pics", "a.jpg"), FileMode.Open, FileAccess.Read, FileShare.Read)
            ClickFile("a.jpg")
        End Using
        Assert.NotNull(Main.PictureBox1.Image)
        Assert.Equal(Drive & "pics\a.jpg", Main.lblFile.Text)
        Assert.EndsWith(" KB", Main.lblSize.Text)
        ' The dimension label shows the width, 40, before the height, 20.
        Assert.Contains(": 40 @ ", Main.lblDimension.Text)
        Assert.EndsWith(": 20", Main.lblDimension.Text)
        Using img = Image.FromFile(Path.Combine(Root, "pics", "a.jpg"))
            Assert.EndsWith(": " & img.VerticalResolution, Main.lblDpiW.Text)
            Assert.EndsWith(": " & img.HorizontalResolution, Main.lblDpiH.Text)
        End Using
        Assert.False(Main.lblImageIsHidden.Visible)
        ' The second list's selection follows the click to a.jpg, its first item.
        Assert.Equal(0, Main.FileList2.SelectedIndex)
    End Sub

    <Fact>
    Sub SizeShowsKilobytesBelowAMegabyteAndMegabytesOrGigabytesAbove()
        ' These files are only sized with SetLength and are not real images; SetInfo reads just
        ' their lengths.
        For Each size In {51200L, 3145728L, 1610612736L}
            Using f As New FileStream(Path.Combine(Root, "pics", "z" & size & ".jpg"), FileMode.Create)
                f.SetLength(size)
            End Using
        Next
        OpenFolders("pics")
        Dim shown As New List(Of String)
        For Each name In {"z51200.jpg", "z3145728.jpg", "z1610612736.jpg"}
            Main.FileList.SelectedItem = name
            SetInfo()
            shown.Add(Main.lblSize.Text)
        Next
        ' Each length is divided by the unit that fits and shown with two decimals: 51200/1024 =
        ' 50.00 KB, 3145728/1048576 = 3.00 MB, 1610612736/1073741824 = 1.50 GB.
        Assert.Equal({"50.00 KB", "3.00 MB", "1.50 GB"}, shown)
    End Sub

    <Fact>
    Sub NextAndPreviousBrowseTheImages()
        OpenFolders("pics")
        Main.btnNext.PerformClick()
        Main.btnNext.PerformClick()
        ' After two Next clicks the selection is on index 1.
        Assert.Equal(1, Main.FileList.SelectedIndex)
        Main.btnPrev.PerformClick()
        Assert.Equal(0, Main.FileList.SelectedIndex)
        ' Browsing also refreshes the info, so lblFile ends with the name now selected.
        Assert.EndsWith(Main.FileList.Text, Main.lblFile.Text)
    End Sub

    <Fact>
    Sub BrowsingStopsAtBothEnds()
        OpenFolders("pics")
        Main.btnPrev.PerformClick()
        Main.btnNext.PerformClick()
        ' After Prev then Next the selection rests on index 5, the last of six images, and Prev at
        ' index 0 stays at 0.
        Assert.Equal(5, Main.FileList.SelectedIndex)
        Main.FileList.SelectedIndex = 0
        Main.btnPrev.PerformClick()
        Assert.Equal(0, Main.FileList.SelectedIndex)
    End Sub

    <Fact>
    Sub TrackBarZoomsThePictureBetween420And840()
        OpenFolders("pics")
        ClickFile("c.png")
        Assert.Equal(420, Main.TrackBar1.Minimum)
        Assert.Equal(840, Main.TrackBar1.Maximum)
        Main.TrackBar1.Value = 600
        ' Setting Value raises only ValueChanged, so Scroll is raised through OnScroll; the
        ' picture then becomes a square of the bar's value, though the image is 40 by 20.
        Raise(Main.TrackBar1, "OnScroll", EventArgs.Empty)
        Assert.Equal(New Size(600, 600), Main.PictureBox1.Size)
    End Sub

    <Fact>
    Sub RotatingSavesTheTurnedImageOverItsFile()
        OpenFolders("pics")
        ClickFile("a.jpg")
        Main.btnRotate90.PerformClick()
        Using img = Image.FromFile(Path.Combine(Root, "pics", "a.jpg"))
            ' A quarter turn swaps 40 by 20 into 20 by 40, and the file is saved over itself as
            ' JPEG.
            Assert.Equal(New Size(20, 40), img.Size)
            Assert.Equal(ImageFormat.Jpeg, img.RawFormat)
        End Using
        Main.btnRotate270.PerformClick()
        Using img = Image.FromFile(Path.Combine(Root, "pics", "a.jpg"))
            Assert.Equal(New Size(40, 20), img.Size)
        End Using
        ' Still six images and notes.txt, and the temp folder holds no other entry named after
        ' Root, so the rotation leaves no extra file behind.
        Assert.Equal(7, Files("pics").Length)
        Assert.DoesNotContain(Directory.GetFiles(Path.GetDirectoryName(Root)), Function(f) f.Contains(Path.GetFileName(Root)))
    End Sub

    <Fact>
    Sub FileMenusShowTheHiddenNoticeAndMakeAFileVisible()
        ' No Hidden attribute is set on this file; only its name begins with a dot, yet the notice
        ' below shows.
        Draw("pics/.h.jpg", ImageFormat.Jpeg)
        OpenFolders("pics")
        ' No image opened yet: the menus leave every file as it is.
        Main.OptHideToolStripMenuItem1.PerformClick()
        Main.OptUnHideToolStripMenuItem1.PerformClick()
        ClickFile(".h.jpg")
        Assert.True(Main.lblImageIsHidden.Visible)
        Dim a = Path.Combine(Root, "pics", "a.jpg")
        ' a.jpg is made read-only so that unhiding can be seen to clear the ReadOnly flag.
        File.SetAttributes(a, FileAttributes.ReadOnly)
        ClickFile("a.jpg")
        Assert.False(Main.lblImageIsHidden.Visible)
        ' A right-button press on the file list sets its context menu to ContextMenuStrip1.
        Raise(Main.FileList, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        Assert.Same(Main.ContextMenuStrip1, Main.FileList.ContextMenuStrip)
        Main.OptUnHideToolStripMenuItem1.PerformClick()
        Assert.Equal(0, File.GetAttributes(a) And FileAttributes.ReadOnly)
        File.SetAttributes(a, FileAttributes.ReadOnly)
        ' A right-button press on the picture sets its context menu to ContextMenuStrip2, whose
        ' hide and unhide items act on the same file.
        Raise(Main.PictureBox1, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        Assert.Same(Main.ContextMenuStrip2, Main.PictureBox1.ContextMenuStrip)
        Main.OptHideToolStripMenuItem.PerformClick()
        Main.OptUnHideToolStripMenuItem.PerformClick()
        Assert.Equal(0, File.GetAttributes(a) And FileAttributes.ReadOnly)
    End Sub

    <Fact>
    Sub CheckAllChecksAndUnchecksEveryFile()
        OpenFolders("pics")
        ' CheckBox1 checks all six items in the second list, and unchecking clears them all.
        Main.CheckBox1.Checked = True
        Assert.Equal(6, Main.FileList2.CheckedItems.Count)
        Main.CheckBox1.Checked = False
        Assert.Equal(0, Main.FileList2.CheckedItems.Count)
    End Sub

    <Fact>
    Sub MenuAndButtonRefreshTheDriveList()
        Main.DriversList.Items.Add("gone")
        ' The refresh menu rebuilds the list, so the "gone" entry added above is dropped.
        Main.MnuRefreshDriversToolStripMenuItem.PerformClick()
        Assert.DoesNotContain("gone", Main.DriversList.Items.Cast(Of String)())
        Main.DriversList.Items.Clear()
        Main.btnRefreshStorages.PerformClick()
        ' The button fills the list from DriveInfo.GetDrives, keeping its names and order.
        Assert.Equal(IO.DriveInfo.GetDrives().Select(Function(d) d.Name), Main.DriversList.Items.Cast(Of String)())
    End Sub

    <Fact>
    Sub AboutShowsTheAuthorBox()
        ' The about item opens one message box, which WithModals closes.
        Dim boxes = WithModals(Sub() Main.MnuAboutToolStripMenuItem.PerformClick())
        Assert.Equal({"PicsCopyManager"}, boxes)
    End Sub
End Class
