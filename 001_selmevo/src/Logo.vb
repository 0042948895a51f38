''' <summary>
''' Splash form that fits itself to its picture and closes itself after a few timer ticks.
''' </summary>
Public Class Logo
    Dim Ticks As Integer

    Private Sub Logo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.Left = 0
        PictureBox1.Top = 0
        Me.Width = PictureBox1.Width
        Me.Height = PictureBox1.Height
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Ticks += 1
        ' Closes on the third tick, so it shows for about three Timer1 intervals.
        If Ticks >= 3 Then Me.Close()
    End Sub
End Class
