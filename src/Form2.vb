''' <summary>
''' Collects drawing settings into variables declared outside this class and then calls PutInPic to
''' apply them. Load fills the two combo boxes and resets the choices. The click handler turns the
''' colour index into a Brush, copies the two positions and the size, and calls PutInPic. The radio
''' buttons switch SaveAsNew between 0 and -1 and enable the name box only for the second option.
''' Forbidden characters are stripped from that box as they are typed, and on closing SaveAsNew is
''' set again from whichever radio button is checked.
''' </summary>
Public Class Form2

    Private Sub Form2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If RadioButton1.Checked = True Then
            SaveAsNew = 0
        End If
        If RadioButton2.Checked = True Then
            SaveAsNew = -1
        End If
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If any statement below fails, it is skipped and the next one runs, so a failure leaves
        ' the form partly filled instead of raising an error.
        On Error Resume Next
        With ComboBox1
            .Items.Clear()
            .Items.Add(10)
            .Items.Add(15)
            .Items.Add(20)
            .Items.Add(25)
            .Items.Add(30)
        End With
        With ComboBox2
            .Items.Clear()
            ' The order of these entries matters because Button1_Click maps SelectedIndex 0 to 5
            ' onto brushes by position.
            .Items.Add("Черно")
            .Items.Add("Бял")
            .Items.Add("Червен")
            .Items.Add("Зелен")
            .Items.Add("Син")
            .Items.Add("Жълт")
        End With
        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 0
        ' If this changes the check state, RadioButton1_CheckedChanged runs, which sets SaveAsNew
        ' to 0 and disables the name box.
        RadioButton1.Checked = True
        txtNameNew.Text = ""
        ImageNameNew = ""
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' An index outside 0 to 5, such as -1 when nothing is selected, matches no case and leaves
        ' WaterColor unchanged.
        Select Case ComboBox2.SelectedIndex
            Case 0
                WaterColor = Brushes.Black
            Case 1
                WaterColor = Brushes.White
            Case 2
                WaterColor = Brushes.Red
            Case 3
                WaterColor = Brushes.Green
            Case 4
                WaterColor = Brushes.Blue
            Case 5
                WaterColor = Brushes.Yellow
        End Select
        WaterPosition1 = Pos1.Value
        WaterPosition2 = Pos2.Value
        ' The combo box text, for example "15", is assigned as it is, and its conversion depends
        ' on the declared type of WaterSize.
        WaterSize = ComboBox1.Text
        If RadioButton1.Checked = True Then SaveAsNew = -1 Else SaveAsNew = 0
        If RadioButton2.Checked = True Then SaveAsNew = 0 Else SaveAsNew = 0
        PutInPic()
        ' PutInPic runs before this assignment, so it sees the ImageNameNew value left by Load or
        ' by an earlier click.
        ImageNameNew = txtNameNew.Text
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when the button is checked and when it is cleared, so this runs on
    ''' either change.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        SaveAsNew = -1
        txtNameNew.Enabled = True
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        SaveAsNew = 0
        txtNameNew.Enabled = False
    End Sub

    Private Sub txtNameNew_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNameNew.TextChanged
        If txtNameNew.Text.Contains(" ") Or _
        txtNameNew.Text.Contains("/") Or _
        txtNameNew.Text.Contains("\") Or _
        txtNameNew.Text.Contains("'") Or _
        txtNameNew.Text.Contains("*") Or _
        txtNameNew.Text.Contains("!") Or _
        txtNameNew.Text.Contains("=") Or _
        txtNameNew.Text.Contains(">") Or _
        txtNameNew.Text.Contains("<") Or _
        txtNameNew.Text.Contains("|") Or _
        txtNameNew.Text.Contains("?") Or _
        txtNameNew.Text.Contains(":") Or _
        txtNameNew.Text.Contains("""") Then
            ' Assigning Text raises TextChanged again, but the second pass finds none of the
            ' characters and stops, so the handler does not loop. For example, typing "a b/c"
            ' leaves "abc".
            txtNameNew.Text = txtNameNew.Text.Replace(" ", "")
            txtNameNew.Text = txtNameNew.Text.Replace("/", "")
            txtNameNew.Text = txtNameNew.Text.Replace("\", "")
            txtNameNew.Text = txtNameNew.Text.Replace("'", "")
            txtNameNew.Text = txtNameNew.Text.Replace("*", "")
            txtNameNew.Text = txtNameNew.Text.Replace("!", "")
            txtNameNew.Text = txtNameNew.Text.Replace("=", "")
            txtNameNew.Text = txtNameNew.Text.Replace(">", "")
            txtNameNew.Text = txtNameNew.Text.Replace("<", "")
            txtNameNew.Text = txtNameNew.Text.Replace(":", "")
            txtNameNew.Text = txtNameNew.Text.Replace("?", "")
            txtNameNew.Text = txtNameNew.Text.Replace("|", "")
            txtNameNew.Text = txtNameNew.Text.Replace("""", "")
            ' Replacing Text moves the caret to the start, so it is put back at the end to let
            ' typing continue.
            txtNameNew.SelectionStart = txtNameNew.TextLength
        End If
    End Sub
End Class
