''' <summary>
''' Single-file rename dialog. On load it clears the new-name box and shows the current name, taken
''' from the text of the FileList control on Form1. The rename button calls RenameFile only when a
''' new name has been typed, and Cancel just closes the dialog.
''' </summary>
Public Class FormRename

    Private Sub btnRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRename.Click

        ' An empty name does nothing here: no message is shown and the dialog stays open.
        If txtSetNewName.Text <> "" Then

            RenameFile()

        End If

    End Sub

    Private Sub FormRename_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtSetNewName.Text = ""
        lblNowName.Text = My.Forms.Form1.FileList.Text

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' The same filter as the batch dialog drops the nine characters below as they are typed.
    ''' </summary>
    Private Sub txtSetNewName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSetNewName.KeyPress

        ' The checks compare Asc character codes, from 34 for the double quote to 124 for the
        ' vertical bar. Any of them sets Handled, which drops the keystroke.
        If Asc(e.KeyChar) = 34 Then e.Handled = True '"
        If Asc(e.KeyChar) = 42 Then e.Handled = True '*
        If Asc(e.KeyChar) = 47 Then e.Handled = True '/
        If Asc(e.KeyChar) = 58 Then e.Handled = True ':
        If Asc(e.KeyChar) = 60 Then e.Handled = True '<
        If Asc(e.KeyChar) = 62 Then e.Handled = True '>
        If Asc(e.KeyChar) = 63 Then e.Handled = True '?
        If Asc(e.KeyChar) = 92 Then e.Handled = True '\
        If Asc(e.KeyChar) = 124 Then e.Handled = True '|

    End Sub
End Class
