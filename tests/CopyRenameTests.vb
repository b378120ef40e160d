Imports PicsCopyManager
Imports PicsCopyManager.My

''' <summary>The jobs on checked or selected images: copy, rename, batch rename.</summary>
Public Class CopyRenameTests
    Inherits FormTest

    ''' <summary>
    ''' Setting SelectedItem alone only moves the selection, so the click is also raised through the
    ''' protected OnMouseClick method; the copy window acts on the folder only when that click
    ''' handler runs.
    ''' </summary>
    Private Shared Sub ClickFolder(copy As FormCopy, name As String)
        copy.FolderList2.SelectedItem = name
        Raise(copy.FolderList2, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    <Fact>
    Sub CopyWindowCopiesTheCheckedImagesIntoTheChosenFolder()
        OpenFolders("pics")
        CheckFiles("a.jpg", "c.png")
        ' The copy window comes from the program's assembly, so WithModals hands it to the lambda
        ' below; the message box it opens afterwards has no "yes" button to press and is closed.
        Dim boxes = WithModals(Sub() Main.btnCopyAs.PerformClick(),
            Sub(box)
                Dim copy = DirectCast(box, FormCopy)
                ' The copy window keeps a drive list of its own, apart from the main window's, so
                ' the temporary root is added and chosen there as ChooseDrive does on the main
                ' window.
                copy.DriversList2.Items.Add(Drive)
                copy.DriversList2.SelectedItem = Drive
                ClickFolder(copy, "pics")
                ' Only "sub" is listed after the click, so clicking a folder opens it rather than
                ' just marking it.
                Assert.Equal({"sub"}, copy.FolderList2.Items.Cast(Of String)())
                ' From pics, btnHome2 goes back to the drive root, and the target keeps the
                ' trailing backslash that Drive has.
                copy.btnHome2.PerformClick()
                Assert.Equal(Drive, copy.txtTarget2.Text)
                ClickFolder(copy, "other")
                copy.btnCopy.PerformClick()
            End Sub)
        ' The captions come in the order the boxes opened: the copy window first, then the message
        ' box shown once the copy ends.
        Assert.Equal({"Избери папка ...", "ProFiles"}, boxes)
        Assert.Equal(2, CountImage)
        Assert.Equal({"a.jpg", "c.png"}, Files("other"))
    End Sub

    <Fact>
    Sub CopyWarnsWithoutCheckedFilesOrFolderAndNamesAClashCopyOf()
        OpenFolders("pics")
        ' With nothing checked, the menu stops at a single warning box and copies nothing.
        Assert.Equal({"PicsCopyManager"}, WithModals(Sub() Main.MnuMultipleCopyToolStripMenuItem.PerformClick()))
        CheckFiles("a.jpg")
        ' GetSelectedImg is called directly with no target folder, so only the warning box opens
        ' and "other" stays empty.
        targetfNew = ""
        Assert.Equal({"PicsCopyManager"}, WithModals(Sub() GetSelectedImg()))
        Assert.Empty(Files("other"))
        targetfNew = Drive & "other"
        ' An a.jpg is placed in the target beforehand so that the copy meets a clash.
        File.Copy(Path.Combine(Root, "pics", "a.jpg"), Path.Combine(Root, "other", "a.jpg"))
        Assert.Equal({"ProFiles"}, WithModals(Sub() GetSelectedImg()))
        ' Files sorts ordinally, so "CopyOf_" (capital C) sorts before "a.jpg".
        Assert.Equal({"CopyOf_a.jpg", "a.jpg"}, Files("other"))
        Assert.Equal({"ProFiles"}, WithModals(Sub() GetSelectedImg()))
        ' On the second run CopyOf_a.jpg also exists, so the prefix is added again and no file is
        ' overwritten.
        Assert.Equal({"CopyOf_CopyOf_a.jpg", "CopyOf_a.jpg", "a.jpg"}, Files("other"))
    End Sub

    <Fact>
    Sub NewFolderSwallowsForbiddenKeysOpensTheFolderAndFlagsAnExistingName()
        ' Dispose sets the default instances to Nothing, so each test starts from a new copy
        ' window.
        Dim copy = Forms.FormCopy
        copy.Show()
        Dim colon As New KeyPressEventArgs(":"c), letter As New KeyPressEventArgs("a"c)
        ' KeyPress is raised directly so that Handled can be read back: the colon, which folder
        ' names cannot hold, is swallowed, and the letter passes.
        Raise(copy.txtFolderName, "OnKeyPress", colon)
        Raise(copy.txtFolderName, "OnKeyPress", letter)
        Assert.True(colon.Handled)
        Assert.False(letter.Handled)
        copy.DriversList2.Items.Add(Drive)
        copy.DriversList2.SelectedItem = Drive
        ClickFolder(copy, "other")
        copy.txtFolderName.Text = "new"
        ' The folder is made under the current target, "other", and then opened, so the target
        ' moves down into it.
        copy.btnNewFolder.PerformClick()
        Assert.Equal(Drive & "other\new", copy.txtTarget2.Text)
        Assert.True(Directory.Exists(Path.Combine(Root, "other", "new")))
        copy.btnHome2.PerformClick()
        copy.txtFolderName.Text = "new"
        ' After going back to "other", the same name is flagged with lblExistingFolder, and the
        ' shared targetfNew still points at "other", with no trailing backslash.
        copy.btnNewFolder.PerformClick()
        Assert.True(copy.lblExistingFolder.Visible)
        Assert.Equal(Drive & "other", targetfNew)
    End Sub

    <Fact>
    Sub RenameWindowRenamesTheSelectedImageKeepingItsExtension()
        OpenFolders("pics")
        ClickFile("a.jpg")
        Dim boxes = WithModals(Sub() Main.Button1.PerformClick(),
            Sub(box)
                Dim rename = DirectCast(box, FormRename)
                ' The current name is shown with its extension, while the new name is typed
                ' without one, and ".jpg" is added back on rename.
                Assert.Equal("a.jpg", rename.lblNowName.Text)
                rename.txtSetNewName.Text = "beach"
                rename.btnRename.PerformClick()
            End Sub)
        Assert.Equal({"Преименуване на изображение ..."}, boxes)
        Assert.Contains("beach.jpg", Files("pics"))
        Assert.DoesNotContain("a.jpg", Files("pics"))
        ' The main file list is refreshed with the new name.
        Assert.Contains("beach.jpg", Main.FileList.Items.Cast(Of String)())
    End Sub

    <Fact>
    Sub RenameWarnsWithoutASelectionIgnoresAnEmptyNameAndFlagsAnExistingOne()
        OpenFolders("pics")
        ' With no image clicked, the rename menu shows only a warning box.
        Assert.Equal({"PicsCopyManager"}, WithModals(Sub() Main.OptRenameToolStripMenuItem.PerformClick()))
        ClickFile("a.jpg")
        ' A beach.jpg is made beforehand so that the name typed below clashes.
        File.Copy(Path.Combine(Root, "pics", "a.jpg"), Path.Combine(Root, "pics", "beach.jpg"))
        Dim before = Files("pics")
        Dim rename = Forms.FormRename
        rename.Show()
        ' This first click has an empty name and changes nothing.
        rename.btnRename.PerformClick()
        rename.txtSetNewName.Text = "beach"
        rename.btnRename.PerformClick()
        Assert.True(rename.lblExistingFile.Visible)
        Assert.True(rename.Visible)
        ' On a clash the window stays open with the label shown, and the folder's files match the
        ' snapshot taken earlier.
        Assert.Equal(before, Files("pics"))
    End Sub

    <Fact>
    Sub BatchRenameNumbersTheCheckedImagesOnly()
        OpenFolders("pics")
        CheckFiles("a.jpg", "c.png")
        ' Numbering starts at 5 and follows the list order of the checked files: a.jpg becomes
        ' trip_5.jpg and c.png becomes trip_6.png. Separator index 6 yields "_".
        Dim boxes = WithModals(Sub() Main.btnmultipleRename.PerformClick(),
            Sub(box)
                Dim batch = DirectCast(box, FormMultipleR)
                batch.txtMainName.Text = "trip"
                batch.txtIndexStartAt.Value = 5
                batch.comboSeparationI.SelectedIndex = 6
                batch.btnSetNames.PerformClick()
            End Sub)
        Assert.Equal({"Групово преименуване ..."}, boxes)
        ' The unchecked images and notes.txt keep their names.
        Assert.Equal({"b.jpeg", "d.gif", "e.tif", "f.bmp", "notes.txt", "trip_5.jpg", "trip_6.png"}, Files("pics"))
    End Sub

    <Fact>
    Sub BatchRenamePutsTheNumberFirstAndMarksAClash()
        OpenFolders("pics")
        CheckFiles("a.jpg", "b.jpeg", "c.png")
        ' The b.jpeg copy already carries the name b.jpeg is given (number 2 with position index
        ' 1), so that rename clashes.
        File.Copy(Path.Combine(Root, "pics", "b.jpeg"), Path.Combine(Root, "pics", "2-x.jpeg"))
        Dim batch = Forms.FormMultipleR
        batch.Show()
        batch.txtMainName.Text = "x"
        batch.txtIndexStartAt.Value = 1
        batch.comboPositionI.SelectedIndex = 1
        ' MultipleRename is called directly instead of through the button.
        MultipleRename()
        ' The clash leaves both 2-x.jpeg and NewRenamed-2-x.jpeg, and the count still goes on to 3
        ' for c.png.
        Assert.Equal({"1-x.jpg", "2-x.jpeg", "3-x.png", "NewRenamed-2-x.jpeg"}, Files("pics").Where(Function(f) f.Contains("x.")))
        ' The checks are cleared after a batch rename.
        Assert.Equal(0, Main.FileList2.CheckedItems.Count)
        CheckFiles("1-x.jpg", "3-x.png")
        batch = Forms.FormMultipleR
        batch.Show()
        batch.txtMainName.Text = "y"
        ' The start value is not set on this window, so numbering starts at 0. Separator index 8
        ' yields "#", and the number comes after the name.
        batch.comboSeparationI.SelectedIndex = 8
        MultipleRename()
        Assert.Equal({"y#0.jpg", "y#1.png"}, Files("pics").Where(Function(f) f.StartsWith("y")))
    End Sub

    <Fact>
    Sub BatchRenameNeedsTwoCheckedImagesAsksWhenAllAreCheckedAndANameIsSet()
        OpenFolders("pics")
        CheckFiles("a.jpg")
        ' With a single checked image the menu only warns, since a batch needs two.
        Assert.Equal({"PicsCopyManager"}, WithModals(Sub() Main.MnuMultipleRenameToolStripMenuItem.PerformClick()))
        Main.CheckBox1.Checked = True
        ' Every image is checked, so the first box asks first and is answered "Yes". The batch
        ' window is then pressed with no name and closed, and a last warning box is met by a later
        ' tick.
        Dim boxes = WithModals(Sub() Main.btnmultipleRename.PerformClick(),
            Sub(box)
                DirectCast(box, FormMultipleR).btnSetNames.PerformClick()
                box.Close()
            End Sub, "Yes")
        Assert.Equal({"PicsCopyManager", "Групово преименуване ...", "PicsCopyManager"}, boxes)
        ' With no name set, nothing is renamed.
        Assert.Contains("a.jpg", Files("pics"))
    End Sub
End Class
