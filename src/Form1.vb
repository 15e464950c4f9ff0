Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts where NotchSettings.CenterForm puts the bar: the top centre of the primary monitor.
        Me.Location = New Point(SystemInformation.PrimaryMonitorSize.Width / 2 - Me.Width / 2, 0)
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        NotchSettings.Show()
    End Sub

End Class
