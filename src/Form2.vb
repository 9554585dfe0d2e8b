Public Class Form2

    Private Sub Form2_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Form1 was only hidden when this form was opened.
        Form1.Show()
    End Sub
End Class
