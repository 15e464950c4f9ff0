''' <summary>
''' The close button and the site link in the built program, started as a user starts it and clicked through xdotool;
''' the shell32 stand-in tells on standard error what the shell was asked to open.
''' </summary>
Public Class ShellTests

    ' Starts the program, clicks the notch, then the picked control of the settings window, and
    ' returns whether the program ended by itself and what it wrote to standard error.
    Private Shared Function ClickInSettings(pick As Func(Of NotchSettings, Control)) As (Ended As Boolean, Errors As String)
        Dim target As Rectangle
        Using settings As New NotchSettings()
            target = pick(settings).Bounds
        End Using
        Dim program = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NotchBook.exe")
        Dim info As New ProcessStartInfo("mono", """" & program & """") With {
            .UseShellExecute = False, .RedirectStandardError = True}
        Using running = Process.Start(info)
            Dim errors = running.StandardError.ReadToEndAsync()
            Click("Form1", 88, 29)
            Click("NotchSettings", target.X + target.Width \ 2, target.Y + target.Height \ 2)
            Dim ended = running.WaitForExit(5000)
            If Not ended Then running.Kill()
            Return (ended, errors.Result)
        End Using
    End Function

    Private Shared Sub Click(window As String, x As Integer, y As Integer)
        Dim xdotool As New ProcessStartInfo("timeout", $"20 xdotool search --sync --onlyvisible --name ^{window}$ mousemove --window %1 {x} {y} click 1") With {
            .UseShellExecute = False}
        Process.Start(xdotool).WaitForExit()
    End Sub

    <Fact>
    Public Sub Close_button_opens_the_authors_page_and_ends_the_program()
        Dim run = ClickInSettings(Function(settings) settings.Button1)

        Assert.True(run.Ended)
        Assert.Contains("ShellExecute: open https://space.bilibili.com/100000001", run.Errors)
    End Sub

    <Fact>
    Public Sub Site_link_opens_the_site()
        Dim run = ClickInSettings(Function(settings) settings.Label1)

        Assert.False(run.Ended)
        Assert.Contains("ShellExecute: open https://www.evmevio.com", run.Errors)
    End Sub

End Class
