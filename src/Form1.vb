''' <summary>
''' Fills the primary screen with 100 flake images that drop a little on every timer tick and wrap
''' back above the top. On load it reads the saved speed and flake choice, sizes the form to the
''' screen, scatters the flakes at random and starts the timer. loadflake must run before the timer
''' starts because each tick reads the image height. Each tick moves every flake, then invalidates
''' the form so that Paint draws the flakes at their new points.
''' </summary>
Public Class Form1

    ' How fast the flakes fall, read on every tick; Form2's speed slider sets it.
    Public flakespeed As Integer

    Friend flakes(99) As Point
    Friend flakeimage As Image
    Private random As New Random

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        flakespeed = GetSetting(Application.ProductName, Application.ProductName, "speed", "20")
        loadflake()
        Me.Bounds = Screen.PrimaryScreen.Bounds
        For i As Integer = 0 To flakes.Length - 1
            flakes(i) = New Point(random.Next(Me.Width), random.Next(Me.Height))
        Next
        Timer1.Start()
    End Sub

    Private Sub loadflake()
        Dim flake As String = GetSetting(Application.ProductName, Application.ProductName, "flake", "1")
        ' Any other saved value, including a missing one, falls back to flake 1.
        If flake = "2" Then
            flakeimage = My.Resources._2
        ElseIf flake = "3" Then
            flakeimage = My.Resources._3
        Else
            flakeimage = My.Resources._1
        End If
    End Sub

    Friend Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        For i As Integer = 0 To flakes.Length - 1
            ' Integer division: speed 20 moves a flake 4 pixels per tick, and any speed below 5
            ' moves nothing.
            flakes(i).Y += flakespeed \ 5
            If flakes(i).Y > Me.Height Then
                ' Restarting a full image height above the top makes the flake slide into view
                ' instead of appearing at once.
                flakes(i) = New Point(random.Next(Me.Width), -flakeimage.Height)
            End If
        Next
        Me.Invalidate()
    End Sub

    Private Sub Form1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        For Each flake As Point In flakes
            e.Graphics.DrawImage(flakeimage, flake)
        Next
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Form2.ShowDialog()
        ' Reloaded after the dialog closes, since the dialog may have saved a different flake.
        loadflake()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
End Class
