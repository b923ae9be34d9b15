''' <summary>
''' Settings dialog for a flake speed and a flake image choice, both restored from saved application
''' settings on load and saved back when Button1 is clicked. Moving the speed slider pushes its
''' value to Form1.flakespeed at once, while the flake slider only swaps the preview image shown
''' here.
''' </summary>
Public Class Form2

    Private Sub trackflakes_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trackflakes.Scroll
        ' Values other than 1 to 3 leave the preview unchanged.
        If trackflakes.Value = 1 Then
            PictureBox1.BackgroundImage = My.Resources._1
        ElseIf trackflakes.Value = 2 Then
            PictureBox1.BackgroundImage = My.Resources._2
        ElseIf trackflakes.Value = 3 Then
            PictureBox1.BackgroundImage = My.Resources._3
        End If
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Application.EnableVisualStyles()

        ' The stored string is converted to an Integer, and a value outside the slider's range
        ' makes the assignment throw.
        trackspeed.Value = GetSetting(Application.ProductName, Application.ProductName, "speed", "20")
        Label1.Text = Str(trackspeed.Value)

        trackflakes.Value = GetSetting(Application.ProductName, Application.ProductName, "flake", "1")
        ' Setting Value in code does not raise Scroll, so the handler is called directly to show
        ' the matching preview.
        trackflakes_Scroll(sender, e)
    End Sub

    Private Sub trackspeed_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trackspeed.Scroll
        Label1.Text = Str(trackspeed.Value)

        ' Only 10, 20, 30, 40 and 50 update Form1.flakespeed. Any other value leaves it as it was.
        If trackspeed.Value = 10 Then
            Form1.flakespeed = 10
        ElseIf trackspeed.Value = 20 Then
            Form1.flakespeed = 20

        ElseIf trackspeed.Value = 30 Then
            Form1.flakespeed = 30

        ElseIf trackspeed.Value = 40 Then
            Form1.flakespeed = 40

        ElseIf trackspeed.Value = 50 Then
            Form1.flakespeed = 50

        End If
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        System.Diagnostics.Process.Start("http://www.sample-publisher.example/")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closing the form any other way skips saving, though Form1.flakespeed has already
        ' changed.
        SaveSetting(Application.ProductName, Application.ProductName, "speed", trackspeed.Value)
        SaveSetting(Application.ProductName, Application.ProductName, "flake", trackflakes.Value)
        Me.Close()
    End Sub
End Class
