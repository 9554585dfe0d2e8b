' One test a job of the first commit, through Form1 as the program starts it.
Public Class JobTests

    <Fact>
    Public Sub StartSwitchesTheLampOffAndSaysSo()
        Assert.Equal("0", StartSent)
        Assert.Equal("Lamp Is Off", StartStatus)
    End Sub

    <Fact>
    Public Sub ColourPickerSendsTheChosenColour()
        For Each pick As Action In {Sub() Click(Form1.PictureBox1), Sub() Form1.COLORPICKERToolStripMenuItem.PerformClick()}
            OnUi(Sub() Form1.colordialog.Color = Color.FromArgb(255, 128, 0))
            Assert.Equal("9255,128,0", Lamp(Sub() Answer(pick, "OK"), 10).Sent)
            Assert.Equal("", Lamp(Sub() Answer(pick, "Cancel")).Sent)
        Next
    End Sub

    <Fact>
    Public Sub LampOffSendsOffAndLogsTheHourOnATwelveHourClock()
        ' The clock is set to five in the morning, where an hour less twelve would be negative.
        Dim offset = (5 - Date.UtcNow.Hour + 24) Mod 24
        If offset > 12 Then offset -= 24
        Environment.SetEnvironmentVariable("TZ", "Etc/GMT" & If(offset > 0, "-", "+") & Math.Abs(offset))
        TimeZoneInfo.ClearCachedData()
        Try
            Dim pressed = Lamp(Sub() Form1.Button2.PerformClick(), 1)
            Assert.Equal("0", pressed.Sent)
            Assert.Equal("Lamp Is OFF", Form1.Label2.Text)
            Assert.Equal("Color : NA", Form1.Label3.Text)
            Assert.Matches("^\r\nLamp Became Off  on Day: \d+  Hour: 5 Minute : \d+\r\n$", pressed.Logged)
        Finally
            Environment.SetEnvironmentVariable("TZ", Nothing)
            TimeZoneInfo.ClearCachedData()
        End Try
    End Sub

    <Fact>
    Public Sub RandomColourShowsItsComponentsFrom0To255InRgbOrder()
        ' New Random objects take their seeds from the runtime's source on this thread, seeded here.
        Dim source = GetType(Random).GetField("t_threadRandom", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        OnUi(Sub() source.SetValue(Nothing, New Random(11)))
        Dim seeds As New Random(11)
        Dim red = New Random(seeds.Next()).Next(0, 256), blue = New Random(seeds.Next()).Next(0, 256), green = New Random(seeds.Next()).Next(0, 256)
        Assert.Equal(red & " " & green & " " & blue, Answer(Sub() Form1.RANDOMCOLORToolStripMenuItem.PerformClick(), "OK"))
    End Sub

    <Fact>
    Public Sub DetectColourSendsTheClickedPixelOfTheStretchedImage()
        Dim image = IO.Path.Combine(IO.Path.GetTempPath(), "lamp-detect.png")
        Using picture As New Bitmap(2, 2)
            picture.SetPixel(1, 1, Color.FromArgb(10, 200, 30))
            picture.Save(image)
        End Using
        OnUi(Sub()
                 Form1.PictureBox4.Visible = True
                 Form1.PictureBox4.ImageLocation = image
             End Sub)
        Dim clicked = Lamp(Sub() Click(Form1.PictureBox4, New MouseEventArgs(MouseButtons.Left, 1, 310, 160, 0)), 9)
        Assert.Equal("910,200,30", clicked.Sent)
    End Sub

    <Fact>
    Public Sub OpeningAMissingLogMakesOneThatTakesTheNextEntry()
        Dim log = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ledlog.txt")
        For Each open As Action In {Sub() Click(Form1.PictureBox3), Sub() Form1.OpenToolStripMenuItem.PerformClick()}
            IO.File.Delete(log)
            Try
                OnUi(open)
            Catch ex As ComponentModel.Win32Exception
                ' Mono 6.8 can't hand a document to the desktop here.
            End Try
            Assert.True(IO.File.Exists(log))
            Assert.Contains("Lamp Became Off", Lamp(Sub() Form1.Button2.PerformClick(), 1).Logged)
        Next
    End Sub
End Class
