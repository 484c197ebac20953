''' <summary>
''' A Windows Forms screen for keeping person profiles, with a search mode and an add/update mode
''' chosen by the SearchStatus and saveStatus radio buttons, which switch the editing and picture
''' buttons on and off. On load it fills the sibling and date combo boxes, calls FilesView to list
''' the profiles, and shows their total. Saving checks the fields, uppercases the names, then runs
''' ReplaceCharatersText, setName and ZapisData in that order. Searching uppercases the query and
''' calls Search, after which DataRead can open a result. Handlers share the module-level sex and
''' NameopenedF values.
''' </summary>
Public Class Form1

    Private Sub OpenFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFind.Click

        If ListRes.Text <> "" Then
            ' ListRes.Text is empty while no result is selected, so DataRead only runs for a
            ' chosen entry.
            DataRead()
        End If

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ind As Integer

        'проверка за папката "profiles"

        Call FilesView()

        'добавяне на братя и сестри

        Brother1.Items.Add("Не")
        ' Index 0 is the "no" choice, so the selected index equals the number of brothers or
        ' sisters, e.g. index 2 means two.
        Brother1.Items.Add("1")
        Brother1.Items.Add("2")
        Brother1.Items.Add("3")

        Sister1.Items.Add("Не")
        Sister1.Items.Add("1")
        Sister1.Items.Add("2")
        Sister1.Items.Add("3")

        Brother1.SelectedIndex = 0
        Sister1.SelectedIndex = 0

        'добавяне на дата по подразбиране
        dateDay.Items.Add("--") : For ind = 1 To 31 : dateDay.Items.Add(ind) : Next
        dateMonth.Items.Add("--") : For ind = 1 To 12 : dateMonth.Items.Add(ind) : Next
        ' Index 0 of each date box is the "--" placeholder, so index k is day k, month k or year
        ' 1979+k; index 5 in dateYear is 1984.
        dateYear.Items.Add("--") : For ind = 1980 To 2000 : dateYear.Items.Add(ind) : Next

        dateDay.SelectedIndex = 0
        dateMonth.SelectedIndex = 0
        dateYear.SelectedIndex = 0

        ' Checking SearchStatus raises its CheckedChanged handler if the state changes, which also
        ' turns off the editing and picture buttons.
        SearchStatus.Checked = True

        SaveData.Enabled = False
        EraseData.Enabled = False
        OpenFind.Enabled = False

        Button4.Enabled = False
        Button2.Enabled = False

        Label14.Visible = False

        ' Chr(10) & Chr(13) splits the label text over two lines.
        Label14.Text = "Няма избрана снимка" & Chr(10) & Chr(13) & _
        "за визуализация"

        Label15.Text = "Посочения файл за снимка" & Chr(10) & Chr(13) & _
        "не е намерен"

        'общо
        ToolStripStatusLabel1.Text = "Общо: " & ListFiles.Items.Count - 2

    End Sub

    Private Sub FindData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindData.Click

        ' Names are saved uppercased in SaveData_Click, so the query is converted the same way
        ' before Search runs.
        txtSearch.Text = UCase(txtSearch.Text)

        If txtSearch.Text <> "" Then

            ListRes.Items.Clear()
            ListFind.Items.Clear()

            ' When the last entry is selected the selection goes back to the first before Search;
            ' with 5 items, index 4 becomes 0.
            If ListFiles.SelectedIndex + 1 = ListFiles.Items.Count Then

                ListFiles.SelectedIndex = 0

            End If

            Call Search()

            OpenFind.Enabled = True

        End If

    End Sub

    Private Sub SaveData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveData.Click

        ' Sex is stored as 1 for man and 2 for woman. If neither button is checked, sex is 0, which
        ' blocks the save.
        If SexMan.Checked = True Then sex = 1 Else sex = 0
        ' This check runs after the man check, so if both buttons were checked the value would be
        ' 2.
        If SexWomen.Checked = True Then sex = 2

        ' The "-" placeholders are written back into the boxes before the name and sex check, so
        ' they stay even when the save is refused.
        If Name2.Text = "" Then Name2.Text = "-"
        If Name3.Text = "" Then Name3.Text = "-"
        If Addres.Text = "" Then Addres.Text = "-"
        If PhoneN.Text = "" Then PhoneN.Text = "-"
        If emaill.Text = "" Then emaill.Text = "-"
        If Vuz.Text = "" Then Vuz.Text = "-"

        If Name1.Text <> "" And sex <> 0 Then

            'замяна на запетая и двоеточие в имената и адреса с комата

            Call ReplaceCharatersText()

            Name1.Text = UCase(Name1.Text)
            Name2.Text = UCase(Name2.Text)
            Name3.Text = UCase(Name3.Text)

            Call setName()

            'правене на файла и записване на данните

            Call ZapisData()

            'установяване на отворен файл
            NameopenedF = True

        Else : MsgBox("Не е въведено име и/или пол !", MsgBoxStyle.Information, "ProFiles")
            'напомняне за въвеждане на име и пол
        End If

        ' The list and total are refreshed whether or not the save went ahead.
        Call FilesView()

        'общо
        ToolStripStatusLabel1.Text = "Общо: " & ListFiles.Items.Count - 2

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Any error while clearing the results is skipped, so OpenFind is still disabled.
        On Error Resume Next
        'изчистване на номератори
        ListRes.Items.Clear()
        OpenFind.Enabled = False

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ListRes.Items.Clear()
        ListFind.Items.Clear()
        txtOpenFile.Text = ""
        txtSearch.Text = ""

        Call FilesView()

        ' The same last-entry reset as in FindData_Click runs before Showall lists every profile.
        If ListFiles.SelectedIndex + 1 = ListFiles.Items.Count Then ListFiles.SelectedIndex = 0

        OpenFind.Enabled = True

        Call Showall()

    End Sub

    Private Sub saveStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveStatus.CheckedChanged
        ' The handler does not read saveStatus.Checked, so it runs on every change of the button
        ' and always enables the editing controls.
        SaveData.Enabled = True
        EraseData.Enabled = True
        RemovePic.Enabled = True
        AddPic.Enabled = True

        'добавяне на надписът (запис на обработена)
        Button4.Enabled = True

    End Sub

    Private Sub SearchStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchStatus.CheckedChanged
        SaveData.Enabled = False
        EraseData.Enabled = False
        RemovePic.Enabled = False
        AddPic.Enabled = False

        'махане на надписът (запис на обработена)
        Button4.Enabled = False

    End Sub

    Private Sub AddPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddPic.Click

        OpenFileDialog1.Title = "Избери снимка"
        OpenFileDialog1.Filter = "jpeg files (*.jpg)|*.jpg|png files (*.png)|*.png"
        ' The chosen path is stored in OpenFileDialog1_FileOk, which runs only when a file is
        ' accepted.
        OpenFileDialog1.ShowDialog()

    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

        Dim myStream As System.IO.Stream
        ' The stream is opened only to confirm the file can be read and then closed; only FileName
        ' is kept, in PicSet.
        myStream = OpenFileDialog1.OpenFile()

        PicSet.Text = OpenFileDialog1.FileName

        If myStream IsNot Nothing Then

            myStream.Close()

        End If

    End Sub

    Private Sub AddNewPersonToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewPersonToolStripMenuItem.Click

        ' Fields are cleared only in add/update mode; search mode shows a message instead.
        If saveStatus.Checked = True Then

            'изчистване на полетата

            Name1.Text = ""
            Name2.Text = ""
            Name3.Text = ""

            SexMan.Checked = False
            SexWomen.Checked = False

            dateDay.SelectedIndex = 0
            dateMonth.SelectedIndex = 0
            dateYear.SelectedIndex = 0

            Addres.Text = ""
            emaill.Text = ""
            PhoneN.Text = ""
            Vuz.Text = ""
            PicSet.Text = ""

            PictureBox1.Image = Nothing

            ' Label14 shows the "no picture selected" text in place of the cleared image.
            Label14.Visible = True

            Brother1.SelectedIndex = 0
            Sister1.SelectedIndex = 0

            ' Clears the flag that SaveData_Click sets after writing a profile.
            NameopenedF = False

        Else : MsgBox("За добавяне на нов елемент -> Работен режим " & _
                      "- 'Добавяне / Актуализация'.", MsgBoxStyle.Information, "ProFiles")
        End If


    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click

        Me.Close()

    End Sub

    Private Sub EraseData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EraseData.Click
        Call DeletePerson()
    End Sub

    Private Sub MovePicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MovePicToolStripMenuItem.Click
        Call MovePics()
    End Sub

    Private Sub AboutProgramToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutProgramToolStripMenuItem.Click
        MsgBox("Иван Иванов - ivan@mail.example", MsgBoxStyle.Information, "ProFiles")
    End Sub

    Private Sub RemovePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemovePic.Click
        Call DeletePicture()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If PicSet.Text <> "" Then
            ' Form2 opens modally, and only when a picture path is set.
            Form2.ShowDialog()
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Button4 is enabled only in add/update mode, and ImageRW runs only when a picture path is
        ' set.
        If PicSet.Text <> "" Then
            Call ImageRW()
        End If
    End Sub

End Class
