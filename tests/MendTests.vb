' Faults of the first commit that gave wrong results (the hour, the open log, the detected colour
' and the random colour are shown by their jobs' tests in JobTests).
Public Class MendTests

    <Fact>
    Public Sub RecognitionFollowsSpeechModeOn()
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
        Assert.Equal("0", Lamp(Sub() Type("off"), 1).Sent)
        Assert.Equal("Lamp Is OFF", Form1.Label2.Text)
    End Sub
End Class
