''' <summary>The jobs of Form1 that need no saved profile.</summary>
Public Class ProgramTests
    Inherits FormTest

    ''' <summary>Запиши / Промени, Изтрий, Избери снимка ..., Премахни and Запис изобр.: enabled only in work mode.</summary>
    Private Function EditButtons() As Control()
        Return {F.SaveData, F.EraseData, F.AddPic, F.RemovePic, F.Button4}
    End Function

    <Fact>
    Public Sub StartFillsListsInViewModeAndCountsProfiles()
        ' The files must exist before Start because the total is counted when the form loads. Only
        ' the two .dat files count, even though they are empty, and photo.jpg does not.
        Directory.CreateDirectory(Profiles)
        File.WriteAllText(Path.Combine(Profiles, "1.dat"), "")
        File.WriteAllText(Path.Combine(Profiles, "2.dat"), "")
        File.WriteAllText(Path.Combine(Profiles, "photo.jpg"), "")
        Start()

        Assert.Equal({"Не", "1", "2", "3"}, F.Brother1.Items.Cast(Of Object).Select(Function(o) o.ToString()))
        Assert.Equal({"Не", "1", "2", "3"}, F.Sister1.Items.Cast(Of Object).Select(Function(o) o.ToString()))
        ' Each date list begins with "--" followed by its range, so the years 1980 to 2000 give 21
        ' numbers after "--", and the selection starts on "--".
        For Each list In {Tuple.Create(F.dateDay, 1, 31), Tuple.Create(F.dateMonth, 1, 12), Tuple.Create(F.dateYear, 1980, 2000)}
            Assert.Equal({"--"}.Concat(Enumerable.Range(list.Item2, list.Item3 - list.Item2 + 1).Select(Function(n) n.ToString())),
                         list.Item1.Items.Cast(Of Object).Select(Function(o) o.ToString()))
            Assert.Equal(0, list.Item1.SelectedIndex)
        Next
        ' The form opens in view mode, with every editing button disabled.
        Assert.True(F.SearchStatus.Checked)
        Assert.All(EditButtons(), Sub(b) Assert.False(b.Enabled, b.Text))
        Assert.Equal("Общо: 2", F.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub WorkModeEnablesAndViewModeDisablesTheEditButtons()
        Start()
        ' saveStatus and SearchStatus switch between work mode and view mode, enabling and
        ' disabling the same five buttons.
        F.saveStatus.PerformClick()
        Assert.All(EditButtons(), Sub(b) Assert.True(b.Enabled, b.Text))
        F.SearchStatus.PerformClick()
        Assert.All(EditButtons(), Sub(b) Assert.False(b.Enabled, b.Text))
    End Sub

    <Fact>
    Public Sub NewClearsTheFormOnlyInWorkMode()
        Start()
        Dim boxes As TextBox() = {F.Name1, F.Name2, F.Name3, F.Addres, F.PhoneN, F.emaill, F.Vuz, F.PicSet}
        Dim lists As ComboBox() = {F.dateDay, F.dateMonth, F.dateYear, F.Brother1, F.Sister1}
        For Each box In boxes
            box.Text = "x"
        Next
        F.SexWomen.Checked = True
        For Each list In lists
            list.SelectedIndex = 2
        Next
        F.PictureBox1.Image = New Bitmap(4, 4)
        ' In view mode Нов only shows a message telling the user to switch modes, and every field
        ' keeps its value.
        Reply("OK")
        F.AddNewPersonToolStripMenuItem.PerformClick()
        Assert.Contains("Добавяне / Актуализация", Said)
        Assert.Equal("x", F.Name1.Text)
        Assert.True(F.SexWomen.Checked)
        Assert.Equal(2, F.dateYear.SelectedIndex)
        Assert.NotNull(F.PictureBox1.Image)

        F.saveStatus.PerformClick()
        ' In work mode Нов empties every text box, unchecks both sexes, puts every list back on
        ' index 0, drops the picture and shows Label14.
        F.AddNewPersonToolStripMenuItem.PerformClick()
        For Each box In boxes
            Assert.Equal("", box.Text)
        Next
        Assert.False(F.SexMan.Checked Or F.SexWomen.Checked)
        For Each list In lists
            Assert.Equal(0, list.SelectedIndex)
        Next
        Assert.Null(F.PictureBox1.Image)
        Assert.True(F.Label14.Visible)
    End Sub

    <Fact>
    Public Sub AboutShowsItsMessage()
        Start()
        Reply("OK")
        F.AboutProgramToolStripMenuItem.PerformClick()
        Assert.Contains("Иван Иванов", Said)
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainForm()
        Start()
        ' Изход disposes the main form, and it disappears from Application.OpenForms.
        F.CloseToolStripMenuItem.PerformClick()
        Assert.True(F.IsDisposed)
        Assert.DoesNotContain(F, Application.OpenForms.Cast(Of Form))
    End Sub
End Class
