Imports System.Reflection
Imports ProFilesApp = ProFiles

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts the program's own default Form1 in a fresh temporary working directory, so the
''' profiles folder "C:\profiles" is made there, and answers modal windows as a user would.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Protected ReadOnly Profiles As String = Path.Combine(Dir, "C:\profiles")
    Protected F As ProFilesApp.Form1
    Protected Said As String

    Sub New()
        Directory.CreateDirectory(Dir)
        Environment.CurrentDirectory = Dir
        ' Module1 keeps its state between forms; a new program starts with these values.
        ProFilesApp.Module1.NameopenedF = False
        ProFilesApp.Module1.sex = "0"
        ProFilesApp.Module1.getname = Nothing
    End Sub

    Protected Sub Start()
        F = ProFilesApp.My.MyProject.Forms.Form1
        F.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If F IsNot Nothing Then F.Dispose()
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(Dir, True)
    End Sub

    ''' <summary>Once a window of the given type is open, hands it to act.</summary>
    Protected Sub Answer(kind As String, act As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each w As Form In Application.OpenForms
                                   If w.GetType().Name = kind AndAlso w.Visible Then
                                       t.Stop()
                                       act(w)
                                       Return
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Answers the next message box with the button of that text and keeps its message in Said.</summary>
    Protected Sub Reply(button As String)
        Said = Nothing
        Answer("MessageBoxForm", Sub(w)
                                     Said = w.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(w)
                                     Press(w, button)
                                 End Sub)
    End Sub

    Protected Shared Sub Press(w As Control, text As String)
        For Each c As Control In w.Controls
            If TypeOf c Is Button AndAlso c.Text = text Then CType(c, Button).PerformClick() : Return
        Next
    End Sub

    ''' <summary>Work mode, Файл → Нов, first name, surname, Мъж, photo path and what more sets, then Запиши / Промени.</summary>
    Protected Sub AddProfile(first As String, last As String, Optional photo As String = "", Optional more As Action = Nothing)
        F.saveStatus.PerformClick()
        F.AddNewPersonToolStripMenuItem.PerformClick()
        F.Name1.Text = first
        F.Name3.Text = last
        F.SexMan.Checked = True
        F.PicSet.Text = photo
        If more IsNot Nothing Then more()
        F.SaveData.PerformClick()
    End Sub

    ''' <summary>Покажи всички, then Отвори on the result of that name.</summary>
    Protected Sub OpenProfile(name As String)
        F.Button3.PerformClick()
        F.ListRes.SelectedIndex = F.ListRes.Items.IndexOf(name)
        F.OpenFind.PerformClick()
    End Sub

    Protected Function Files() As String()
        Return Directory.GetFiles(Profiles, "*.dat")
    End Function

    ''' <summary>A white picture saved as PNG under the working directory.</summary>
    Protected Function Photo(name As String) As String
        Dim file As String = Path.Combine(Dir, name & ".png")
        Using bmp As New Bitmap(120, 120)
            Graphics.FromImage(bmp).Clear(Color.White)
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    ''' <summary>The pixels of the picture that are pure red, the colour "Червен" stamps.</summary>
    Protected Shared Function RedPixels(img As Image) As List(Of Point)
        Dim found As New List(Of Point)
        Using bmp As New Bitmap(img)
            For x As Integer = 0 To bmp.Width - 1
                For y As Integer = 0 To bmp.Height - 1
                    Dim c As Color = bmp.GetPixel(x, y)
                    If c.R > 200 AndAlso c.G < 90 AndAlso c.B < 90 Then found.Add(New Point(x, y))
                Next
            Next
        End Using
        Return found
    End Function
End Class
