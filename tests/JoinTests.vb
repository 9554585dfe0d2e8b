' The menu entries joined to the code that does their job (the colour picker's test is in JobTests).
Public Class JoinTests

    <Fact>
    Public Sub BlinkSwitchesARedLampOnAndOff()
        Lamp(Sub() Answer(Sub() Form1.Button1.PerformClick(), "OK"), 1)
        Assert.Equal("10", Lamp(Sub() Form1.BLINKToolStripMenuItem.PerformClick(), 2).Sent)
    End Sub

    <Fact>
    Public Sub EmailLogMailsTheLogToTheTypedAddress()
        ' The mail server on this machine writes what it receives to mail.log beside the tests.
        Dim mail = IO.Path.Combine(Folder, "mail.log")
        Dim entry = Lamp(Sub() Form1.Button2.PerformClick(), 1).Logged.Trim()
        Dim emailLog As Action = Sub() Form1.EmailLogToolStripMenuItem.PerformClick()
        Dim before = IO.File.ReadAllText(mail).Length
        Answer(emailLog, "OK", "")
        Assert.Equal(before, IO.File.ReadAllText(mail).Length)
        Answer(emailLog, "OK", "owner@localhost")
        Dim received = IO.File.ReadAllText(mail).Substring(before)
        Assert.Contains("To: owner@localhost", received)
        Assert.Contains(entry, received)
    End Sub
End Class
