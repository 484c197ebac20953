Imports ProFilesApp = ProFiles

''' <summary>The jobs of Form1 and Form2 on profiles saved in the folder "C:\profiles".</summary>
Public Class ProfileTests
    Inherits FormTest

    <Fact>
    Public Sub SaveWritesTheFourteenLinesOnlyWithNameAndSex()
        Start()
        F.saveStatus.PerformClick()
        F.Name1.Text = "ivan"
        ' Reply has to be armed before the click, because the message box is modal and
        ' PerformClick returns only after it is closed; Answer's timer finds and answers the box
        ' while the click is still running.
        Reply("OK")
        F.SaveData.PerformClick()
        Assert.Contains("име и/или пол", Said)
        ' With the name cleared and only the sex set, saving is refused in the same way, so a
        ' profile needs both a first name and a sex.
        F.Name1.Text = ""
        F.SexMan.Checked = True
        Reply("OK")
        F.SaveData.PerformClick()
        Assert.Contains("име и/или пол", Said)
        ' The folder may not exist yet, and AndAlso keeps Files() from running on a missing
        ' folder.
        Assert.False(Directory.Exists(Profiles) AndAlso Files().Any())

        ' The first name " iv an" is expected back as "IVAN", so the spaces are dropped and the
        ' letters are upper-cased.
        F.Name1.Text = " iv an"
        F.Name2.Text = ""
        F.Name3.Text = "petrov"
        F.dateDay.SelectedIndex = 3
        F.dateYear.SelectedIndex = 21
        F.PhoneN.Text = "0888"
        F.Brother1.SelectedIndex = 2
        F.SaveData.PerformClick()
        ' Expected lines by index: 0-2 are the names, with an empty middle name written as "-"; 3
        ' is "1", the sex, since SexMan is still checked from above; 4-6 are the selected indices
        ' of day, month and year (3, 0, 21), not the shown values; 7 and 9-10 are the empty text
        ' boxes as "-"; 8 is the phone; 11-12 are the brother and sister indices; 13 is the photo
        ' path, empty when none is set.
        Assert.Equal({"IVAN", "-", "PETROV", "1", "3", "0", "21", "-", "0888", "-", "-", "2", "0", ""},
                     File.ReadAllLines(Files().Single()).Take(14))
        Assert.Equal("Общо: 1", F.ToolStripStatusLabel1.Text)

        ' Нов also clears the sex, so a new name alone is refused and still only one file exists.
        F.AddNewPersonToolStripMenuItem.PerformClick()
        F.Name1.Text = "maria"
        Reply("OK")
        F.SaveData.PerformClick()
        Assert.Contains("име и/или пол", Said)
        Assert.Single(Files())
    End Sub

    <Fact>
    Public Sub SavingAgainRewritesTheProfileInTheForm()
        Start()
        Dim pic As String = Photo("ivan")
        AddProfile("ivan", "petrov")
        F.PicSet.Text = pic
        F.SaveData.PerformClick()
        Dim ivan As String = Files().Single()
        Assert.Equal(pic, File.ReadAllLines(ivan)(13))

        OpenProfile("IVAN PETROV")
        F.PhoneN.Text = "0888"
        F.SaveData.PerformClick()
        Assert.Equal("0888", File.ReadAllLines(Files().Single())(8))

        Dim saved As String = File.ReadAllText(ivan)
        ' After Нов, saving creates a second file and leaves the first byte for byte unchanged.
        AddProfile("maria", "ivanova")
        F.PhoneN.Text = "0999"
        F.SaveData.PerformClick()
        Assert.Equal(saved, File.ReadAllText(ivan))
        Assert.Equal("0999", File.ReadAllLines(Files().Single(Function(f) f <> ivan))(8))
    End Sub

    <Fact>
    Public Sub SearchListsOnlyTheMatchingFirstNames()
        Start()
        AddProfile("ivan", "petrov")
        AddProfile("maria", "ivanova")
        AddProfile("ivan", "georgiev")
        F.txtSearch.Text = "ivan"
        ' The search matches first names only: "MARIA IVANOVA" has "ivan" in its surname and is
        ' not listed. The list order is not checked, so both sides are sorted.
        F.FindData.PerformClick()
        Assert.Equal({"IVAN GEORGIEV", "IVAN PETROV"}, F.ListRes.Items.Cast(Of String).OrderBy(Function(s) s))
        Assert.Equal("Намерени: 2", F.ToolStripStatusLabel2.Text)
    End Sub

    <Fact>
    Public Sub ShowAllListsEveryProfileAndClearEmptiesTheResults()
        Start()
        AddProfile("ivan", "petrov")
        AddProfile("maria", "ivanova")
        ' Button3 lists every profile and also refreshes the total, while Button1 empties the
        ' results.
        F.Button3.PerformClick()
        Assert.Equal({"IVAN PETROV", "MARIA IVANOVA"}, F.ListRes.Items.Cast(Of String).OrderBy(Function(s) s))
        Assert.Equal("Общо: 2", F.ToolStripStatusLabel1.Text)
        F.Button1.PerformClick()
        Assert.Empty(F.ListRes.Items)
    End Sub

    <Fact>
    Public Sub OpenReadsTheProfileAndShowsItsPhotoOrWhyNot()
        Start()
        AddProfile("ivan", "petrov", Photo("ivan"))
        AddProfile("maria", "ivanova", "", Sub()
                                               F.SexWomen.Checked = True
                                               F.dateMonth.SelectedIndex = 5
                                               F.Sister1.SelectedIndex = 3
                                           End Sub)

        ' A profile without a photo shows Label14 and no image. The women's sex, the month index
        ' and the sister index come back exactly as they were saved.
        OpenProfile("MARIA IVANOVA")
        Assert.Equal({"MARIA", "-", "IVANOVA"}, {F.Name1.Text, F.Name2.Text, F.Name3.Text})
        Assert.True(F.SexWomen.Checked)
        Assert.False(F.SexMan.Checked)
        Assert.Equal(5, F.dateMonth.SelectedIndex)
        Assert.Equal(3, F.Sister1.SelectedIndex)
        Assert.True(F.Label14.Visible)
        Assert.Null(F.PictureBox1.Image)

        ' Opening the second profile replaces Maria's values with its own, so Sister1 goes back to
        ' 0 rather than keeping 3.
        OpenProfile("IVAN PETROV")
        Assert.True(F.SexMan.Checked)
        Assert.Equal(0, F.Sister1.SelectedIndex)
        Assert.NotNull(F.PictureBox1.Image)
        Assert.True(F.Button2.Enabled)
        Assert.False(F.Label14.Visible Or F.Label15.Visible)

        ' If the saved photo file is gone, Label15 appears instead, and the stamping button
        ' Button2 is disabled.
        File.Delete(F.PicSet.Text)
        OpenProfile("IVAN PETROV")
        Assert.True(F.Label15.Visible)
        Assert.Null(F.PictureBox1.Image)
        Assert.False(F.Button2.Enabled)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheProfileInTheFormOnlyOnYes()
        Start()
        AddProfile("ivan", "petrov")
        AddProfile("maria", "ivanova")
        OpenProfile("MARIA IVANOVA")
        ' ListFind.Text holds the path of the opened profile's file, which the test then checks on
        ' disk.
        Dim maria As String = F.ListFind.Text
        ' Deleting works only in work mode, and the confirmation names the profile; "No" keeps the
        ' file.
        F.saveStatus.PerformClick()
        Reply("No")
        F.EraseData.PerformClick()
        Assert.Contains("MARIA IVANOVA", Said)
        Assert.True(File.Exists(maria))

        Reply("Yes")
        ' On "Yes" the file is removed, and the form and both result lists are emptied.
        F.EraseData.PerformClick()
        Assert.False(File.Exists(maria))
        Assert.Single(Files())
        Assert.Equal("", F.Name1.Text)
        Assert.Empty(F.ListRes.Items)
        Assert.Empty(F.ListFind.Items)

        OpenProfile("IVAN PETROV")
        Dim ivan As String = F.ListFind.Text
        ' Delete acts on the profile now in the form, the newly saved one, not on the one opened
        ' before, so only Ivan's file is left.
        AddProfile("petar", "georgiev")
        Reply("Yes")
        F.EraseData.PerformClick()
        Assert.Contains("PETAR GEORGIEV", Said)
        Assert.Equal({ivan}, Files())
    End Sub

    <Fact>
    Public Sub ChoosePhotoTakesTheFilePickedInTheDialog()
        Start()
        Dim pic As String = Photo("ivan")
        F.saveStatus.PerformClick()
        ' Mono's dialog would start in the folder it last showed, which an earlier test deleted.
        F.OpenFileDialog1.InitialDirectory = Dir
        Answer("DialogForm", Sub(w)
                                 ' In this dialog the file-name box is the only ComboBox with the
                                 ' DropDown style, so typing the path there and pressing Open
                                 ' picks the file.
                                 w.Controls.OfType(Of ComboBox).Single(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = pic
                                 Press(w, "Open")
                             End Sub)
        ' Answer is armed before the click because the dialog is modal.
        F.AddPic.PerformClick()
        Assert.Equal(pic, F.PicSet.Text)
    End Sub

    <Fact>
    Public Sub RemovePhotoClearsThePathAndPictureOnYes()
        Start()
        AddProfile("ivan", "petrov", Photo("ivan"))
        OpenProfile("IVAN PETROV")
        F.saveStatus.PerformClick()
        Reply("Yes")
        ' On "Yes" both the stored path and the displayed picture are cleared.
        F.RemovePic.PerformClick()
        Assert.Equal("", F.PicSet.Text)
        Assert.Null(F.PictureBox1.Image)
    End Sub

    <Fact>
    Public Sub MovePhotosCopiesEveryProfilesPhotoAndKeepsACopyAlreadyThere()
        Start()
        AddProfile("ivan", "petrov", Photo("ivan"))
        AddProfile("maria", "ivanova", Photo("maria"))
        ' A file already sitting at the target name holds the text "kept" rather than a PNG, so a
        ' byte compare shows whether it was overwritten.
        File.WriteAllText(Path.Combine(Profiles, "maria.png"), "kept")
        F.txtSearch.Text = "ivan"
        ' The search leaves only Ivan in the results before the photos are moved.
        F.FindData.PerformClick()
        F.MovePicToolStripMenuItem.PerformClick()
        Assert.Equal(File.ReadAllBytes(Path.Combine(Dir, "ivan.png")), File.ReadAllBytes(Path.Combine(Profiles, "ivan.png")))
        Assert.Equal("kept", File.ReadAllText(Path.Combine(Profiles, "maria.png")))
    End Sub

    ''' <summary>Надпис изобр. on the opened profile: red, size 15, at (40, 50), "Нов Запис" as newName if one is given.</summary>
    Private Sub Stamp(Optional newName As String = Nothing)
        ' Form2 opens modally from Button2, so its answer is armed before the click. After Button1
        ' applies the stamp it is closed, which lets PerformClick return.
        Answer("Form2", Sub(w)
                            Dim form2 = CType(w, ProFilesApp.Form2)
                            form2.ComboBox2.SelectedIndex = 2
                            form2.ComboBox1.SelectedIndex = 1
                            form2.Pos1.Value = 40
                            form2.Pos2.Value = 50
                            If newName IsNot Nothing Then
                                ' RadioButton2 selects saving under a new name, which is taken
                                ' from txtNameNew.
                                form2.RadioButton2.PerformClick()
                                form2.txtNameNew.Text = newName
                            End If
                            form2.Button1.PerformClick()
                            form2.Close()
                        End Sub)
        F.Button2.PerformClick()
    End Sub

    <Fact>
    Public Sub WatermarkDrawsTheNameInTheChosenColourSizeAndPlace()
        Start()
        AddProfile("ivan", "petrov", Photo("ivan"))
        OpenProfile("IVAN PETROV")
        Stamp("my pic?.jpg")
        Dim red = RedPixels(F.PictureBox1.Image)
        Assert.NotEmpty(red)
        ' The lowest red X and Y may lie a few pixels past (40, 50) because of the space inside
        ' the glyphs. A height between 8 and 20 pixels fits a size of 15.
        Assert.InRange(red.Min(Function(p) p.X), 40, 50)
        Assert.InRange(red.Min(Function(p) p.Y), 50, 60)
        Assert.InRange(red.Max(Function(p) p.Y) - red.Min(Function(p) p.Y), 8, 20)
        ' The new name has its space and "?" stripped, so "my pic?.jpg" becomes "mypic.jpg".
        Assert.Equal("mypic.jpg", ProFilesApp.Module1.ImageNameNew)
    End Sub

    <Fact>
    Public Sub SaveImageUpdatesThePhotoOrSavesANewFile()
        Start()
        AddProfile("ivan", "petrov", Photo("ivan"))
        OpenProfile("IVAN PETROV")
        Stamp()
        F.saveStatus.PerformClick()
        ' With no new name, Запис изобр. overwrites the photo at PicSet.Text. Each image is opened
        ' in a Using block so the file is not left locked.
        F.Button4.PerformClick()
        Using saved As Image = Image.FromFile(F.PicSet.Text)
            Assert.NotEmpty(RedPixels(saved))
        End Using

        Stamp("stamped")
        F.saveStatus.PerformClick()
        Reply("OK")
        F.Button4.PerformClick()
        ' With a new name the image is saved as a .jpg in the profiles folder, and the message
        ' shows the folder as "C:profiles", without the backslash.
        Assert.Contains("C:profiles", Said)
        Using saved As Image = Image.FromFile(Path.Combine(Profiles, "stamped.jpg"))
            Assert.NotEmpty(RedPixels(saved))
        End Using
    End Sub
End Class
