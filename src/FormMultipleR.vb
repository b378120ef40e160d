''' <summary>
''' Dialog that collects batch-rename settings and then calls MultipleRename: a base name, a start
''' index, whether the index goes right or left of the name, and a separator. Load resets every
''' input and refills both combo boxes, so each opening starts with the right-hand position and the
''' "-" separator. Clicking set names with a non-empty name locks all four inputs before calling
''' MultipleRename. An empty name only shows a warning.
''' </summary>
Public Class FormMultipleR

    Private Sub FormMultipleR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' Re-enables the inputs that btnSetNames_Click disables, so a reopened dialog is editable
        ' again.
        comboPositionI.Enabled = True
        comboSeparationI.Enabled = True
        txtMainName.Enabled = True
        txtIndexStartAt.Enabled = True
        ' Both lists are cleared before items are added, so loading the form again does not
        ' duplicate the entries.
        comboPositionI.Items.Clear()
        comboSeparationI.Items.Clear()
        txtMainName.Text = ""
        txtIndexStartAt.Value = 0
        '-------------------------------------------
        comboPositionI.Items.Add("Вдясно")
        comboPositionI.Items.Add("Вляво")
        ' Index 0 selects "Вдясно" (right), the first item added.
        comboPositionI.SelectedIndex = 0


        comboSeparationI.Items.Add("Без разделител")
        comboSeparationI.Items.Add("-")
        comboSeparationI.Items.Add("--")
        comboSeparationI.Items.Add("+")
        comboSeparationI.Items.Add("++")
        comboSeparationI.Items.Add("=")
        comboSeparationI.Items.Add("_")
        comboSeparationI.Items.Add("%")
        comboSeparationI.Items.Add("#")
        comboSeparationI.Items.Add("@")
        comboSeparationI.Items.Add("~")
        comboSeparationI.Items.Add("$")
        ' Index 1 makes "-" the default separator; index 0 is the no-separator choice.
        comboSeparationI.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Key strokes for the nine characters below are dropped; Backspace and other keys still pass.
    ''' </summary>
    Private Sub txtMainName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMainName.KeyPress
        ' Asc turns the typed character into its code. Setting Handled stops that character from
        ' reaching the box.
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

    Private Sub btnSetNames_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetNames.Click
        ' An empty name is refused with a warning, and the inputs stay editable.
        If txtMainName.Text <> "" Then
            txtMainName.Enabled = False
            txtIndexStartAt.Enabled = False
            comboPositionI.Enabled = False
            comboSeparationI.Enabled = False

            ' The inputs stay disabled after this call; only the next Load enables them again.
            MultipleRename()

        Else
            MsgBox("Няма зададено име!", MsgBoxStyle.Exclamation, "PicsCopyManager")
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
