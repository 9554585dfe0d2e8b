' One test a job of the first commit, through Form1 as the program starts it.
Public Class JobTests

    <Fact>
    Public Sub StartSwitchesTheLampOffAndSaysSo()
        Assert.Equal("0", StartSent)
        Assert.Equal("Lamp Is Off", StartStatus)
    End Sub
End Class
