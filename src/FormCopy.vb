''' <summary>
''' Lets the user pick a target drive and folder, optionally create a folder there, and start the
''' copy of selected images. Loading clears the inputs and fills the drive list. Choosing a drive
''' sets DrivePathHDD2 and targetfNew, and each folder click extends targetfNew before the file list
''' reloads, so the navigation helpers and the copy share those two fields.
''' </summary>
Public Class FormCopy    

    Private Sub FormCopy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtTarget2.Text = ""
        FolderList2.Items.Clear()
        txtFolderName.Text = ""

        GetDrivers2()
    End Sub
    Private Sub DriversList2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DriversList2.SelectedIndexChanged
        DrivePathHDD2 = DriversList2.Text
        ' The path restarts at the drive root, so any folder chosen on the previous drive is
        ' dropped.
        targetfNew = DrivePathHDD2

        GetFolders2()
        LoadFilesList2()
    End Sub
    Private Sub btnHome2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome2.Click
        ' An empty targetfNew means no drive has been chosen yet, so there is nothing to go back
        ' to.
        If targetfNew <> "" Then
            NavigationBack2()  'back to home driver
        End If
    End Sub
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        GetSelectedImg()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub txtFolderName_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFolderName.KeyPress
        ' Codes are ASCII for " * / : < > ? \ |, which Windows forbids in folder names; swallowing
        ' the key keeps them out of the typed name.
        If Asc(e.KeyChar) = 34 Then e.Handled = True
        If Asc(e.KeyChar) = 42 Then e.Handled = True
        If Asc(e.KeyChar) = 47 Then e.Handled = True
        If Asc(e.KeyChar) = 58 Then e.Handled = True
        If Asc(e.KeyChar) = 60 Then e.Handled = True
        If Asc(e.KeyChar) = 62 Then e.Handled = True
        If Asc(e.KeyChar) = 63 Then e.Handled = True
        If Asc(e.KeyChar) = 92 Then e.Handled = True
        If Asc(e.KeyChar) = 124 Then e.Handled = True
    End Sub
    Private Sub btnNewFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewFolder.Click
        ' An empty name skips MakeFolder, but the box is cleared either way.
        If txtFolderName.Text <> "" Then MakeFolder()
        txtFolderName.Text = ""
    End Sub
    Private Sub FolderList2_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FolderList2.MouseClick
        txtTarget2.Text = ""
        ' While targetfNew still equals the drive text, the name is appended with no separator,
        ' and deeper paths get a backslash: with drive text "C:\", clicking "Pics" gives
        ' "C:\Pics", then "Raw" gives "C:\Pics\Raw".
        If targetfNew = DrivePathHDD2 Then
            targetfNew &= FolderList2.Text
        Else
            targetfNew &= "\" & FolderList2.Text
        End If
        LoadFilesList2()
    End Sub

End Class
