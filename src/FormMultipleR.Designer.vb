<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMultipleR
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMainName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtIndexStartAt = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.comboPositionI = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.comboSeparationI = New System.Windows.Forms.ComboBox()
        Me.btnSetNames = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.txtIndexStartAt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(1, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Задай базово име на изображенията:"
        '
        'txtMainName
        '
        Me.txtMainName.Location = New System.Drawing.Point(4, 25)
        Me.txtMainName.MaxLength = 200
        Me.txtMainName.Name = "txtMainName"
        Me.txtMainName.Size = New System.Drawing.Size(240, 20)
        Me.txtMainName.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(1, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Индекс - започни от:"
        '
        'txtIndexStartAt
        '
        Me.txtIndexStartAt.Location = New System.Drawing.Point(134, 51)
        Me.txtIndexStartAt.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.txtIndexStartAt.Name = "txtIndexStartAt"
        Me.txtIndexStartAt.Size = New System.Drawing.Size(110, 20)
        Me.txtIndexStartAt.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(1, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Позиция на индекс:"
        '
        'comboPositionI
        '
        Me.comboPositionI.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboPositionI.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.comboPositionI.FormattingEnabled = True
        Me.comboPositionI.Location = New System.Drawing.Point(134, 77)
        Me.comboPositionI.Name = "comboPositionI"
        Me.comboPositionI.Size = New System.Drawing.Size(110, 21)
        Me.comboPositionI.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(1, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Отдели индекс от име с:"
        '
        'comboSeparationI
        '
        Me.comboSeparationI.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboSeparationI.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.comboSeparationI.FormattingEnabled = True
        Me.comboSeparationI.Location = New System.Drawing.Point(134, 104)
        Me.comboSeparationI.Name = "comboSeparationI"
        Me.comboSeparationI.Size = New System.Drawing.Size(110, 21)
        Me.comboSeparationI.TabIndex = 7
        '
        'btnSetNames
        '
        Me.btnSetNames.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetNames.Location = New System.Drawing.Point(4, 131)
        Me.btnSetNames.Name = "btnSetNames"
        Me.btnSetNames.Size = New System.Drawing.Size(130, 23)
        Me.btnSetNames.TabIndex = 8
        Me.btnSetNames.Text = "ПРЕИМЕНУВАЙ!"
        Me.btnSetNames.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(169, 131)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Отказ"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'FormMultipleR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(254, 162)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSetNames)
        Me.Controls.Add(Me.comboSeparationI)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.comboPositionI)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtIndexStartAt)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtMainName)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormMultipleR"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Групово преименуване ..."
        CType(Me.txtIndexStartAt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMainName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtIndexStartAt As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents comboPositionI As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents comboSeparationI As System.Windows.Forms.ComboBox
    Friend WithEvents btnSetNames As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
