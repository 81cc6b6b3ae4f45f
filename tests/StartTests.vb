Imports CalbeRa

Public Class StartTests
    Inherits Harness

    <Fact>
    Public Sub StartOpensTheLoginAtTheBottomRightWithTheStartScreen()
        ' Both settings are set before Show, so the form loads with the start screen and the
        ' stored opacity; a stored 9 is expected back as 0.9.
        CalbeRa.My.MySettings.Default.StartScreen = True
        CalbeRa.My.MySettings.Default.Opacity = 9
        Main.Show()
        Dim Area As Rectangle = Screen.PrimaryScreen.WorkingArea
        ' For a 200 by 260 form, the expected corner is the working area's size minus the form's
        ' size.
        Assert.Equal(New Point(Area.Width - 200, Area.Height - 260), Main.Location)
        Assert.Equal(New Size(200, 260), Main.Size)
        Assert.True(Main.Panel_Login.Visible)
        Assert.False(Main.Panel_Wait.Visible)
        Assert.Equal(Environment.UserName, Main.tb_Login_Username.Text)
        ' The opacity is not in place yet when Show returns, so the loop is pumped until it drops
        ' below full.
        WaitFor(Function() Main.Opacity < 1)
        Assert.Equal(0.9, Main.Opacity, 2)
        Assert.True(Main.NotifyIcon1.Visible)
        Assert.Equal(Main.PublicIP, Main.Label_Settings_IP.Text)
        Assert.Equal(4, Main.PublicIP.Split("."c).Length)
        ' The start screen writes "Show at start" back.
        Dim Welcome As Ralrevio_Start = Application.OpenForms.OfType(Of Ralrevio_Start)().Single()
        Welcome.cb_Start_Show.Checked = False
        ' Unchecking the box saves the setting at once, before the start screen is closed.
        Assert.False(CalbeRa.My.MySettings.Default.StartScreen)
        Welcome.btn_Start_Close.PerformClick()
        Assert.Empty(Application.OpenForms.OfType(Of Ralrevio_Start)())
    End Sub

    <Fact>
    Public Sub StartMinimizedAndAutostartLogInAtOnce()
        CalbeRa.My.MySettings.Default.StartIcon = True
        CalbeRa.My.MySettings.Default.Autostart = True
        Main.Show()
        ' A height of 40 is the minimized strip, and the wait panel shows the login under way
        ' without any click.
        Assert.Equal(40, Main.Height)
        Assert.True(Main.Panel_Wait.Visible)
        Assert.Empty(Application.OpenForms.OfType(Of Ralrevio_Start)())
    End Sub

    <Fact>
    Public Sub TheProgramStartsFromItsExe()
        Dim Exe As String = GetType(Ralrevio_Main).Assembly.Location
        Using Program As Process = Process.Start(New ProcessStartInfo("mono", """" & Exe & """") With {.UseShellExecute = False})
            ' WaitForExit returns False while the process still runs after 8 seconds, which is the
            ' passing case; the process is then killed so it does not outlive the test.
            Dim Alive As Boolean = Not Program.WaitForExit(8000)
            If Alive Then Program.Kill()
            Assert.True(Alive, "the program ended at start")
        End Using
    End Sub
End Class
