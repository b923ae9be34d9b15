''' <summary>
''' Drives the snow program through its forms as a user would and checks fields, labels and saved
''' settings. Each test takes default form instances from My.Forms, shows them, then moves sliders
''' or clicks menu items and buttons. Dispose throws away both default instances and deletes the
''' product's settings section, so each test starts from the defaults of speed 20 and flake 1. Flake
''' images are checked by comparing their sizes with the resources.
''' </summary>
Public Class SnowTests
    Implements IDisposable

    ' Mono takes Application.ProductName from the calling assembly here: the program saves under its name.
    Private ReadOnly product As String = GetType(Falling_Snow.Form1).Assembly.GetName().Name

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Setting a My.Forms entry to Nothing makes the next access build a new form, so no state
        ' carries over to the next test.
        Falling_Snow.My.Forms.Form1 = Nothing
        Falling_Snow.My.Forms.Form2 = Nothing
        ' The check comes first because DeleteSetting raises an error when the section does not
        ' exist.
        If GetAllSettings(product, product) IsNot Nothing Then DeleteSetting(product)
    End Sub

    ''' <summary>
    ''' Writes the same keys that the forms read on load, so the next new instance picks them up.
    ''' </summary>
    Private Sub Save(ByVal speed As String, ByVal flake As String)
        SaveSetting(product, product, "speed", speed)
        SaveSetting(product, product, "flake", flake)
    End Sub

    ' Moves a slider the way a user does: the new value, then its Scroll event.
    Private Sub MoveSlider(ByVal slider As TrackBar, ByVal value As Integer)
        slider.Value = value
        ' OnScroll is protected, so reflection is used to raise Scroll and run the handlers the
        ' form attached.
        GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(slider, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub TheProgramStartsAndKeepsRunning()
        Using program = Diagnostics.Process.Start("mono", """" & New Uri(GetType(Falling_Snow.Form1).Assembly.CodeBase).LocalPath & """")
            ' If WaitForExit returns False after five seconds, the process is still running. It is
            ' then killed so that it does not outlive the test.
            Assert.False(program.WaitForExit(5000))
            program.Kill()
        End Using
    End Sub

    <Fact>
    Public Sub StartCoversTheScreenWithTheSavedSpeedAndFlake()
        Dim snow = Falling_Snow.My.Forms.Form1
        snow.Show()
        Assert.Equal(Screen.PrimaryScreen.Bounds, snow.Bounds)
        Assert.Equal(20, snow.flakespeed)
        Assert.Equal(Falling_Snow.My.Resources._1.Size, snow.flakeimage.Size)

        ' Dropping the instance makes the next access run Load again, which reads the settings
        ' just saved.
        Falling_Snow.My.Forms.Form1 = Nothing
        Save("40", "2")
        snow = Falling_Snow.My.Forms.Form1
        snow.Show()
        Assert.Equal(40, snow.flakespeed)
        Assert.Equal(Falling_Snow.My.Resources._2.Size, snow.flakeimage.Size)
    End Sub

    <Fact>
    Public Sub TickMovesFlakesDownFasterAtHigherSpeedAndBackToTheTop()
        Dim snow = Falling_Snow.My.Forms.Form1
        snow.Show()
        snow.flakes(0) = New Point(5, 100)
        ' A flake at exactly the form height passes it after one step and restarts above the top,
        ' so its Y must be negative.
        snow.flakes(1) = New Point(5, snow.Height)
        snow.flakespeed = 10
        snow.Timer1_Tick(Nothing, EventArgs.Empty)
        Assert.True(snow.flakes(1).Y < 0)
        ' Speed 10 gives a step of 2 and speed 50 gives a step of 10, so the second step must be
        ' larger than the first.
        Dim slowStep = snow.flakes(0).Y - 100
        snow.flakespeed = 50
        snow.Timer1_Tick(Nothing, EventArgs.Empty)
        Assert.True(slowStep > 0)
        Assert.True(snow.flakes(0).Y - 100 - slowStep > slowStep)
    End Sub

    <Fact>
    Public Sub OptionsShowsTheSavedSpeedAndFlakeOrTheDefaults()
        Dim options = Falling_Snow.My.Forms.Form2
        options.Show()
        Assert.Equal("Falling Snow Options", options.Text)
        ' Reading Form1 here builds its default instance as well.
        Assert.Equal(Falling_Snow.My.Forms.Form1.NotifyIcon1.Icon.Size, options.Icon.Size)
        Assert.Equal(20, options.trackspeed.Value)
        Assert.Equal(1, options.trackflakes.Value)

        Falling_Snow.My.Forms.Form2 = Nothing
        Save("40", "3")
        options = Falling_Snow.My.Forms.Form2
        options.Show()
        Assert.Equal(40, options.trackspeed.Value)
        Assert.Equal(3, options.trackflakes.Value)
    End Sub

    <Fact>
    Public Sub SpeedSliderSetsTheRunningSnowOnlyAtTens()
        Dim snow = Falling_Snow.My.Forms.Form1
        snow.Show()
        Dim options = Falling_Snow.My.Forms.Form2
        options.Show()
        MoveSlider(options.trackspeed, 30)
        Assert.Equal(" 30", options.Label1.Text)
        Assert.Equal(30, snow.flakespeed)
        ' The label follows every value, but the running speed stays at 30 because 25 is not a
        ' multiple of ten.
        MoveSlider(options.trackspeed, 25)
        Assert.Equal(" 25", options.Label1.Text)
        Assert.Equal(30, snow.flakespeed)
    End Sub

    <Fact>
    Public Sub FlakeSliderShowsThePreview()
        Dim options = Falling_Snow.My.Forms.Form2
        options.Show()
        MoveSlider(options.trackflakes, 2)
        Assert.Equal(Falling_Snow.My.Resources._2.Size, options.PictureBox1.BackgroundImage.Size)
        MoveSlider(options.trackflakes, 3)
        Assert.Equal(Falling_Snow.My.Resources._3.Size, options.PictureBox1.BackgroundImage.Size)
    End Sub

    <Fact>
    Public Sub OkSavesClosesAndTheSnowFallsWithTheChosenFlake()
        Dim snow = Falling_Snow.My.Forms.Form1
        snow.Show()
        Dim options = Falling_Snow.My.Forms.Form2
        ' ShowDialog blocks until the dialog closes, so the slider changes and the OK click run
        ' from the Shown handler while the dialog is open.
        AddHandler options.Shown, Sub()
                                      options.trackspeed.Value = 40
                                      options.trackflakes.Value = 3
                                      options.Button1.PerformClick()
                                  End Sub
        snow.OptionsToolStripMenuItem.PerformClick()
        ' After OK, the dialog is hidden, both values are saved as strings, and the reload that
        ' follows ShowDialog has switched the snow to flake 3.
        Assert.False(options.Visible)
        Assert.Equal("40", GetSetting(product, product, "speed"))
        Assert.Equal("3", GetSetting(product, product, "flake"))
        Assert.Equal(Falling_Snow.My.Resources._3.Size, snow.flakeimage.Size)
    End Sub

    <Fact>
    Public Sub ExitClosesTheSnow()
        Dim snow = Falling_Snow.My.Forms.Form1
        snow.Show()
        snow.ExitToolStripMenuItem.PerformClick()
        ' Closing a form that was opened with Show disposes it.
        Assert.True(snow.IsDisposed)
    End Sub
End Class
