<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Name1 = New System.Windows.Forms.TextBox()
        Me.Name2 = New System.Windows.Forms.TextBox()
        Me.Name3 = New System.Windows.Forms.TextBox()
        Me.dateDay = New System.Windows.Forms.ComboBox()
        Me.dateMonth = New System.Windows.Forms.ComboBox()
        Me.dateYear = New System.Windows.Forms.ComboBox()
        Me.Addres = New System.Windows.Forms.TextBox()
        Me.PhoneN = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SexMan = New System.Windows.Forms.RadioButton()
        Me.SexWomen = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.FindData = New System.Windows.Forms.Button()
        Me.OpenFind = New System.Windows.Forms.Button()
        Me.Vuz = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ListRes = New System.Windows.Forms.ListBox()
        Me.ListFiles = New System.Windows.Forms.ListBox()
        Me.ListFind = New System.Windows.Forms.ListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.emaill = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Sister1 = New System.Windows.Forms.ComboBox()
        Me.Brother1 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.EraseData = New System.Windows.Forms.Button()
        Me.SaveData = New System.Windows.Forms.Button()
        Me.saveStatus = New System.Windows.Forms.RadioButton()
        Me.SearchStatus = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MainMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddNewPersonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MovePicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtOpenFile = New System.Windows.Forms.TextBox()
        Me.txtDataSet = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.PicSet = New System.Windows.Forms.TextBox()
        Me.AddPic = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.RemovePic = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ListPic = New System.Windows.Forms.ListBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Name1
        '
        Me.Name1.Location = New System.Drawing.Point(73, 19)
        Me.Name1.MaxLength = 20
        Me.Name1.Name = "Name1"
        Me.Name1.Size = New System.Drawing.Size(158, 20)
        Me.Name1.TabIndex = 0
        '
        'Name2
        '
        Me.Name2.Location = New System.Drawing.Point(73, 45)
        Me.Name2.MaxLength = 20
        Me.Name2.Name = "Name2"
        Me.Name2.Size = New System.Drawing.Size(158, 20)
        Me.Name2.TabIndex = 1
        '
        'Name3
        '
        Me.Name3.Location = New System.Drawing.Point(73, 71)
        Me.Name3.MaxLength = 20
        Me.Name3.Name = "Name3"
        Me.Name3.Size = New System.Drawing.Size(158, 20)
        Me.Name3.TabIndex = 2
        '
        'dateDay
        '
        Me.dateDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dateDay.DropDownWidth = 55
        Me.dateDay.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.dateDay.FormattingEnabled = True
        Me.dateDay.IntegralHeight = False
        Me.dateDay.ItemHeight = 13
        Me.dateDay.Location = New System.Drawing.Point(90, 120)
        Me.dateDay.MaxDropDownItems = 15
        Me.dateDay.Name = "dateDay"
        Me.dateDay.Size = New System.Drawing.Size(55, 21)
        Me.dateDay.TabIndex = 5
        '
        'dateMonth
        '
        Me.dateMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dateMonth.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.dateMonth.FormattingEnabled = True
        Me.dateMonth.Location = New System.Drawing.Point(152, 120)
        Me.dateMonth.Name = "dateMonth"
        Me.dateMonth.Size = New System.Drawing.Size(55, 21)
        Me.dateMonth.TabIndex = 6
        '
        'dateYear
        '
        Me.dateYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dateYear.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.dateYear.FormattingEnabled = True
        Me.dateYear.Location = New System.Drawing.Point(217, 120)
        Me.dateYear.Name = "dateYear"
        Me.dateYear.Size = New System.Drawing.Size(70, 21)
        Me.dateYear.TabIndex = 7
        '
        'Addres
        '
        Me.Addres.Location = New System.Drawing.Point(90, 147)
        Me.Addres.MaxLength = 200
        Me.Addres.Multiline = True
        Me.Addres.Name = "Addres"
        Me.Addres.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Addres.Size = New System.Drawing.Size(198, 30)
        Me.Addres.TabIndex = 8
        '
        'PhoneN
        '
        Me.PhoneN.Location = New System.Drawing.Point(90, 183)
        Me.PhoneN.MaxLength = 100
        Me.PhoneN.Name = "PhoneN"
        Me.PhoneN.Size = New System.Drawing.Size(198, 20)
        Me.PhoneN.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(2, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Име:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Пр. име:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(2, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Фамилия:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(2, 123)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 13)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Рожденна дата:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(2, 150)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 13)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Адрес:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(2, 186)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Телефон:"
        '
        'SexMan
        '
        Me.SexMan.AutoSize = True
        Me.SexMan.Location = New System.Drawing.Point(73, 97)
        Me.SexMan.Name = "SexMan"
        Me.SexMan.Size = New System.Drawing.Size(49, 17)
        Me.SexMan.TabIndex = 3
        Me.SexMan.TabStop = True
        Me.SexMan.Text = "Мъж"
        Me.SexMan.UseVisualStyleBackColor = True
        '
        'SexWomen
        '
        Me.SexWomen.AutoSize = True
        Me.SexWomen.Location = New System.Drawing.Point(128, 97)
        Me.SexWomen.Name = "SexWomen"
        Me.SexWomen.Size = New System.Drawing.Size(54, 17)
        Me.SexWomen.TabIndex = 4
        Me.SexWomen.TabStop = True
        Me.SexWomen.Text = "Жена"
        Me.SexWomen.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(2, 99)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 13)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "Пол:"
        '
        'FindData
        '
        Me.FindData.Location = New System.Drawing.Point(183, 19)
        Me.FindData.Name = "FindData"
        Me.FindData.Size = New System.Drawing.Size(110, 23)
        Me.FindData.TabIndex = 18
        Me.FindData.Text = "Намери"
        Me.FindData.UseVisualStyleBackColor = True
        '
        'OpenFind
        '
        Me.OpenFind.Location = New System.Drawing.Point(183, 48)
        Me.OpenFind.Name = "OpenFind"
        Me.OpenFind.Size = New System.Drawing.Size(110, 23)
        Me.OpenFind.TabIndex = 20
        Me.OpenFind.Text = "Отвори"
        Me.OpenFind.UseVisualStyleBackColor = True
        '
        'Vuz
        '
        Me.Vuz.Location = New System.Drawing.Point(90, 235)
        Me.Vuz.MaxLength = 200
        Me.Vuz.Name = "Vuz"
        Me.Vuz.Size = New System.Drawing.Size(198, 20)
        Me.Vuz.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(2, 238)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Работи / Учи в:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(347, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Снимка:"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 518)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(560, 22)
        Me.StatusStrip1.TabIndex = 22
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(44, 17)
        Me.ToolStripStatusLabel1.Text = "Общо:"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(67, 17)
        Me.ToolStripStatusLabel2.Text = "Намерени:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(320, 74)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(228, 230)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'ListRes
        '
        Me.ListRes.FormattingEnabled = True
        Me.ListRes.Location = New System.Drawing.Point(6, 45)
        Me.ListRes.Name = "ListRes"
        Me.ListRes.Size = New System.Drawing.Size(171, 95)
        Me.ListRes.TabIndex = 19
        '
        'ListFiles
        '
        Me.ListFiles.FormattingEnabled = True
        Me.ListFiles.Location = New System.Drawing.Point(446, 472)
        Me.ListFiles.Name = "ListFiles"
        Me.ListFiles.Size = New System.Drawing.Size(57, 43)
        Me.ListFiles.TabIndex = 25
        Me.ListFiles.Visible = False
        '
        'ListFind
        '
        Me.ListFind.FormattingEnabled = True
        Me.ListFind.Location = New System.Drawing.Point(507, 472)
        Me.ListFind.Name = "ListFind"
        Me.ListFind.Size = New System.Drawing.Size(53, 43)
        Me.ListFind.TabIndex = 26
        Me.ListFind.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.emaill)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Sister1)
        Me.GroupBox1.Controls.Add(Me.Brother1)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.EraseData)
        Me.GroupBox1.Controls.Add(Me.SaveData)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Name1)
        Me.GroupBox1.Controls.Add(Me.Name2)
        Me.GroupBox1.Controls.Add(Me.Name3)
        Me.GroupBox1.Controls.Add(Me.dateDay)
        Me.GroupBox1.Controls.Add(Me.dateMonth)
        Me.GroupBox1.Controls.Add(Me.dateYear)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Addres)
        Me.GroupBox1.Controls.Add(Me.Vuz)
        Me.GroupBox1.Controls.Add(Me.PhoneN)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.SexWomen)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.SexMan)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 50)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(302, 317)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Данни:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(2, 212)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 13)
        Me.Label16.TabIndex = 45
        Me.Label16.Text = "E-mail / Чат:"
        '
        'emaill
        '
        Me.emaill.Location = New System.Drawing.Point(90, 209)
        Me.emaill.MaxLength = 200
        Me.emaill.Name = "emaill"
        Me.emaill.Size = New System.Drawing.Size(198, 20)
        Me.emaill.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(182, 264)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 13)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "Сестра:"
        '
        'Sister1
        '
        Me.Sister1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Sister1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Sister1.FormattingEnabled = True
        Me.Sister1.Location = New System.Drawing.Point(234, 261)
        Me.Sister1.Name = "Sister1"
        Me.Sister1.Size = New System.Drawing.Size(55, 21)
        Me.Sister1.TabIndex = 13
        '
        'Brother1
        '
        Me.Brother1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Brother1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Brother1.FormattingEnabled = True
        Me.Brother1.Location = New System.Drawing.Point(121, 261)
        Me.Brother1.Name = "Brother1"
        Me.Brother1.Size = New System.Drawing.Size(55, 21)
        Me.Brother1.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(78, 264)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 13)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Брат :"
        '
        'EraseData
        '
        Me.EraseData.Location = New System.Drawing.Point(70, 288)
        Me.EraseData.Name = "EraseData"
        Me.EraseData.Size = New System.Drawing.Size(75, 23)
        Me.EraseData.TabIndex = 14
        Me.EraseData.Text = "Изтрий"
        Me.EraseData.UseVisualStyleBackColor = True
        '
        'SaveData
        '
        Me.SaveData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveData.Location = New System.Drawing.Point(152, 288)
        Me.SaveData.Name = "SaveData"
        Me.SaveData.Size = New System.Drawing.Size(137, 23)
        Me.SaveData.TabIndex = 13
        Me.SaveData.Text = "Запиши / Промени"
        Me.SaveData.UseVisualStyleBackColor = True
        '
        'saveStatus
        '
        Me.saveStatus.AutoSize = True
        Me.saveStatus.ForeColor = System.Drawing.Color.Red
        Me.saveStatus.Location = New System.Drawing.Point(121, 27)
        Me.saveStatus.Name = "saveStatus"
        Me.saveStatus.Size = New System.Drawing.Size(158, 17)
        Me.saveStatus.TabIndex = 23
        Me.saveStatus.TabStop = True
        Me.saveStatus.Text = "Добавяне / Актуализация"
        Me.saveStatus.UseVisualStyleBackColor = True
        '
        'SearchStatus
        '
        Me.SearchStatus.AutoSize = True
        Me.SearchStatus.ForeColor = System.Drawing.Color.ForestGreen
        Me.SearchStatus.Location = New System.Drawing.Point(286, 27)
        Me.SearchStatus.Name = "SearchStatus"
        Me.SearchStatus.Size = New System.Drawing.Size(123, 17)
        Me.SearchStatus.TabIndex = 24
        Me.SearchStatus.TabStop = True
        Me.SearchStatus.Text = "Преглед / Търсене"
        Me.SearchStatus.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 29)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 13)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "Работен режим:"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MainMenuToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(560, 24)
        Me.MenuStrip1.TabIndex = 31
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MainMenuToolStripMenuItem
        '
        Me.MainMenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewPersonToolStripMenuItem, Me.MovePicToolStripMenuItem, Me.ToolStripSeparator1, Me.AboutProgramToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.MainMenuToolStripMenuItem.Name = "MainMenuToolStripMenuItem"
        Me.MainMenuToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.MainMenuToolStripMenuItem.Text = "Файл"
        '
        'AddNewPersonToolStripMenuItem
        '
        Me.AddNewPersonToolStripMenuItem.Name = "AddNewPersonToolStripMenuItem"
        Me.AddNewPersonToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.AddNewPersonToolStripMenuItem.Text = "Нов"
        '
        'MovePicToolStripMenuItem
        '
        Me.MovePicToolStripMenuItem.Name = "MovePicToolStripMenuItem"
        Me.MovePicToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.MovePicToolStripMenuItem.Text = "Премести асоциираните снимки в C:\profiles"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(319, 6)
        '
        'AboutProgramToolStripMenuItem
        '
        Me.AboutProgramToolStripMenuItem.Name = "AboutProgramToolStripMenuItem"
        Me.AboutProgramToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.AboutProgramToolStripMenuItem.Text = "За програмата ..."
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(322, 22)
        Me.CloseToolStripMenuItem.Text = "Изход"
        '
        'txtOpenFile
        '
        Me.txtOpenFile.Location = New System.Drawing.Point(320, 444)
        Me.txtOpenFile.Multiline = True
        Me.txtOpenFile.Name = "txtOpenFile"
        Me.txtOpenFile.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOpenFile.Size = New System.Drawing.Size(120, 34)
        Me.txtOpenFile.TabIndex = 32
        Me.txtOpenFile.Visible = False
        '
        'txtDataSet
        '
        Me.txtDataSet.Location = New System.Drawing.Point(320, 412)
        Me.txtDataSet.Multiline = True
        Me.txtDataSet.Name = "txtDataSet"
        Me.txtDataSet.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDataSet.Size = New System.Drawing.Size(120, 39)
        Me.txtDataSet.TabIndex = 33
        Me.txtDataSet.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(183, 118)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(109, 23)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "Изчисти"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(183, 77)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(110, 23)
        Me.Button3.TabIndex = 21
        Me.Button3.Text = "Покажи всички"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(6, 19)
        Me.txtSearch.MaxLength = 30
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(171, 20)
        Me.txtSearch.TabIndex = 17
        '
        'PicSet
        '
        Me.PicSet.Location = New System.Drawing.Point(409, 316)
        Me.PicSet.Name = "PicSet"
        Me.PicSet.ReadOnly = True
        Me.PicSet.Size = New System.Drawing.Size(139, 20)
        Me.PicSet.TabIndex = 37
        '
        'AddPic
        '
        Me.AddPic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AddPic.Location = New System.Drawing.Point(323, 342)
        Me.AddPic.Name = "AddPic"
        Me.AddPic.Size = New System.Drawing.Size(149, 23)
        Me.AddPic.TabIndex = 15
        Me.AddPic.Text = "Избери снимка ..."
        Me.AddPic.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(317, 319)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 13)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "Файл за снимка:"
        '
        'RemovePic
        '
        Me.RemovePic.Location = New System.Drawing.Point(478, 342)
        Me.RemovePic.Name = "RemovePic"
        Me.RemovePic.Size = New System.Drawing.Size(70, 23)
        Me.RemovePic.TabIndex = 16
        Me.RemovePic.Text = "Премахни"
        Me.RemovePic.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ListRes)
        Me.GroupBox2.Controls.Add(Me.OpenFind)
        Me.GroupBox2.Controls.Add(Me.FindData)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.txtSearch)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 367)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(302, 150)
        Me.GroupBox2.TabIndex = 41
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Търсене"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(358, 170)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(107, 20)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "No Set Image"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(334, 178)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(58, 20)
        Me.Label15.TabIndex = 43
        Me.Label15.Text = "No File"
        Me.Label15.Visible = False
        '
        'ListPic
        '
        Me.ListPic.FormattingEnabled = True
        Me.ListPic.Location = New System.Drawing.Point(320, 477)
        Me.ListPic.Name = "ListPic"
        Me.ListPic.Size = New System.Drawing.Size(82, 30)
        Me.ListPic.TabIndex = 44
        Me.ListPic.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Info
        Me.Button2.Location = New System.Drawing.Point(323, 371)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(105, 23)
        Me.Button2.TabIndex = 45
        Me.Button2.Text = "Надпис изобр."
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.SystemColors.Info
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(434, 371)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(114, 23)
        Me.Button4.TabIndex = 46
        Me.Button4.Text = "Запис изобр."
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 540)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ListPic)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.RemovePic)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.AddPic)
        Me.Controls.Add(Me.PicSet)
        Me.Controls.Add(Me.txtDataSet)
        Me.Controls.Add(Me.txtOpenFile)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.SearchStatus)
        Me.Controls.Add(Me.saveStatus)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ListFind)
        Me.Controls.Add(Me.ListFiles)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label9)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ProFiles"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Name1 As System.Windows.Forms.TextBox
    Friend WithEvents Name2 As System.Windows.Forms.TextBox
    Friend WithEvents Name3 As System.Windows.Forms.TextBox
    Friend WithEvents dateDay As System.Windows.Forms.ComboBox
    Friend WithEvents dateMonth As System.Windows.Forms.ComboBox
    Friend WithEvents dateYear As System.Windows.Forms.ComboBox
    Friend WithEvents Addres As System.Windows.Forms.TextBox
    Friend WithEvents PhoneN As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents SexMan As System.Windows.Forms.RadioButton
    Friend WithEvents SexWomen As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents FindData As System.Windows.Forms.Button
    Friend WithEvents OpenFind As System.Windows.Forms.Button
    Friend WithEvents Vuz As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ListRes As System.Windows.Forms.ListBox
    Friend WithEvents ListFiles As System.Windows.Forms.ListBox
    Friend WithEvents ListFind As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents saveStatus As System.Windows.Forms.RadioButton
    Friend WithEvents SearchStatus As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents SaveData As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MainMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtOpenFile As System.Windows.Forms.TextBox
    Friend WithEvents txtDataSet As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents EraseData As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Sister1 As System.Windows.Forms.ComboBox
    Friend WithEvents Brother1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PicSet As System.Windows.Forms.TextBox
    Friend WithEvents AddPic As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents RemovePic As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents AddNewPersonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents MovePicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListPic As System.Windows.Forms.ListBox
    Friend WithEvents AboutProgramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents emaill As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button

End Class
