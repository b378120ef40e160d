' Browses folders and image files on local drives, shows one image with its size and resolution,
' and copies, renames, hides or un-hides the chosen files. Two windows are served: the main window
' walks the folder in targetf, and the copy window walks a destination folder in targetfNew, each
' from its own drive root. Every routine reads and writes the shared module fields and the forms'
' controls directly, so the fields act as the state passed between calls. Listing goes through
' SetImageType, which sets ImageTypes and calls RefreshNavigation to fill both file lists. Opening
' an image sets targetImage, which the save and attribute routines then rely on.
Imports System
Imports System.IO
Module Module1

    ''' <summary>
    ''' Holds the number of listed files that is shown in the status bar, and is set again on each
    ''' refresh.
    ''' </summary>
    Public CountFiles As String = 0
    Public CountSpecificFiles As String = 0
    ''' <summary>
    ''' Root of the drive chosen in the main window, such as "C:\", which ends in a backslash; the
    ''' path-joining code tests against it to avoid doubling that backslash.
    ''' </summary>
    Public DrivePathHDD As String
    Public DrivePathHDD2 As String
    ''' <summary>
    ''' Current folder of the main window; image paths, renames and copy sources are all built from
    ''' it.
    ''' </summary>
    Public targetf As String
    Public targetfBef As String
    Public targetImage As String
    ''' <summary>
    ''' Destination folder of the copy window, and the folder in which new folders are made.
    ''' </summary>
    Public targetfNew As String
    ''' <summary>
    ''' File pattern passed to GetFiles, such as "*.png", and set only by SetImageType.
    ''' </summary>
    Public ImageTypes As String
    ''' <summary>
    ''' Zoom size in pixels, applied to both the width and the height of the picture box.
    ''' </summary>
    Public ZoomValue As String
    Public PicBoxLocY As String
    Public PicBoxLocX As String
    Public ImageHeight As String
    Public ImageWidth As String
    Public ImageDpiVertical As String
    Public ImageDpiHorizontal As String
    Public SizeFileFull As String
    Public ImagePath As String
    Public targetToCopy As String
    Public targetFromCopy As String
    Public CountImage As Double
    Public Selected As Boolean
    ''' <summary>
    ''' Two independent cursors into FileList, reset by RefreshNavigation: previous starts past the
    ''' last item and counts down, while forward starts before the first item and counts up.
    ''' </summary>
    Public previous As Double = 0
    Public forward As Double = 0

    '====================================================
    '            Get Drivers - Main Window
    '====================================================

    Function GetDrivers() As Integer
        ' Each entry is a drive root name, such as "C:\", which later becomes DrivePathHDD.
        Form1.DriversList.Items.Clear()
        For Each dr As DriveInfo In DriveInfo.GetDrives()
            Form1.DriversList.Items.Add(dr.Name)
        Next
    End Function

    '====================================================
    '            Get Drivers - FormCopy Window
    '====================================================

    Function GetDrivers2() As Integer
        ' Does the same as GetDrivers, but for the copy window's drive list.
        FormCopy.DriversList2.Items.Clear()
        For Each dr As DriveInfo In DriveInfo.GetDrives()
            FormCopy.DriversList2.Items.Add(dr.Name)
        Next
    End Function

    '====================================================
    '           Get Folders list - Main Folders
    '====================================================

    Function GetFolders() As Integer
        ' Runs only once a drive has been picked, because DrivePathHDD would otherwise have no
        ' root to list.
        If Form1.DriversList.Text = "" Then
        Else
            ' An error such as a drive that is not ready skips the failing step, so the folder
            ' list is left cleared rather than raising a message.
            On Error Resume Next
            Form1.FolderList.Items.Clear()
            Dim di As DirectoryInfo
            Dim diA() As DirectoryInfo
            Dim dri As DirectoryInfo
            di = New DirectoryInfo(DrivePathHDD)
            diA = di.GetDirectories
            For Each dri In diA
                Form1.FolderList.Items.Add(dri.Name)
            Next dri
        End If
    End Function

    '====================================================
    '        Get Folders list - FormCopy Folders
    '====================================================

    Function GetFolders2() As Integer
        If FormCopy.DriversList2.Text = "" Then
        Else
            ' An error here, as in GetFolders, leaves the copy window's folder list cleared.
            On Error Resume Next
            FormCopy.FolderList2.Items.Clear()
            Dim di As DirectoryInfo
            Dim diA() As DirectoryInfo
            Dim dri As DirectoryInfo
            di = New DirectoryInfo(DrivePathHDD2)
            diA = di.GetDirectories
            For Each dri In diA
                FormCopy.FolderList2.Items.Add(dri.Name)
            Next dri
        End If
    End Function

    '====================================================
    '              Select file extension type
    '====================================================

    Function SetImageType() As Integer
        ' Index 0 stands for all image types, and indexes 1 to 6 stand for one extension each.
        Select Case Form1.FileTypeList.SelectedIndex
            Case 0
                ' RefreshNavigation does not clear the lists while index 0 is selected, so each of
                ' the six passes adds its own matches and the lists end up holding all six types.
                ' Callers must therefore clear FileList and FileList2 before they call this.
                Dim i As Integer
                For i = 0 To 5
                    If i = 0 Then
                        ImageTypes = "*.jpg"
                        Call RefreshNavigation()
                    End If
                    If i = 1 Then
                        ImageTypes = "*.jpeg"
                        Call RefreshNavigation()
                    End If
                    If i = 2 Then
                        ImageTypes = "*.png"
                        Call RefreshNavigation()
                    End If
                    If i = 3 Then
                        ImageTypes = "*.gif"
                        Call RefreshNavigation()
                    End If
                    If i = 4 Then
                        ImageTypes = "*.tif"
                        Call RefreshNavigation()
                    End If
                    If i = 5 Then
                        ImageTypes = "*.bmp"
                        Call RefreshNavigation()
                    End If
                Next
            Case 1
                ImageTypes = "*.jpg"
                Call RefreshNavigation()
            Case 2
                ImageTypes = "*.jpeg"
                Call RefreshNavigation()
            Case 3
                ImageTypes = "*.png"
                Call RefreshNavigation()
            Case 4
                ImageTypes = "*.gif"
                Call RefreshNavigation()
            Case 5
                ImageTypes = "*.tif"
                Call RefreshNavigation()
            Case 6
                ImageTypes = "*.bmp"
                Call RefreshNavigation()
        End Select
    End Function

    '====================================================
    '               Load files in FileList
    '====================================================

    Function LoadFilesList() As Integer
        On Error Resume Next
        ' Fills the file lists for targetf first, and then replaces the folder list with targetf's
        ' subfolders.
        SetImageType()
        Dim di As DirectoryInfo
        Dim diA() As DirectoryInfo
        Dim dir As DirectoryInfo
        ' A path that does not exist leaves the folder list and the path box as they were.
        If IO.Directory.Exists(targetf) Then
            Form1.FolderList.Items.Clear()
            di = New DirectoryInfo(targetf)
            diA = di.GetDirectories
            For Each dir In diA
                Form1.FolderList.Items.Add(dir.Name)
            Next dir
            Form1.txtTarget.Text = targetf
        End If
    End Function

    '====================================================
    '           Load files in FileList - FormCopy
    '====================================================

    Function LoadFilesList2() As Integer
        ' Unlike LoadFilesList, this lists only folders, since the copy window chooses a
        ' destination and not files.
        If IO.Directory.Exists(targetfNew) Then
            FormCopy.FolderList2.Items.Clear()
            Dim di As DirectoryInfo
            Dim diA() As DirectoryInfo
            Dim dir As DirectoryInfo

            di = New DirectoryInfo(targetfNew)
            diA = di.GetDirectories
            For Each dir In diA
                FormCopy.FolderList2.Items.Add(dir.Name)
            Next dir
            FormCopy.txtTarget2.Text = targetfNew
        End If
    End Function

    '====================================================
    'Open image, Show image, Get dimmension, Get rez, Get size
    '====================================================

    Function OpenImage() As Integer
        On Error Resume Next
        ' DrivePathHDD is a drive name such as "C:\", which already ends in a backslash, so a
        ' second one is added only below the drive root. For example "D:\Photos" gives
        ' "D:\Photos\a.jpg", and "D:\" gives "D:\a.jpg".
        If targetf <> DrivePathHDD Then
            targetImage = targetf & "\" & Form1.FileList.Text
        Else
            targetImage = targetf & Form1.FileList.Text
        End If
        ' The box is reset to its base size for each image, so an earlier zoom does not carry
        ' over.
        Form1.PictureBox1.Width = 420
        Form1.PictureBox1.Height = 385
        ' An empty targetf means no folder is open, so the picture is removed; a missing file
        ' leaves the previous picture in place.
        If targetf <> "" Then
            If IO.File.Exists(targetImage) Then
                ' The image reads its stream for as long as it lives, so the file is read into
                ' memory, which stays open, and the file is left free to be saved over.
                Dim fs As New MemoryStream(File.ReadAllBytes(targetImage))
                Dim img As Image
                img = Image.FromStream(fs)
                Form1.PictureBox1.Image = img

                Dim attr As System.IO.FileAttributes
                attr = IO.File.GetAttributes(targetImage)

                ' The Hidden flag is tested on its own, so any other attributes the file has do
                ' not affect the label.
                If (attr And FileAttributes.Hidden) = FileAttributes.Hidden Then
                    Form1.lblImageIsHidden.Visible = True
                Else
                    Form1.lblImageIsHidden.Visible = False
                End If
                ImageHeight = img.Size.Height
                ImageWidth = img.Size.Width
                ImageDpiVertical = img.VerticalResolution
                ImageDpiHorizontal = img.HorizontalResolution
                ' The zoom slider runs from the base width to twice that: with a box 420 wide,
                ' from 420 to 840.
                Form1.TrackBar1.Minimum = Form1.PictureBox1.Width
                Form1.TrackBar1.Maximum = Form1.PictureBox1.Width * 2
                Call SetInfo()
            Else
                Exit Function
            End If
        Else
            Form1.PictureBox1.Image = Nothing
        End If
    End Function

    '====================================================
    '                 Navigation Previous Folder
    '====================================================

    Function NavigationBack() As Integer
        ' Moves up one folder by cutting at the last backslash. "D:\Photos\2020" becomes
        ' "D:\Photos", and "D:\Photos" becomes "D:", which the second test turns back into "D:\".
        ' At the root "D:\", the cut gives "D:" and the second test restores "D:\", so going back
        ' from the root stays there.
        On Error Resume Next
        If targetf & "\" <> DrivePathHDD Then
            Dim iCurPos As Integer = targetf.LastIndexOf("\")
            targetf = targetf.Substring(0, iCurPos)
        End If
        If targetf & "\" = DrivePathHDD Then
            targetf = DrivePathHDD
        End If
        Form1.txtTarget.Text = targetf
        ' Both file lists are cleared here because LoadFilesList refills them without clearing
        ' when all types are selected.
        Form1.FileList.Items.Clear()
        Form1.FileList2.Items.Clear()
        Call LoadFilesList()
    End Function

    '====================================================
    '         Navigation Previous Folder - FormCopy
    '====================================================

    Function NavigationBack2() As Integer
        On Error Resume Next
        ' Follows the same steps as NavigationBack, but for targetfNew against DrivePathHDD2.
        If targetfNew & "\" <> DrivePathHDD2 Then
            Dim iCurPos As Integer = targetfNew.LastIndexOf("\")
            targetfNew = targetfNew.Substring(0, iCurPos)
        End If
        If targetfNew & "\" = DrivePathHDD2 Then
            targetfNew = DrivePathHDD2
        End If
        FormCopy.txtTarget2.Text = targetfNew
        Call LoadFilesList2()

    End Function

    '====================================================
    '           Refresh Navigation - Load all files
    '====================================================

    Function RefreshNavigation() As Integer
        On Error Resume Next
        ' With all types selected, SetImageType calls this six times and the lists have to build
        ' up, so they are cleared only for a single type.
        If Form1.FileTypeList.SelectedIndex = 0 Then
        Else
            Form1.FileList.Items.Clear()
            Form1.FileList2.Items.Clear()
        End If

        Dim di As New DirectoryInfo(targetf)
        Dim aryFi As FileInfo() = di.GetFiles(ImageTypes)
        Dim fi As FileInfo
        For Each fi In aryFi
            Form1.FileList.Items.Add(fi.Name)
            Form1.FileList2.Items.Add(fi.Name)
        Next
        ' Both cursors are reset so that the first Next opens item 0 and the first Previous opens
        ' the last item. For three files, Next gives 0, 1, 2 and Previous gives 2, 1, 0.
        forward = -1
        previous = Form1.FileList.Items.Count
        CountFiles = Form1.FileList.Items.Count
        Form1.ToolStripStatusLabel2.Text = CountFiles
    End Function

    '====================================================
    '              Zoom to Picture from ZoomValue
    '====================================================

    Function PicZoom() As Integer
        ' Both sides get the same value, so the box is square whatever the image's own shape.
        Form1.PictureBox1.Width = ZoomValue
        Form1.PictureBox1.Height = ZoomValue
    End Function

    '====================================================
    '          Set info widget - Get size, Set size
    '====================================================

    Function SetInfo() As Integer
        Form1.lblFile.Text = targetImage
        Form1.lblDimension.Text = "Широчина: " & ImageWidth & " @ Височина: " & ImageHeight
        Form1.lblDpiW.Text = "Вертикална резолюция: " & ImageDpiVertical
        Form1.lblDpiH.Text = "Хоризонтална резолюция: " & ImageDpiHorizontal
        ' Builds the same path as OpenImage, so that the file size is read from the file that is
        ' shown.
        If targetf <> DrivePathHDD Then
            ImagePath = targetf & "\" & Form1.FileList.Text
        Else
            ImagePath = targetf & Form1.FileList.Text
        End If
        If File.Exists(ImagePath) Then
            Dim info As FileInfo = New FileInfo(ImagePath)
            Dim siz As Long = info.Length
            ' The byte count is kept as text and compared as a number below, then replaced by the
            ' rounded value in the chosen unit.
            SizeFileFull = siz.ToString()
            ' For example, 5000 bytes gives 5000 / 1024 = 4.88 KB; the later tests compare against
            ' the new, smaller value and do not change it again.
            If SizeFileFull < 1024 * 1024 Then
                SizeFileFull = SizeFileFull / 1024
                SizeFileFull = FormatNumber(SizeFileFull, 2)
                Form1.lblSize.Text = SizeFileFull & " KB"
            End If
            ' For example, 2,500,000 bytes gives 2,500,000 / 1,048,576 = 2.38 MB.
            If SizeFileFull >= 1024 * 1024 And SizeFileFull <= 1024 * 1024 * 1024 - 1 Then
                SizeFileFull = SizeFileFull / (1024 * 1024)
                SizeFileFull = FormatNumber(SizeFileFull, 2)
                Form1.lblSize.Text = SizeFileFull & " MB"
            End If
            If SizeFileFull > 1024 * 1024 * 1024 Then
                SizeFileFull = SizeFileFull / (1024 * 1024 * 1024)
                SizeFileFull = FormatNumber(SizeFileFull, 2)
                Form1.lblSize.Text = SizeFileFull & " GB"
            End If
        End If
    End Function

    '====================================================
    '               Browse previous image
    '====================================================

    Function BrowsePicsPrev() As Integer
        ' Once previous reaches 0, the first item has been shown and further presses do nothing.
        If previous = 0 Then
        Else
            previous = previous - 1
            Form1.FileList.SelectedIndex = previous
            Call OpenImage()
        End If
    End Function

    '====================================================
    '               Browse next image
    '====================================================

    Function BrowsePicsForw() As Integer
        ' Stops at the last index: with three files, forward will not go past 2.
        If forward >= Form1.FileList.Items.Count - 1 Then
        Else
            forward = forward + 1
            Form1.FileList.SelectedIndex = forward
            Call OpenImage()
        End If
    End Function

    '====================================================
    '               Get Selected Files - FormCopy
    '====================================================

    Function GetSelectedImg() As Integer
        ' Each call counts afresh, so the message reports only the files copied by this call.
        CountImage = 0
        If targetfNew <> "" Then
            Dim i As Integer
            ' Only the items ticked in FileList2 are copied, and each one is copied from targetf
            ' into targetfNew.
            For i = 0 To Form1.FileList2.Items.Count - 1
                If Form1.FileList2.GetItemChecked(i) = True Then
                    targetFromCopy = targetf & "\" & Form1.FileList2.Items(i)
                    Dim fileName As String = Path.GetFileName(targetFromCopy)
                    targetToCopy = targetfNew & "\" & fileName
                    ' If a file of that name exists, the copy is made as "CopyOf_" plus the name,
                    ' and "CopyOf_" is put in front again for as long as that name is taken too.
                    If File.Exists(targetToCopy) = False Then
                        File.Copy(targetFromCopy, targetToCopy)
                        CountImage = CountImage + 1
                    Else
                        targetToCopy = targetfNew & "\CopyOf_" & fileName
                        ' If "a.jpg" and "CopyOf_a.jpg" are both already taken, the name grows to
                        ' "CopyOf_CopyOf_a.jpg", and so on until a free name is found.
                        Do While File.Exists(targetToCopy)
                            fileName = "CopyOf_" & fileName
                            targetToCopy = targetfNew & "\CopyOf_" & fileName
                        Loop
                        File.Copy(targetFromCopy, targetToCopy)
                        CountImage = CountImage + 1
                    End If
                End If
            Next
            If CountImage > 0 Then
                MsgBox(CountImage & " файла са копирани в папка: " & targetfNew & vbCrLf, MsgBoxStyle.Information, "ProFiles")
            End If
            ' The copy window is closed even when nothing was copied. No message is shown in that
            ' case.
            FormCopy.Close()
        Else
            MsgBox("Няма избрано устройство или папка!", MsgBoxStyle.Critical, "PicsCopyManager")
        End If
    End Function

    '====================================================
    '             Check for selected files - Single
    '====================================================

    Function CheckForSelect() As Integer
        ' Stops at the first ticked item, since one is enough to open the copy window.
        Selected = False
        Dim i As Integer
        For i = 0 To Form1.FileList2.Items.Count - 1
            On Error Resume Next
            If Form1.FileList2.GetItemChecked(i) = True Then
                Selected = True
                If Selected = True Then
                    Exit For
                End If
            End If
        Next
        If Selected = True Then
            FormCopy.ShowDialog()
        Else
            MsgBox("Няма избрани файлове!" & vbCrLf & "За избор  - етикет 'ИЗБОР ЗА КОПИРАНЕ/ПРЕИМЕНУВАНЕ'.", MsgBoxStyle.Exclamation, "PicsCopyManager")
        End If
    End Function

    '====================================================
    '            Check for selected images - Multipile
    '====================================================

    Function CheckForSelect2() As Integer
        Dim i As Integer
        ' Counting stops at two, because group renaming only needs to know that at least two items
        ' are ticked.
        Dim CountI As Double = 0
        For i = 0 To Form1.FileList2.Items.Count - 1
            On Error Resume Next
            If Form1.FileList2.GetItemChecked(i) = True Then
                CountI = CountI + 1
                If CountI = 2 Then
                    Exit For
                End If
            End If
        Next
        If CountI >= 2 Then
            ' When CheckBox1 is ticked, the user has to confirm renaming every file before the
            ' group rename window opens.
            If Form1.CheckBox1.Checked = True Then
                Select Case MsgBox("Избрани са всички файлове! " & vbCrLf & "Да се преименуват ли всички ?", vbYesNo, "PicsCopyManager")
                    Case MsgBoxResult.Yes
                        FormMultipleR.ShowDialog()
                    Case MsgBoxResult.No
                        Exit Select
                End Select
            Else
                FormMultipleR.ShowDialog()
            End If
        Else
            MsgBox("Няма избрани файлове или не са избрани минимум 2 файла за групово преименуване !!" & vbCrLf & "За избор  - етикет 'ИЗБОР ЗА КОПИРАНЕ/ПРЕИМЕНУВАНЕ'.", MsgBoxStyle.Exclamation, "PicsCopyManager")
        End If
    End Function

    '====================================================
    '               Make Folder - FormCopy
    '====================================================

    Function MakeFolder() As Integer
        ' A folder name that is already taken shows the warning label and leaves targetfNew
        ' unchanged.
        On Error Resume Next
        If targetfNew <> "" Then
            If My.Computer.FileSystem.DirectoryExists(targetfNew & "\" & FormCopy.txtFolderName.Text) = True Then
                FormCopy.lblExistingFolder.Visible = True
            Else
                MkDir(targetfNew & "\" & FormCopy.txtFolderName.Text)
                ' After a folder is made, the window moves into it, so a copy that follows lands
                ' there.
                targetfNew = targetfNew & "\" & FormCopy.txtFolderName.Text
                Call LoadFilesList2()
                FormCopy.lblExistingFolder.Visible = False
            End If
        End If
    End Function

    '====================================================
    '           Rename Single File - FormRename
    '====================================================

    Function RenameFile() As Integer
        Dim OldName As String
        Dim ExtName As String
        Dim NewName As String
        ' The old extension is kept, so the user types only the base name: "trip" for "a.jpg"
        ' gives "trip.jpg".
        OldName = targetf & "\" & Form1.FileList.Text
        ExtName = System.IO.Path.GetExtension(OldName)
        NewName = FormRename.txtSetNewName.Text & ExtName
        If System.IO.File.Exists(OldName) = True Then
            If System.IO.File.Exists(targetf & "\" & NewName) = False Then
                ' RenameFile takes a bare name, so the file stays in targetf.
                My.Computer.FileSystem.RenameFile(OldName, NewName)
                ' The lists are cleared before the reload so that the old name does not stay
                ' listed when all types are shown.
                Form1.FileList.Items.Clear()
                Form1.FileList2.Items.Clear()
                Call SetImageType()
                FormRename.Close()
            Else
                ' A name that is already taken shows the warning label and leaves the rename
                ' window open.
                FormRename.lblExistingFile.Visible = True
            End If
        End If
    End Function

    '====================================================
    '             Rename Multiple Files - FormMultiple
    '====================================================

    Function MultipleRename() As Integer
        Dim NewName, Separation As String
        On Error Resume Next
        Select Case FormMultipleR.comboSeparationI.SelectedIndex
            Case 0
                Separation = ""
            Case 1
                Separation = "-"
            Case 2
                Separation = "--"
            Case 3
                Separation = "+"
            Case 4
                Separation = "++"
            Case 5
                Separation = "="
            Case 6
                Separation = "_"
            Case 7
                Separation = "%"
            Case 8
                Separation = "#"
            Case 9
                Separation = "@"
            Case 10
                Separation = "~"
            Case 11
                Separation = "$"
        End Select
        ' Starts one below the chosen index because the counter is raised before each use, so the
        ' first ticked file gets the start value itself.
        Dim CountI2 As Double = FormMultipleR.txtIndexStartAt.Value - 1
        Dim i As Integer
        ' Only ticked files advance the counter. With start 1, name "trip" and separator "-",
        ' position 0 gives "trip-1.jpg" and "trip-2.png", while position 1 gives "1-trip.jpg".
        For i = 0 To Form1.FileList2.Items.Count - 1
            If Form1.FileList2.GetItemChecked(i) = True Then
                CountI2 = CountI2 + 1
                Dim OldName As String = targetf & "\" & Form1.FileList2.Items(i)
                Dim ExtName As String = System.IO.Path.GetExtension(OldName)
                If FormMultipleR.comboPositionI.SelectedIndex = 0 Then
                    NewName = FormMultipleR.txtMainName.Text & Separation & CountI2 & ExtName
                End If
                If FormMultipleR.comboPositionI.SelectedIndex = 1 Then
                    NewName = CountI2 & Separation & FormMultipleR.txtMainName.Text & ExtName
                End If
                If File.Exists(OldName) Then
                    If System.IO.File.Exists(targetf & "\" & NewName) = False Then
                        My.Computer.FileSystem.RenameFile(OldName, NewName)
                    Else
                        ' A name that is already taken gets "NewRenamed-" put in front once; this
                        ' prefix is not checked against existing names.
                        My.Computer.FileSystem.RenameFile(OldName, "NewRenamed-" & NewName)
                    End If
                End If
            End If
        Next
        ' The lists are reloaded so that they show the new names, and the window then closes.
        Form1.FileList.Items.Clear()
        Form1.FileList2.Items.Clear()
        Call SetImageType()
        FormMultipleR.Close()
    End Function

    '====================================================
    '                Image Save - Single
    '====================================================

    Function ImageSave() As Integer
        ' An empty targetImage means no image has been opened yet, so there is nothing to save.
        If targetImage = "" Then
        Else
            If File.Exists(targetImage) Then
                ' The image is written back over the file it was opened from. Image.Save hands the
                ' path to native code, so it gets the system's own separator.
                Form1.PictureBox1.Image.Save(targetImage.Replace("\", Path.DirectorySeparatorChar))
            End If
        End If
    End Function

    '====================================================
    '            Image File - Hide file attribute
    '====================================================

    Function HideImgFile() As Integer
        ' No image has been opened yet, or it has been renamed since.
        If File.Exists(targetImage) = False Then Exit Function
        ' OR-ing in Hidden keeps any other attributes the file already has.
        Dim fsyImg = My.Computer.FileSystem.GetFileInfo(targetImage)
        fsyImg.Attributes = fsyImg.Attributes Or IO.FileAttributes.Hidden
    End Function

    '====================================================
    '            Image File - Show file attribute
    '====================================================

    Function ShowImgFile() As Integer
        If File.Exists(targetImage) = False Then Exit Function
        ' Setting Normal clears every attribute, not only Hidden, so a read-only file also loses
        ' its read-only flag.
        File.SetAttributes(targetImage, FileAttributes.Normal)
    End Function

End Module
