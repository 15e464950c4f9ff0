''' <summary>
''' The notch and its settings window through the program's own default instances, as a click, a scroll or the clock
''' would drive them.
''' </summary>
Public Class NotchTests
    Implements IDisposable

    ' Each test leaves no window behind for the next to find.
    Public Sub Dispose() Implements IDisposable.Dispose
        My.Forms.NotchSettings = Nothing
        My.Forms.Form1 = Nothing
    End Sub

    Private Shared ReadOnly Property Settings As NotchSettings
        Get
            Return My.Forms.NotchSettings
        End Get
    End Property

    Private Shared Function CentreFor(width As Integer) As Integer
        Return CInt(SystemInformation.PrimaryMonitorSize.Width / 2 - width / 2)
    End Function

    ' Raises a protected event method such as OnScroll or OnTick, as the user or a timer would.
    Private Shared Sub Raise(target As Object, method As String)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {EventArgs.Empty})
    End Sub

    ' Ticks whichever swing timer runs, as the clock would, until done holds or 2000 ticks pass.
    Private Shared Sub TickUntil(done As Func(Of Boolean))
        Dim timers = {Settings.TimerMag, Settings.TimerSpeed, Settings.TimerBack1, Settings.TimerBack2}
        For tick = 1 To 2000
            If done() Then Return
            Raise(timers.First(Function(timer) timer.Enabled), "OnTick")
        Next
    End Sub

    Private Class Application
        Inherits My.MyApplication

        Public Function CreateMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Public Sub Starts_with_the_notch_at_the_top_centre()
        Dim notch = New Application().CreateMainForm()
        notch.Show()

        Assert.Same(My.Forms.Form1, notch)
        Assert.Equal(New Size(177, 59), notch.Size)
        Assert.Equal(FormBorderStyle.None, notch.FormBorderStyle)
        Assert.True(notch.TopMost)
        Assert.Equal(New Point(CentreFor(177), 0), notch.Location)
    End Sub

    <Fact>
    Public Sub Clicking_the_notch_opens_the_settings_at_its_size()
        My.Forms.Form1.Show()
        My.Forms.Form1.Size = New Size(200, 40)

        Raise(My.Forms.Form1.PictureBox1, "OnClick")

        Assert.True(Settings.Visible)
        Assert.Equal(200, Settings.TrackBarWidth.Value)
        Assert.Equal(40, Settings.TrackBarHeight.Value)

        ' Reopened after the swing left the bar wider than the slider reaches.
        Settings.Close()
        My.Forms.Form1.Width = 330
        Raise(My.Forms.Form1.PictureBox1, "OnClick")
        Assert.Equal(320, Settings.TrackBarWidth.Value)
    End Sub

    <Fact>
    Public Sub Width_slider_resizes_and_recentres_the_notch()
        Settings.Show()
        Settings.TrackBarWidth.Value = 250

        Raise(Settings.TrackBarWidth, "OnScroll")

        Assert.Equal(250, My.Forms.Form1.Width)
        Assert.Equal(250, My.Forms.Form1.PictureBox1.Width)
        Assert.Equal(New Point(CentreFor(250), 0), My.Forms.Form1.Location)
    End Sub

    <Fact>
    Public Sub Height_slider_resizes_and_recentres_the_notch()
        Settings.Show()
        Settings.TrackBarHeight.Value = 30

        Raise(Settings.TrackBarHeight, "OnScroll")

        Assert.Equal(30, My.Forms.Form1.Height)
        Assert.Equal(30, My.Forms.Form1.PictureBox1.Height)
        Assert.Equal(New Point(CentreFor(177), 0), My.Forms.Form1.Location)
    End Sub

    <Fact>
    Public Sub Magnitude_starts_the_swing_only_when_above_zero()
        Settings.Show()
        Settings.TrackBarMagnitude.Value = 0
        Raise(Settings.TrackBarMagnitude, "OnScroll")
        Assert.False(Settings.TimerMag.Enabled)

        Settings.TrackBarSpeed.Value = 3
        Settings.TrackBarMagnitude.Value = 5
        Raise(Settings.TrackBarMagnitude, "OnScroll")
        Assert.True(Settings.TimerMag.Enabled)

        Raise(Settings.TimerMag, "OnTick")
        Assert.Equal(180, My.Forms.Form1.Width)
        Assert.Equal(180, My.Forms.Form1.PictureBox1.Width)

        ' Scrolled again while a later timer runs, the swing restarts with one timer only.
        TickUntil(Function() Settings.TimerSpeed.Enabled)
        Raise(Settings.TrackBarMagnitude, "OnScroll")
        Assert.True(Settings.TimerMag.Enabled)
        Assert.False(Settings.TimerSpeed.Enabled)
    End Sub

    <Fact>
    Public Sub Swing_turns_back_past_the_right_edge_and_restarts_from_the_left()
        Settings.Show()
        Settings.TrackBarSpeed.Value = 10
        Settings.TrackBarMagnitude.Value = 20
        Raise(Settings.TrackBarMagnitude, "OnScroll")

        TickUntil(Function() Settings.TimerBack2.Enabled)
        Assert.True(Settings.TimerBack2.Enabled)
        Assert.True(My.Forms.Form1.Left > SystemInformation.PrimaryMonitorSize.Width)
        ' The bar took the slider's width again; the same tick took the first step of the way back.
        Assert.Equal(177 - 10, My.Forms.Form1.PictureBox1.Width)

        TickUntil(Function() Settings.TimerMag.Enabled)
        Assert.True(Settings.TimerMag.Enabled)
        Assert.False(Settings.TimerBack2.Enabled)
        Assert.Equal(0, My.Forms.Form1.Left)
    End Sub

End Class
