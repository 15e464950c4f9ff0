''' <summary>
''' Four timers hand control to one another: TimerMag and TimerSpeed swing Form1 right, then
''' TimerBack2 and TimerBack1 swing it back left.
''' </summary>
Public Class NotchSettings


    Private mag As Integer
    ''' <summary>
    ''' Horizontal position the swing is heading to; TimerSpeed adds the speed slider value each
    ''' tick and TimerBack2 subtracts it.
    ''' </summary>
    Private swingX As Integer
    ''' <summary>
    ''' Last location given to Form1; the edge checks read this value, so they see the previous
    ''' tick's position rather than swingX.
    ''' </summary>
    Private swingLocation As New Point
    ''' <summary>
    ''' Tick counter shared by all four timers; each timer resets it to zero when it hands control
    ''' to the next one.
    ''' </summary>
    Private ticks As Integer

    Private Sub NotchSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The swing can leave Form1 outside the width slider's 50-320, so the slider takes the nearest
        ' value in range. TrackBar.Value throws if Form1 is outside 20-80 high.
        TrackBarWidth.Value = Math.Min(Math.Max(Form1.Width, TrackBarWidth.Minimum), TrackBarWidth.Maximum)
        TrackBarHeight.Value = Form1.Height
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' End stops the whole application right after the link is handed to the shell.
        ShellExecute(0, "open", "https://space.bilibili.com/100000001", 1, 1, 0)
        End
    End Sub

    Private Sub TrackBarWidth_Scroll(sender As Object, e As EventArgs) Handles TrackBarWidth.Scroll
        Form1.Width = TrackBarWidth.Value
        Form1.PictureBox1.Width = TrackBarWidth.Value
        CenterForm()
    End Sub

    Private Sub TrackBarHeight_Scroll(sender As Object, e As EventArgs) Handles TrackBarHeight.Scroll
        Form1.Height = TrackBarHeight.Value
        Form1.PictureBox1.Height = TrackBarHeight.Value
        CenterForm()
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        ShellExecute(0, "open", "https://www.evmevio.com", 1, 1, 0)
    End Sub

    ''' <summary>
    ''' Pins Form1 to the top edge, centred on the primary screen: a 1920-wide screen and a 200-wide
    ''' form give X = 960 - 100 = 860.
    ''' </summary>
    Private Sub CenterForm()

        Dim centerPoint As Point
        centerPoint.X = SystemInformation.PrimaryMonitorSize.Width / 2 - Form1.Width / 2
        centerPoint.Y = 0
        Form1.Location = centerPoint
    End Sub

    Private Sub TrackBarMagnitude_Scroll(sender As Object, e As EventArgs) Handles TrackBarMagnitude.Scroll
        mag = 0
        ticks = 0
        ' Zero starts nothing, but it does not stop timers already running. Any other value restarts
        ' the swing at TimerMag alone.
        If TrackBarMagnitude.Value <> 0 Then
            TimerSpeed.Enabled = False
            TimerBack1.Enabled = False
            TimerBack2.Enabled = False
            TimerMag.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Widens Form1 and its picture by the speed value each tick; with magnitude 5 and speed 3 it
    ''' grows 15 pixels over five ticks, and the sixth tick hands off to TimerSpeed.
    ''' </summary>
    Private Sub TimerMag_Tick(sender As Object, e As EventArgs) Handles TimerMag.Tick

        If ticks < TrackBarMagnitude.Value Then

            ticks = ticks + 1
            Form1.Width = Form1.Width + TrackBarSpeed.Value
            Form1.PictureBox1.Width = Form1.PictureBox1.Width + TrackBarSpeed.Value
        Else
            TimerMag.Enabled = False
            TimerSpeed.Enabled = True
            ticks = 0
        End If
    End Sub

    ''' <summary>
    ''' Moves Form1 right while narrowing it; ticks is raised before the check, so with magnitude 5
    ''' it moves on four ticks and hands back to TimerMag on the fifth.
    ''' </summary>
    Private Sub TimerSpeed_Tick(sender As Object, e As EventArgs) Handles TimerSpeed.Tick

        swingX = swingX + TrackBarSpeed.Value
        ticks = ticks + 1
        ' The rest of this tick still runs after the handoff, with ticks at zero, so Form1 is
        ' placed once more at its last location.
        If swingLocation.X > SystemInformation.PrimaryMonitorSize.Width Then

            TimerSpeed.Enabled = False
            TimerMag.Enabled = False
            swingX = swingLocation.X
            TimerBack2.Enabled = True
            ticks = 0
            Form1.Width = TrackBarWidth.Value
            Form1.PictureBox1.Width = TrackBarWidth.Value

        End If


        If ticks < TrackBarMagnitude.Value Then

            ' The Double result is rounded back to Integer, so with speed 10 the 10.1 taken off
            ' rounds to the same 10 pixels the picture loses.
            Form1.Width = Form1.Width - TrackBarSpeed.Value * 1.01
            Form1.PictureBox1.Width = Form1.PictureBox1.Width - TrackBarSpeed.Value

            swingLocation.X = swingX

            swingLocation.Y = 0
            Form1.Location = swingLocation

        Else
            TimerMag.Enabled = True
            TimerSpeed.Enabled = False
            swingX = swingLocation.X
            ticks = 0

        End If
    End Sub

    ''' <summary>
    ''' Narrows Form1 for magnitude ticks, then hands the leftward move back to TimerBack2.
    ''' </summary>
    Private Sub TimerBack1_Tick(sender As Object, e As EventArgs) Handles TimerBack1.Tick

        If ticks < TrackBarMagnitude.Value Then

            ticks = ticks + 1

            Form1.Width = Form1.Width - TrackBarSpeed.Value

            Form1.PictureBox1.Width = Form1.PictureBox1.Width - TrackBarSpeed.Value
        Else
            TimerBack1.Enabled = False
            TimerBack2.Enabled = True
            ticks = 0

        End If
    End Sub

    Private Sub TimerBack2_Tick(sender As Object, e As EventArgs) Handles TimerBack2.Tick
        swingX = swingX - TrackBarSpeed.Value

        ticks = ticks + 1


        ' Past the left edge every reverse timer stops and TimerMag restarts the rightward cycle;
        ' swingX set to zero makes this tick place Form1 at X 0.
        If swingLocation.X < 0 Then
            TimerMag.Enabled = True
            TimerSpeed.Enabled = False
            TimerBack1.Enabled = False
            TimerBack2.Enabled = False
            swingX = 0
            ticks = 0
        End If

        If ticks < TrackBarMagnitude.Value Then


            swingLocation.X = swingX

            swingLocation.Y = 0
            Form1.Location = swingLocation
            Form1.Width = Form1.Width + TrackBarSpeed.Value

            Form1.PictureBox1.Width = Form1.PictureBox1.Width + TrackBarSpeed.Value
        Else
            TimerBack1.Enabled = True
            TimerBack2.Enabled = False
            swingX = swingLocation.X
            ticks = 0
        End If
    End Sub

    ''' <summary>
    ''' Calls the ANSI entry point; the returned handle is ignored by both callers.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As IntPtr, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As IntPtr


End Class
