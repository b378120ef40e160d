<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Форм-а заменя Dispose, за да изчисти списъка от компоненти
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

    'Необходима за Windows форм дизайнера
    Private components As System.ComponentModel.IContainer

    'ЗАБЕЛЕЖКА: следваща процедура е необходима за Windows Форм дизайнера
    'Може да се променя като се използва Windows Form дизайнер.  
    'Не я модифицирайте в редактора за програмен код.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DriversList = New System.Windows.Forms.ComboBox()
        Me.FolderList = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FileList = New System.Windows.Forms.ListBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.FileTypeList = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FileTypeList2 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.FileList2 = New System.Windows.Forms.CheckedListBox()
        Me.btnCopyAs = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.lblFile = New System.Windows.Forms.Label()
        Me.lblSize = New System.Windows.Forms.Label()
        Me.lblDimension = New System.Windows.Forms.Label()
        Me.txtTarget = New System.Windows.Forms.TextBox()
        Me.BtnHome = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblImageIsHidden = New System.Windows.Forms.Label()
        Me.ZoomToolStripMenuItem1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Zoom100ToolStripMenuItem1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Zoom200ToolStripMenuItem2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Zoom75ToolStripMenuItem3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Zoom50ToolStripMenuItem4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Zoom25ToolStripMenuItem5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MnuMainMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuRefreshDriversToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuMultipleCopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuMultipleRenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MnuAboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblDpiW = New System.Windows.Forms.Label()
        Me.lblDpiH = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OptRenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.OptSHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptUnHideToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptHideToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnmultipleRename = New System.Windows.Forms.Button()
        Me.btnRotate270 = New System.Windows.Forms.Button()
        Me.btnRotate90 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OptUnHideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptHideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnRefreshStorages = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.ZoomToolStripMenuItem1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Устройство (Storage):"
        '
        'DriversList
        '
        Me.DriversList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DriversList.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DriversList.FormattingEnabled = True
        Me.DriversList.Location = New System.Drawing.Point(131, 34)
        Me.DriversList.Name = "DriversList"
        Me.DriversList.Size = New System.Drawing.Size(84, 21)
        Me.DriversList.TabIndex = 1
        '
        'FolderList
        '
        Me.FolderList.FormattingEnabled = True
        Me.FolderList.Location = New System.Drawing.Point(14, 100)
        Me.FolderList.Name = "FolderList"
        Me.FolderList.Size = New System.Drawing.Size(251, 121)
        Me.FolderList.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Изобр. тип:"
        '
        'FileList
        '
        Me.FileList.FormattingEnabled = True
        Me.FileList.HorizontalScrollbar = True
        Me.FileList.Location = New System.Drawing.Point(6, 31)
        Me.FileList.Name = "FileList"
        Me.FileList.ScrollAlwaysVisible = True
        Me.FileList.Size = New System.Drawing.Size(230, 212)
        Me.FileList.TabIndex = 9
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(15, 233)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(250, 285)
        Me.TabControl1.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.FileTypeList)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.FileList)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(242, 259)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Преглед"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'FileTypeList
        '
        Me.FileTypeList.BackColor = System.Drawing.Color.LightGreen
        Me.FileTypeList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FileTypeList.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.FileTypeList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FileTypeList.FormattingEnabled = True
        Me.FileTypeList.Location = New System.Drawing.Point(71, 6)
        Me.FileTypeList.Name = "FileTypeList"
        Me.FileTypeList.Size = New System.Drawing.Size(165, 21)
        Me.FileTypeList.TabIndex = 8
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.FileTypeList2)
        Me.TabPage2.Controls.Add(Me.CheckBox1)
        Me.TabPage2.Controls.Add(Me.FileList2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(242, 259)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Избор за копиране/пре-не ..."
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Изобр. тип:"
        '
        'FileTypeList2
        '
        Me.FileTypeList2.BackColor = System.Drawing.Color.LightGreen
        Me.FileTypeList2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FileTypeList2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.FileTypeList2.FormattingEnabled = True
        Me.FileTypeList2.Location = New System.Drawing.Point(71, 6)
        Me.FileTypeList2.Name = "FileTypeList2"
        Me.FileTypeList2.Size = New System.Drawing.Size(165, 21)
        Me.FileTypeList2.TabIndex = 11
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox1.Location = New System.Drawing.Point(6, 25)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(185, 17)
        Me.CheckBox1.TabIndex = 12
        Me.CheckBox1.Text = "Маркирай/Демаркирай всички"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'FileList2
        '
        Me.FileList2.FormattingEnabled = True
        Me.FileList2.HorizontalScrollbar = True
        Me.FileList2.Location = New System.Drawing.Point(6, 44)
        Me.FileList2.Name = "FileList2"
        Me.FileList2.ScrollAlwaysVisible = True
        Me.FileList2.Size = New System.Drawing.Size(230, 199)
        Me.FileList2.TabIndex = 13
        '
        'btnCopyAs
        '
        Me.btnCopyAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopyAs.Image = CType(resources.GetObject("btnCopyAs.Image"), System.Drawing.Image)
        Me.btnCopyAs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCopyAs.Location = New System.Drawing.Point(14, 520)
        Me.btnCopyAs.Name = "btnCopyAs"
        Me.btnCopyAs.Size = New System.Drawing.Size(250, 23)
        Me.btnCopyAs.TabIndex = 14
        Me.btnCopyAs.Text = "Копирай избрани от списък..."
        Me.btnCopyAs.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 579)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(714, 22)
        Me.StatusStrip1.TabIndex = 9
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(89, 17)
        Me.ToolStripStatusLabel1.Text = "Изображения: "
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(12, 17)
        Me.ToolStripStatusLabel2.Text = "-"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(5, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(420, 385)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'TrackBar1
        '
        Me.TrackBar1.Location = New System.Drawing.Point(554, 527)
        Me.TrackBar1.Maximum = 0
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(150, 45)
        Me.TrackBar1.TabIndex = 21
        Me.TrackBar1.TickFrequency = 50
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.White
        Me.btnNext.Image = CType(resources.GetObject("btnNext.Image"), System.Drawing.Image)
        Me.btnNext.Location = New System.Drawing.Point(337, 527)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(52, 45)
        Me.btnNext.TabIndex = 18
        Me.btnNext.Text = "->"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.Color.White
        Me.btnPrev.Image = CType(resources.GetObject("btnPrev.Image"), System.Drawing.Image)
        Me.btnPrev.Location = New System.Drawing.Point(274, 527)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(52, 45)
        Me.btnPrev.TabIndex = 17
        Me.btnPrev.UseVisualStyleBackColor = False
        '
        'lblFile
        '
        Me.lblFile.AutoSize = True
        Me.lblFile.Location = New System.Drawing.Point(271, 427)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(13, 13)
        Me.lblFile.TabIndex = 17
        Me.lblFile.Text = "--"
        '
        'lblSize
        '
        Me.lblSize.AutoSize = True
        Me.lblSize.Location = New System.Drawing.Point(271, 440)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(16, 13)
        Me.lblSize.TabIndex = 18
        Me.lblSize.Text = "---"
        '
        'lblDimension
        '
        Me.lblDimension.AutoSize = True
        Me.lblDimension.Location = New System.Drawing.Point(271, 453)
        Me.lblDimension.Name = "lblDimension"
        Me.lblDimension.Size = New System.Drawing.Size(16, 13)
        Me.lblDimension.TabIndex = 19
        Me.lblDimension.Text = "---"
        '
        'txtTarget
        '
        Me.txtTarget.BackColor = System.Drawing.SystemColors.Info
        Me.txtTarget.Location = New System.Drawing.Point(15, 61)
        Me.txtTarget.Name = "txtTarget"
        Me.txtTarget.ReadOnly = True
        Me.txtTarget.Size = New System.Drawing.Size(200, 20)
        Me.txtTarget.TabIndex = 2
        '
        'BtnHome
        '
        Me.BtnHome.BackColor = System.Drawing.Color.Yellow
        Me.BtnHome.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnHome.Image = CType(resources.GetObject("BtnHome.Image"), System.Drawing.Image)
        Me.BtnHome.Location = New System.Drawing.Point(221, 59)
        Me.BtnHome.Name = "BtnHome"
        Me.BtnHome.Size = New System.Drawing.Size(44, 23)
        Me.BtnHome.TabIndex = 3
        Me.BtnHome.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(189, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Папки: (отваряне с двукратен клик)"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.lblImageIsHidden)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(274, 34)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(430, 390)
        Me.Panel1.TabIndex = 23
        '
        'lblImageIsHidden
        '
        Me.lblImageIsHidden.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImageIsHidden.Location = New System.Drawing.Point(12, 252)
        Me.lblImageIsHidden.Name = "lblImageIsHidden"
        Me.lblImageIsHidden.Size = New System.Drawing.Size(404, 49)
        Me.lblImageIsHidden.TabIndex = 32
        Me.lblImageIsHidden.Text = "Това е скрит файл! " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "За да бъде с атрибут 'видим', сменете атрибутите на файла на 'видим'. (Д" & _
            "есен бутон в/у името от списъка.)"
        Me.lblImageIsHidden.Visible = False
        '
        'ZoomToolStripMenuItem1
        '
        Me.ZoomToolStripMenuItem1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Zoom100ToolStripMenuItem1ToolStripMenuItem, Me.Zoom200ToolStripMenuItem2ToolStripMenuItem, Me.Zoom75ToolStripMenuItem3ToolStripMenuItem, Me.Zoom50ToolStripMenuItem4ToolStripMenuItem, Me.Zoom25ToolStripMenuItem5ToolStripMenuItem})
        Me.ZoomToolStripMenuItem1.Name = "ZoomToolStripMenuItem1"
        Me.ZoomToolStripMenuItem1.Size = New System.Drawing.Size(234, 114)
        '
        'Zoom100ToolStripMenuItem1ToolStripMenuItem
        '
        Me.Zoom100ToolStripMenuItem1ToolStripMenuItem.Name = "Zoom100ToolStripMenuItem1ToolStripMenuItem"
        Me.Zoom100ToolStripMenuItem1ToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.Zoom100ToolStripMenuItem1ToolStripMenuItem.Text = "Zoom100ToolStripMenuItem1"
        '
        'Zoom200ToolStripMenuItem2ToolStripMenuItem
        '
        Me.Zoom200ToolStripMenuItem2ToolStripMenuItem.Name = "Zoom200ToolStripMenuItem2ToolStripMenuItem"
        Me.Zoom200ToolStripMenuItem2ToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.Zoom200ToolStripMenuItem2ToolStripMenuItem.Text = "Zoom200ToolStripMenuItem2"
        '
        'Zoom75ToolStripMenuItem3ToolStripMenuItem
        '
        Me.Zoom75ToolStripMenuItem3ToolStripMenuItem.Name = "Zoom75ToolStripMenuItem3ToolStripMenuItem"
        Me.Zoom75ToolStripMenuItem3ToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.Zoom75ToolStripMenuItem3ToolStripMenuItem.Text = "Zoom75ToolStripMenuItem3"
        '
        'Zoom50ToolStripMenuItem4ToolStripMenuItem
        '
        Me.Zoom50ToolStripMenuItem4ToolStripMenuItem.Name = "Zoom50ToolStripMenuItem4ToolStripMenuItem"
        Me.Zoom50ToolStripMenuItem4ToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.Zoom50ToolStripMenuItem4ToolStripMenuItem.Text = "Zoom50ToolStripMenuItem4"
        '
        'Zoom25ToolStripMenuItem5ToolStripMenuItem
        '
        Me.Zoom25ToolStripMenuItem5ToolStripMenuItem.Name = "Zoom25ToolStripMenuItem5ToolStripMenuItem"
        Me.Zoom25ToolStripMenuItem5ToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.Zoom25ToolStripMenuItem5ToolStripMenuItem.Text = "Zoom25ToolStripMenuItem5"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuMainMenuToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(714, 24)
        Me.MenuStrip1.TabIndex = 25
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MnuMainMenuToolStripMenuItem
        '
        Me.MnuMainMenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuRefreshDriversToolStripMenuItem, Me.ToolStripSeparator1, Me.MnuMultipleCopyToolStripMenuItem, Me.MnuMultipleRenameToolStripMenuItem, Me.ToolStripSeparator2, Me.MnuAboutToolStripMenuItem})
        Me.MnuMainMenuToolStripMenuItem.Name = "MnuMainMenuToolStripMenuItem"
        Me.MnuMainMenuToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.MnuMainMenuToolStripMenuItem.Text = "Меню"
        '
        'MnuRefreshDriversToolStripMenuItem
        '
        Me.MnuRefreshDriversToolStripMenuItem.Image = CType(resources.GetObject("MnuRefreshDriversToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MnuRefreshDriversToolStripMenuItem.Name = "MnuRefreshDriversToolStripMenuItem"
        Me.MnuRefreshDriversToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.MnuRefreshDriversToolStripMenuItem.Text = "Опресни списък у-ва (Storage)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(269, 6)
        '
        'MnuMultipleCopyToolStripMenuItem
        '
        Me.MnuMultipleCopyToolStripMenuItem.Name = "MnuMultipleCopyToolStripMenuItem"
        Me.MnuMultipleCopyToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.MnuMultipleCopyToolStripMenuItem.Text = "Копирай избрани от списък ..."
        '
        'MnuMultipleRenameToolStripMenuItem
        '
        Me.MnuMultipleRenameToolStripMenuItem.Name = "MnuMultipleRenameToolStripMenuItem"
        Me.MnuMultipleRenameToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.MnuMultipleRenameToolStripMenuItem.Text = "Групово преименуване от списък ..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(269, 6)
        '
        'MnuAboutToolStripMenuItem
        '
        Me.MnuAboutToolStripMenuItem.Name = "MnuAboutToolStripMenuItem"
        Me.MnuAboutToolStripMenuItem.Size = New System.Drawing.Size(272, 22)
        Me.MnuAboutToolStripMenuItem.Text = "За Автора"
        '
        'lblDpiW
        '
        Me.lblDpiW.AutoSize = True
        Me.lblDpiW.Location = New System.Drawing.Point(271, 466)
        Me.lblDpiW.Name = "lblDpiW"
        Me.lblDpiW.Size = New System.Drawing.Size(16, 13)
        Me.lblDpiW.TabIndex = 26
        Me.lblDpiW.Text = "---"
        '
        'lblDpiH
        '
        Me.lblDpiH.AutoSize = True
        Me.lblDpiH.Location = New System.Drawing.Point(271, 479)
        Me.lblDpiH.Name = "lblDpiH"
        Me.lblDpiH.Size = New System.Drawing.Size(16, 13)
        Me.lblDpiH.TabIndex = 27
        Me.lblDpiH.Text = "---"
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(274, 498)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(115, 23)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "Преименувай..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptRenameToolStripMenuItem, Me.ToolStripSeparator3, Me.OptSHToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(151, 54)
        '
        'OptRenameToolStripMenuItem
        '
        Me.OptRenameToolStripMenuItem.Name = "OptRenameToolStripMenuItem"
        Me.OptRenameToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.OptRenameToolStripMenuItem.Text = "Преименувай"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(147, 6)
        '
        'OptSHToolStripMenuItem
        '
        Me.OptSHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptUnHideToolStripMenuItem1, Me.OptHideToolStripMenuItem1})
        Me.OptSHToolStripMenuItem.Name = "OptSHToolStripMenuItem"
        Me.OptSHToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.OptSHToolStripMenuItem.Text = "Атрибути"
        '
        'OptUnHideToolStripMenuItem1
        '
        Me.OptUnHideToolStripMenuItem1.Name = "OptUnHideToolStripMenuItem1"
        Me.OptUnHideToolStripMenuItem1.Size = New System.Drawing.Size(167, 22)
        Me.OptUnHideToolStripMenuItem1.Text = "Направи 'Видим'"
        '
        'OptHideToolStripMenuItem1
        '
        Me.OptHideToolStripMenuItem1.Name = "OptHideToolStripMenuItem1"
        Me.OptHideToolStripMenuItem1.Size = New System.Drawing.Size(167, 22)
        Me.OptHideToolStripMenuItem1.Text = "Направи 'Скрит'"
        '
        'btnmultipleRename
        '
        Me.btnmultipleRename.Location = New System.Drawing.Point(14, 549)
        Me.btnmultipleRename.Name = "btnmultipleRename"
        Me.btnmultipleRename.Size = New System.Drawing.Size(250, 23)
        Me.btnmultipleRename.TabIndex = 15
        Me.btnmultipleRename.Text = "Групово преименуване от списък ..."
        Me.btnmultipleRename.UseVisualStyleBackColor = True
        '
        'btnRotate270
        '
        Me.btnRotate270.BackColor = System.Drawing.Color.White
        Me.btnRotate270.Image = CType(resources.GetObject("btnRotate270.Image"), System.Drawing.Image)
        Me.btnRotate270.Location = New System.Drawing.Point(407, 527)
        Me.btnRotate270.Name = "btnRotate270"
        Me.btnRotate270.Size = New System.Drawing.Size(52, 45)
        Me.btnRotate270.TabIndex = 19
        Me.btnRotate270.UseVisualStyleBackColor = False
        '
        'btnRotate90
        '
        Me.btnRotate90.BackColor = System.Drawing.Color.White
        Me.btnRotate90.Image = CType(resources.GetObject("btnRotate90.Image"), System.Drawing.Image)
        Me.btnRotate90.Location = New System.Drawing.Point(465, 527)
        Me.btnRotate90.Name = "btnRotate90"
        Me.btnRotate90.Size = New System.Drawing.Size(52, 45)
        Me.btnRotate90.TabIndex = 20
        Me.btnRotate90.UseVisualStyleBackColor = False
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptUnHideToolStripMenuItem, Me.OptHideToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(168, 48)
        '
        'OptUnHideToolStripMenuItem
        '
        Me.OptUnHideToolStripMenuItem.Name = "OptUnHideToolStripMenuItem"
        Me.OptUnHideToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.OptUnHideToolStripMenuItem.Text = "Направи 'Видим'"
        '
        'OptHideToolStripMenuItem
        '
        Me.OptHideToolStripMenuItem.Name = "OptHideToolStripMenuItem"
        Me.OptHideToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.OptHideToolStripMenuItem.Text = "Направи 'Скрит'"
        '
        'btnRefreshStorages
        '
        Me.btnRefreshStorages.Image = CType(resources.GetObject("btnRefreshStorages.Image"), System.Drawing.Image)
        Me.btnRefreshStorages.Location = New System.Drawing.Point(221, 32)
        Me.btnRefreshStorages.Name = "btnRefreshStorages"
        Me.btnRefreshStorages.Size = New System.Drawing.Size(43, 23)
        Me.btnRefreshStorages.TabIndex = 28
        Me.btnRefreshStorages.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(714, 601)
        Me.Controls.Add(Me.btnRefreshStorages)
        Me.Controls.Add(Me.btnmultipleRename)
        Me.Controls.Add(Me.lblDpiH)
        Me.Controls.Add(Me.btnRotate90)
        Me.Controls.Add(Me.btnRotate270)
        Me.Controls.Add(Me.lblDpiW)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.BtnHome)
        Me.Controls.Add(Me.txtTarget)
        Me.Controls.Add(Me.lblSize)
        Me.Controls.Add(Me.lblFile)
        Me.Controls.Add(Me.lblDimension)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.FolderList)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.DriversList)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCopyAs)
        Me.Controls.Add(Me.btnPrev)
        Me.Controls.Add(Me.btnNext)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PicsCopyManager 1.0"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ZoomToolStripMenuItem1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DriversList As System.Windows.Forms.ComboBox
    Friend WithEvents FolderList As System.Windows.Forms.ListBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents FileList As System.Windows.Forms.ListBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents FileList2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents btnCopyAs As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents FileTypeList As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents FileTypeList2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblFile As System.Windows.Forms.Label
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents lblDimension As System.Windows.Forms.Label
    Friend WithEvents txtTarget As System.Windows.Forms.TextBox
    Friend WithEvents BtnHome As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ZoomToolStripMenuItem1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Zoom100ToolStripMenuItem1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Zoom200ToolStripMenuItem2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Zoom75ToolStripMenuItem3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Zoom50ToolStripMenuItem4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Zoom25ToolStripMenuItem5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblDpiW As System.Windows.Forms.Label
    Friend WithEvents MnuMainMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblDpiH As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MnuAboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OptRenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuRefreshDriversToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnmultipleRename As System.Windows.Forms.Button
    Friend WithEvents MnuMultipleCopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuMultipleRenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnRotate270 As System.Windows.Forms.Button
    Friend WithEvents btnRotate90 As System.Windows.Forms.Button
    Friend WithEvents lblImageIsHidden As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OptUnHideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptHideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OptSHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptUnHideToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptHideToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnRefreshStorages As System.Windows.Forms.Button

End Class
