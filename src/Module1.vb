' Keeps person profiles as plain-text .dat files in the profiles folder on drive C and works
' directly on the controls of Form1. FilesView fills ListFiles with the file names, placed between
' two "-" entries. Search and Showall walk that list by moving its selection and calling OpenData
' for each entry, putting display text in ListRes and the file name at the same index in ListFind.
' DataRead turns a chosen ListRes row back into form fields, and ZapisData writes them out again
' in the same fourteen-line order. Module fields carry state between calls: getname, NameFiles
' with NameopenedF, and LoadPic with the watermark settings for PutInPic.
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Drawing2D
Module Module1

    ''' <summary>
    ''' Whole record text built by ZapisData, one field per line.
    ''' </summary>
    Public savedata As String
    ''' <summary>
    ''' First line of the last file OpenData read; the loops clear it after each hit, because
    ''' OpenData leaves it unchanged when the selected entry is not an existing file.
    ''' </summary>
    Public getname As String
    ''' <summary>
    ''' Holds "0" for no choice, "1" for man or "2" for woman; the numeric initializer becomes the
    ''' string "0".
    ''' </summary>
    Public sex As String = 0
    ''' <summary>
    ''' File name of the record on screen; with NameopenedF True, ZapisData overwrites it and
    ''' DeletePerson removes it.
    ''' </summary>
    Public NameFiles As String
    Public NameopenedF As Boolean = False
    Public FileToCopy As String
    Public NewCopy As String
    Dim fullPath As String
    ''' <summary>
    ''' Four random digits from setName, stored as a number, so a leading zero is lost: "0385"
    ''' becomes 385.
    ''' </summary>
    Public NameGenerateFile As Double
    Public WaterColor As Brush
    Public WaterSize As Integer
    Public WaterPosition1 As Integer
    Public WaterPosition2 As Integer
    ''' <summary>
    ''' Unwatermarked copy of the loaded picture, so PutInPic always starts from the clean image.
    ''' </summary>
    Public LoadPic As Image
    Public ImageNameNew As String
    ''' <summary>
    ''' 0 means ImageRW overwrites the picture's own path; -1 sends it to ImageSaveAsNew.
    ''' </summary>
    Public SaveAsNew As Double = 0

    Public Function FilesView() As Integer '1
        On Error Resume Next
        Form1.ListFiles.Items.Clear() '- Почиства листа
        ' The "-" entries at both ends mean index 0 is never a file, so the walking loops can
        ' start there and step forward.
        Form1.ListFiles.Items.Add("-") 'добавя символ

        Dim folder As DirectoryInfo = New DirectoryInfo("C:\profiles") 'задава папка
        For Each file As FileInfo In folder.GetFiles("*.dat") 'филтъра файлове
            Form1.ListFiles.Items.Add(file) 'пълни листа с имената на файловете
        Next
        Form1.ListFiles.Items.Add("-") 'Добавя символ
    End Function

    Public Function Search() As Integer 'Търси по име '2

        Form1.txtOpenFile.Text = ""
        ' Starts on the leading "-"; each pass first steps to the next entry, then reads it.
        Form1.ListFiles.SelectedIndex = 0
        For i As Integer = 0 To Form1.ListFiles.Items.Count
            On Error Resume Next
            Form1.ListFiles.SelectedIndex = Form1.ListFiles.SelectedIndex + 1
            OpenData()

            ' Exact match against the first line, the Name1 field, so stray spaces prevent a hit.
            If getname = Form1.txtSearch.Text Then
                ' Shows the first and third name lines; ListFind gets the file name at the same
                ' index, which DataRead relies on.
                Form1.ListRes.Items.Add(Form1.txtOpenFile.Lines(0) & " " & Form1.txtOpenFile.Lines(2))
                Form1.ListFind.Items.Add(Form1.ListFiles.Text)
                getname = ""
                Form1.ToolStripStatusLabel2.Text = "Намерени: " & Form1.ListRes.Items.Count
            End If
        Next
        Form1.txtOpenFile.Text = ""
    End Function

    Public Function OpenData() As Integer 'отваря данни 3
        If File.Exists(IO.Path.Combine("C:\profiles", Form1.ListFiles.Text)) Then
            Dim rd As New StreamReader(IO.Path.Combine("C:\profiles", Form1.ListFiles.Text))
            Form1.txtOpenFile.Text = rd.ReadToEnd
            rd.Close()
            Form1.txtOpenFile.Select(0, 0)
            ' Only set when the file exists, so callers must clear getname after use.
            getname = Form1.txtOpenFile.Lines(0)
        End If
    End Function

    Public Function DataRead() As Integer  '4
        ' Lines up ListFind with the clicked ListRes row to get the file name behind it.
        Form1.ListFind.SelectedIndex = Form1.ListRes.SelectedIndex
        NameFiles = Form1.ListFind.Text
        If File.Exists(IO.Path.Combine("C:\profiles", Form1.ListFind.Text)) Then
            Dim rd As New StreamReader(IO.Path.Combine("C:\profiles", Form1.ListFind.Text))
            Form1.txtDataSet.Text = rd.ReadToEnd
            rd.Close()
            Form1.txtDataSet.Select(0, 0)
        End If
        ' Marks the record as opened so the next save overwrites NameFiles instead of creating a
        ' new file.
        NameopenedF = True
        Form1.Name1.Text = Form1.txtDataSet.Lines(0)
        Form1.Name2.Text = Form1.txtDataSet.Lines(1)
        Form1.Name3.Text = Form1.txtDataSet.Lines(2)
        sex = Form1.txtDataSet.Lines(3)
        ' The date and sibling lists store selected indexes, and the text lines are converted back
        ' into integers here.
        Form1.dateDay.SelectedIndex = Form1.txtDataSet.Lines(4)
        Form1.dateMonth.SelectedIndex = Form1.txtDataSet.Lines(5)
        Form1.dateYear.SelectedIndex = Form1.txtDataSet.Lines(6)
        Form1.Addres.Text = Form1.txtDataSet.Lines(7)
        Form1.PhoneN.Text = Form1.txtDataSet.Lines(8)
        Form1.emaill.Text = Form1.txtDataSet.Lines(9)
        Form1.Vuz.Text = Form1.txtDataSet.Lines(10)
        Form1.Brother1.SelectedIndex = Form1.txtDataSet.Lines(11)
        Form1.Sister1.SelectedIndex = Form1.txtDataSet.Lines(12)
        Form1.PicSet.Text = Form1.txtDataSet.Lines(13)
        If sex = "0" Then
            Form1.SexMan.Checked = False
            Form1.SexWomen.Checked = False
        Else
            If sex = 1 Then
                Form1.SexMan.Checked = True
            Else : Form1.SexMan.Checked = False
            End If

            If sex = 2 Then
                Form1.SexWomen.Checked = True
            Else : Form1.SexWomen.Checked = False
            End If
        End If
        ImageOpen()
    End Function

    Public Function ZapisData() As Integer '5

        ' For a new record the name is the random number plus the list count, e.g. 4072 with 5
        ' list entries gives "40725.dat".
        If NameopenedF = True Then
        Else : NameFiles = NameGenerateFile & Form1.ListFiles.Items.Count & ".dat"
        End If
        savedata = Form1.Name1.Text & vbNewLine
        savedata = savedata & Form1.Name2.Text & vbNewLine
        savedata = savedata & Form1.Name3.Text & vbNewLine
        savedata = savedata & sex & vbNewLine
        savedata = savedata & Form1.dateDay.SelectedIndex & vbNewLine
        savedata = savedata & Form1.dateMonth.SelectedIndex & vbNewLine
        savedata = savedata & Form1.dateYear.SelectedIndex & vbNewLine
        savedata = savedata & Form1.Addres.Text & vbNewLine
        savedata = savedata & Form1.PhoneN.Text & vbNewLine
        savedata = savedata & Form1.emaill.Text & vbNewLine
        savedata = savedata & Form1.Vuz.Text & vbNewLine
        savedata = savedata & Form1.Brother1.SelectedIndex & vbNewLine
        savedata = savedata & Form1.Sister1.SelectedIndex & vbNewLine
        savedata = savedata & Form1.PicSet.Text & vbNewLine
        On Error Resume Next
        If My.Computer.FileSystem.DirectoryExists("C:\profiles") Then
        Else : MkDir("C:\profiles")
        End If

        Dim writeData As StreamWriter = New StreamWriter(IO.Path.Combine("C:\profiles", NameFiles))
        writeData.WriteLine(savedata)
        writeData.Close()
        ' With errors resumed, any failure from creating the folder onward leaves Err set and
        ' shows the failure message.
        If Err.Number <> 0 Then MsgBox("Файлът не е записан !", MsgBoxStyle.Critical, "ProFiles")
        ' Reloads the list so a newly created file appears.
        FilesView()
    End Function

    Public Function Showall() As Integer ' Показва всички файлове 6
        Form1.txtOpenFile.Text = ""
        Form1.ListFiles.SelectedIndex = 0
        For i As Integer = 0 To Form1.ListFiles.Items.Count - 1
            On Error Resume Next
            Form1.ListFiles.SelectedIndex = Form1.ListFiles.SelectedIndex + 1
            OpenData()
            ' Adds every entry whose file has a non-empty first line.
            If getname <> "" Then
                Form1.ListRes.Items.Add(Form1.txtOpenFile.Lines(0) & " " & Form1.txtOpenFile.Lines(2))
                Form1.ListFind.Items.Add(Form1.ListFiles.Text)
                getname = ""
            End If
        Next
        Form1.txtOpenFile.Text = ""
        ' Subtracts the two "-" entries from the count.
        Form1.ToolStripStatusLabel1.Text = "Общо: " & Form1.ListFiles.Items.Count - 2
        Form1.ToolStripStatusLabel2.Text = "Намерени:"
    End Function

    Public Function ImageOpen() As Integer '7
        Form1.Label14.Visible = False
        Form1.Label15.Visible = False
        If Form1.PicSet.Text <> "" Then
            If IO.File.Exists(Form1.PicSet.Text) Then
                Dim img As System.Drawing.Image
                ' The picture is copied into a new Bitmap, so the file stream can be closed and
                ' the file is not held open while shown; ImageRW later saves to this same path.
                Using fs As New FileStream(Form1.PicSet.Text, FileMode.Open), src As System.Drawing.Image = System.Drawing.Image.FromStream(fs)
                    img = New Bitmap(src)
                End Using
                Form1.PictureBox1.Image = img
                LoadPic = img
                ' Button2 is enabled only while a picture from disk is loaded.
                Form1.Button2.Enabled = True
            Else
                ' Label15 shows when a path is set but the file is missing; Label14 shows when
                ' there is no path at all.
                Form1.Label15.Visible = True
                Form1.PictureBox1.Image = Nothing
                Form1.Button2.Enabled = False
            End If
            Form1.Label14.Visible = False
        Else
            Form1.PictureBox1.Image = Nothing
            Form1.Label14.Visible = True
        End If
    End Function

    Public Function DeletePerson() As Integer  '8
        On Error Resume Next
        Select Case MsgBox("Да се изтрие ли " & Form1.Name1.Text & " " & Form1.Name3.Text & " ?", MsgBoxStyle.YesNo)
            Case MsgBoxResult.Yes
                If File.Exists(IO.Path.Combine("C:\profiles", NameFiles)) Then
                    My.Computer.FileSystem.DeleteFile(IO.Path.Combine("C:\profiles", NameFiles))
                End If
                FilesView()
                ' The result lists could still point to the deleted file, so they are cleared.
                Form1.ListFind.Items.Clear()
                Form1.ListRes.Items.Clear()
                Form1.Name1.Text = ""
                Form1.Name2.Text = ""
                Form1.Name3.Text = ""
                Form1.Addres.Text = ""
                Form1.PhoneN.Text = ""
                Form1.emaill.Text = ""
                Form1.Vuz.Text = ""
                Form1.PicSet.Text = ""
                Form1.dateDay.SelectedIndex = 0
                Form1.dateMonth.SelectedIndex = 0
                Form1.dateYear.SelectedIndex = 0
                Form1.Brother1.SelectedIndex = 0
                Form1.Sister1.SelectedIndex = 0
                Form1.SexMan.Checked = False
                Form1.SexWomen.Checked = False
                ' The next save then gets a generated name instead of the deleted one.
                NameopenedF = False
            Case MsgBoxResult.No
        End Select
    End Function

    Public Function DeletePicture() As Integer '9
        On Error Resume Next
        Select Case MsgBox("Да се премахне ли снимка на " & Form1.Name1.Text & " " & Form1.Name3.Text & " ?", MsgBoxStyle.YesNo)
            Case MsgBoxResult.Yes
                ' Only the path and the shown picture are cleared; the image file stays on disk,
                ' and the record keeps its old path until saved.
                Form1.PicSet.Text = ""
                Form1.PictureBox1.Image = Nothing
                Form1.Label14.Visible = True
            Case MsgBoxResult.No
        End Select
    End Function

    Public Function MovePics() As Integer '11

        Form1.txtOpenFile.Text = ""
        Form1.ListFiles.SelectedIndex = 0
        For i As Integer = 0 To Form1.ListFiles.Items.Count - 1
            On Error Resume Next
            Form1.ListFiles.SelectedIndex = Form1.ListFiles.SelectedIndex + 1
            OpenData()
            If getname <> "" Then
                FileToCopy = Form1.txtOpenFile.Lines(13)
                fullPath = Form1.txtOpenFile.Lines(13)
                CoppyngF()
                getname = ""
            End If
        Next
        Form1.txtOpenFile.Text = ""
    End Function

    Public Function CoppyngF() As Integer
        On Error Resume Next
        Dim nameFile As String = IO.Path.GetFileName(fullPath)
        NewCopy = IO.Path.Combine("C:\profiles", nameFile)


        If FileToCopy <> "" Then
            If File.Exists(FileToCopy) Then
                ' Copies without overwrite; if a file of that name already exists, the resulting
                ' error is ignored and the copy is skipped.
                File.Copy(FileToCopy, NewCopy)
            End If
        End If
    End Function

    Public Function setName() As Integer '17
        Dim Num1 As Double
        Dim Num2 As Double
        Dim Num3 As Double
        Dim Num4 As Double
        ' Int(Rnd() * 10) gives a digit from 0 to 9; the four digits are joined as text.
        Randomize()
        Num1 = Int(Rnd() * 10)
        Num2 = Int(Rnd() * 10)
        Num3 = Int(Rnd() * 10)
        Num4 = Int(Rnd() * 10)
        NameGenerateFile = Num1 & Num2 & Num3 & Num4
    End Function

    Public Function PutInPic() As Integer
        ' Resetting to LoadPic keeps repeated watermarks from stacking on top of each other.
        Form1.PictureBox1.Image = LoadPic
        Dim bmp As New Bitmap(Form1.PictureBox1.Image)
        Dim Gr As Graphics
        Dim Fnt As New Font("Arial", WaterSize, FontStyle.Regular)
        Gr = Graphics.FromImage(bmp)
        ' Draws Name1 and Name3 with the brush WaterColor in Arial at size WaterSize, with
        ' WaterPosition1 as x and WaterPosition2 as y.
        Gr.DrawString(Form1.Name1.Text & " " & Form1.Name3.Text, Fnt, WaterColor, WaterPosition1, WaterPosition2)
        Gr.Dispose()
        Fnt.Dispose()
        Form1.PictureBox1.Image = bmp

    End Function

    Public Function ImageRW() As Integer
        If SaveAsNew = 0 Then 'ако е записана като нов файл ще се даде друг път за запис
            ' Overwrites the picture at its original path with whatever is shown, watermark
            ' included.
            Form1.PictureBox1.Image.Save(Form1.PicSet.Text)
        End If
        If SaveAsNew = -1 Then
            ImageSaveAsNew()
        End If
    End Function

    Public Function ImageSaveAsNew() As Integer '20
        If ImageNameNew <> "" Then
            Form1.PictureBox1.Image.Save(IO.Path.Combine("C:\profiles", ImageNameNew & ".jpg"))
            MsgBox("Файла е записан в папка: 'C:profiles'." & vbNewLine & "За да се визуализира, трябва да бъде посочен !", MsgBoxStyle.Information, "ProFiles")
        End If
        ' Reset on every call, so the next ImageRW overwrites the original path unless -1 is set
        ' again.
        SaveAsNew = 0
    End Function


    Public Function ReplaceCharatersText() As Integer
        ' Removes every space from the three name fields, which keeps exact matching in Search
        ' working for names typed with stray spaces.
        If Form1.Name1.Text.Contains(" ") Then
            Form1.Name1.Text = Form1.Name1.Text.Replace(" ", "")
        End If
        If Form1.Name2.Text.Contains(" ") Then
            Form1.Name2.Text = Form1.Name2.Text.Replace(" ", "")
        End If
        If Form1.Name3.Text.Contains(" ") Then
            Form1.Name3.Text = Form1.Name3.Text.Replace(" ", "")
        End If
    End Function
End Module
