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
End Class
