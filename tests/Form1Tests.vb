' The buttons, menu entries and spoken words of Form1, as the program starts it.
Public Class Form1Tests

    <Fact>
    Public Sub StartSwitchesTheLampOffAndSaysSo()
        ' Desk captures these once, when Form1 is first reached, so they hold whatever order the
        ' tests run in; "0" is the single byte the lamp receives for off.
        Assert.Equal("0", StartSent)
        Assert.Equal("Lamp Is Off", StartStatus)
    End Sub

    <Fact>
    Public Sub LampOnSendsRedAfterItsMessage()
        Dim message As String = Nothing
        ' Answer presses OK on the message box that Button1 opens, and only then does the click
        ' return; Lamp then waits for the one byte that follows it.
        Dim pressed = Lamp(Sub() message = Answer(Sub() Form1.Button1.PerformClick(), "OK"), 1)
        Assert.Equal("Setting default lamp color to red ", message)
        Assert.Equal("1", pressed.Sent)
        Assert.Equal("Lamp Is ON", Form1.Label2.Text)
        Assert.Equal("Color : Red", Form1.Label3.Text)
        Assert.Contains("Lamp Became On ( and set to default color red )", pressed.Logged)
    End Sub

    <Fact>
    Public Sub LampOffSendsOffAndLogsTheHourOnATwelveHourClock()
        ' The clock is set to five in the morning, where an hour less twelve would be negative.
        Dim offset = (5 - Date.UtcNow.Hour + 24) Mod 24
        If offset > 12 Then offset -= 24
        ' Etc/GMT names carry the inverted sign, so an offset of 9 gives Etc/GMT-9, which is
        ' UTC+9, and 20 + 9 wraps to 5; -5 gives Etc/GMT+5 and 10 - 5 = 5.
        Environment.SetEnvironmentVariable("TZ", "Etc/GMT" & If(offset > 0, "-", "+") & Math.Abs(offset))
        ' TimeZoneInfo caches the local zone, so without this the changed TZ would not be read.
        TimeZoneInfo.ClearCachedData()
        Try
            Dim pressed = Lamp(Sub() Form1.Button2.PerformClick(), 1)
            Assert.Equal("0", pressed.Sent)
            Assert.Equal("Lamp Is OFF", Form1.Label2.Text)
            Assert.Equal("Color : NA", Form1.Label3.Text)
            ' The entry is framed by CRLF on both sides, and the doubled spaces are matched as the
            ' log writes them.
            Assert.Matches("^\r\nLamp Became Off  on Day: \d+  Hour: 5 Minute : \d+\r\n$", pressed.Logged)
        Finally
            Environment.SetEnvironmentVariable("TZ", Nothing)
            TimeZoneInfo.ClearCachedData()
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersion()
        ' Both the button and the menu entry must show the same message, trailing space included.
        For Each about As Action In {Sub() Form1.Button3.PerformClick(), Sub() Form1.ABOUTToolStripMenuItem.PerformClick()}
            Assert.Equal("Quanto Dynamic Lamp (QDL) version 1.0 ", Answer(about, "OK"))
        Next
    End Sub

    <Fact>
    Public Sub VoiceWordsOfTheGrammarChangeTheColour()
        OnUi(Sub() Form1.CheckBox1.Checked = True)
        Dim spoken = Lamp(Sub()
                              ' Only "3" may arrive, so "purple", which comes first, must send
                              ' nothing; the Lamp wait covers both words because Settle pauses
                              ' after the first byte.
                              Type("purple")
                              Type("blue")
                          End Sub, 1)
        Assert.Equal("3", spoken.Sent)
        Assert.Equal("Color : Blue ", Form1.Label3.Text)
        Assert.Contains("Color Changed to blue on Day: ", spoken.Logged)
    End Sub

    <Fact>
    Public Sub ColourPickerSendsTheChosenColour()
        For Each pick As Action In {Sub() Click(Form1.PictureBox1), Sub() Form1.COLORPICKERToolStripMenuItem.PerformClick()}
            ' The dialog opens with this colour, so pressing OK returns it; "9" plus "255,128,0"
            ' is 10 bytes, and Cancel must send none.
            OnUi(Sub() Form1.colordialog.Color = Color.FromArgb(255, 128, 0))
            Assert.Equal("9255,128,0", Lamp(Sub() Answer(pick, "OK"), 10).Sent)
            Assert.Equal("", Lamp(Sub() Answer(pick, "Cancel")).Sent)
        Next
    End Sub

    <Fact>
    Public Sub RgbValueSendsTheTypedText()
        Dim rgb As Action = Sub() Form1.RGBVALUEToolStripMenuItem.PerformClick()
        ' "9" plus the typed "10,20,30" is 9 bytes; empty text sends nothing.
        Assert.Equal("910,20,30", Lamp(Sub() Answer(rgb, "OK", "10,20,30"), 9).Sent)
        Assert.Equal("", Lamp(Sub() Answer(rgb, "OK", "")).Sent)
    End Sub

    <Fact>
    Public Sub BrightnessGoesAsOneByteToARedGreenOrBlueLamp()
        Dim brightness As Action = Sub() Form1.BRIGHTNESSToolStripMenuItem.PerformClick()
        OnUi(Sub() Form1.CheckBox1.Checked = True)
        For Each colour In {"red", "green", "blue"}
            ' Each colour is chosen by voice and its byte awaited first, so that byte is not
            ' counted in the next Lamp call.
            Lamp(Sub() Type(colour), 1)
            ' Brightness is "7" followed by one raw byte; Settle decodes with code page 28591,
            ' which maps byte 200 to the character 200, hence ChrW(200).
            Assert.Equal("7" & ChrW(200), Lamp(Sub() Answer(brightness, "OK", "200"), 2).Sent)
        Next
        Assert.Equal("", Lamp(Sub() Answer(brightness, "OK", "")).Sent)
        ' 300 does not fit in one byte, so like empty text it must send nothing.
        Assert.Equal("", Lamp(Sub() Answer(brightness, "OK", "300")).Sent)
        Lamp(Sub() Type("white"), 1)
        ' A white lamp takes no brightness, even a valid one.
        Assert.Equal("", Lamp(Sub() Answer(brightness, "OK", "200")).Sent)
    End Sub

    <Fact>
    Public Sub FadeSendsItsCode()
        Assert.Equal("5", Lamp(Sub() Form1.FADEToolStripMenuItem.PerformClick(), 1).Sent)
    End Sub

    <Fact>
    Public Sub RandomColourShowsItsComponentsFrom0To255InRgbOrder()
        ' New Random objects take their seeds from the runtime's source on this thread, seeded here.
        Dim source = GetType(Random).GetField("t_threadRandom", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        ' The thread-static source belongs to the UI thread, so it is replaced there, not on the
        ' test thread.
        OnUi(Sub() source.SetValue(Nothing, New Random(11)))
        Dim seeds As New Random(11)
        Dim first As New Random(seeds.Next())
        Dim second As New Random(first.Next()), third As New Random(first.Next())
        ' The expected values are rebuilt from seed 11 in the same chain of draws; Next(0, 256)
        ' excludes 256, so each component is 0 to 255.
        Dim red = first.Next(0, 256), blue = second.Next(0, 256), green = third.Next(0, 256)
        Assert.Equal(red & " " & green & " " & blue, Answer(Sub() Form1.RANDOMCOLORToolStripMenuItem.PerformClick(), "OK"))
    End Sub

    <Fact>
    Public Sub DetectColourSendsTheClickedPixelOfTheStretchedImage()
        Dim image = IO.Path.Combine(IO.Path.GetTempPath(), "lamp-detect.png")
        ' Only pixel (1, 1) is coloured, so the click must land in the lower-right quarter of the
        ' stretched picture for the lamp to get 10,200,30.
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
        Dim log = IO.Path.Combine(Folder, "ledlog.txt")
        For Each open As Action In {Sub() Click(Form1.PictureBox3), Sub() Form1.OpenToolStripMenuItem.PerformClick()}
            ' Deleting the log first shows that opening it makes the file, and the next Lamp call
            ' shows new entries go into that file.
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

    <Fact>
    Public Sub ComputerTimeShowsForm2UntilItCloses()
        ' The menu entry hides Form1 and shows Form2; Form2's FormClosed handler shows Form1
        ' again.
        OnUi(Sub() Form1.COMPUTERTIMEToolStripMenuItem.PerformClick())
        Dim form2 = Application.OpenForms.OfType(Of WindowsApplication1.Form2)().Single()
        Assert.False(Form1.Visible)
        Assert.True(form2.Visible)
        OnUi(Sub() form2.Close())
        Assert.True(Form1.Visible)
    End Sub

    <Fact>
    Public Sub BlinkSwitchesARedLampOnAndOff()
        ' The lamp is first switched on red so that blinking has a red lamp; blinking sends "1"
        ' then "0".
        Lamp(Sub() Answer(Sub() Form1.Button1.PerformClick(), "OK"), 1)
        Assert.Equal("10", Lamp(Sub() Form1.BLINKToolStripMenuItem.PerformClick(), 2).Sent)
    End Sub

    <Fact>
    Public Sub EmailLogMailsTheLogToTheTypedAddress()
        ' The mail server on this machine writes what it receives to mail.log beside the tests.
        Dim mail = IO.Path.Combine(Folder, "mail.log")
        ' Trim drops the CRLF around the entry so it can be found inside the mail.
        Dim entry = Lamp(Sub() Form1.Button2.PerformClick(), 1).Logged.Trim()
        Dim emailLog As Action = Sub() Form1.EmailLogToolStripMenuItem.PerformClick()
        Dim before = IO.File.ReadAllText(mail).Length
        Answer(emailLog, "OK", "")
        ' An empty address must mail nothing, so mail.log keeps its length.
        Assert.Equal(before, IO.File.ReadAllText(mail).Length)
        Answer(emailLog, "OK", "owner@localhost")
        Dim received = IO.File.ReadAllText(mail).Substring(before)
        Assert.Contains("To: owner@localhost", received)
        Assert.Contains(entry, received)
    End Sub

    <Fact>
    Public Sub RecognitionFollowsSpeechModeOn()
        ' Unchecking disables recognition, so a grammar word typed then sends nothing.
        OnUi(Sub() Form1.CheckBox1.Checked = False)
        Assert.Equal("", Lamp(Sub() Type("green")).Sent)
        OnUi(Sub() Form1.CheckBox1.Checked = True)
        Assert.Equal("2", Lamp(Sub() Type("green"), 1).Sent)
        OnUi(Sub() Form1.CheckBox1.Checked = False)
        Assert.Equal("", Lamp(Sub() Type("green")).Sent)
    End Sub

    <Fact>
    Public Sub VoiceOffSaysTheLampIsOff()
        OnUi(Sub() Form1.CheckBox1.Checked = True)
        ' The spoken "off" sends the same "0" byte as Button2.
        Assert.Equal("0", Lamp(Sub() Type("off"), 1).Sent)
        Assert.Equal("Lamp Is OFF", Form1.Label2.Text)
    End Sub
End Class
