Imports System.Reflection
Imports CalbeRa

Public Class WindowTests
    Inherits Harness

    <Fact>
    Public Sub ApplySavesAndAppliesTheSettingsAndGoesBack()
        ' Logged out, the right menu label opens the settings, and Apply returns to the login
        ' panel.
        Start()
        Click(Main.Label_Menu_Right)
        Assert.True(Main.Panel_Settings.Visible)
        Main.tb_Settings_Opacity.Value = 5
        Main.cb_Settings_Taskbar.Checked = True
        Main.cb_Settings_Topmost.Checked = False
        Click(Main.btn_Settings_Apply)
        Assert.True(Main.Panel_Login.Visible)
        Assert.Equal(0.5, Main.Opacity, 2)
        Assert.True(Main.ShowInTaskbar)
        Assert.False(Main.TopMost)
        ' Reload rereads the stored settings, so these checks fail if Apply only changed them in
        ' memory; Opacity is a Long setting, hence 5L.
        CalbeRa.My.MySettings.Default.Reload()
        Assert.Equal(5L, CalbeRa.My.MySettings.Default.Opacity)
        Assert.True(CalbeRa.My.MySettings.Default.Taskbar)
        ' Logged in, Apply goes back to the contacts, and the chat windows take the opacity too.
        AddPeer("ben", "127.0.0.1")
        Login()
        ' A left click opens a chat window, which must then take the opacity of 0.7 that is
        ' applied after it opened.
        ClickContact("ben", MouseButtons.Left)
        Click(Main.Label_Menu_Right)
        Main.tb_Settings_Opacity.Value = 7
        Click(Main.btn_Settings_Apply)
        Assert.True(Main.Panel_Contacts.Visible)
        Assert.Equal(0.7, Chats().Single().Opacity, 2)
    End Sub

    <Fact>
    Public Sub TheWindowMinimizesHidesMovesAndCloses()
        Dim Ben As Peer = LoggedInWith("ben", "127.0.0.1")
        Click(Main.btn_Contacts_Minimize)
        ' Minimizing from the contacts leaves a 200 by 40 strip at the bottom right of the working
        ' area; btn_Minimize brings the height back to 260.
        Assert.Equal(New Rectangle(Screen.PrimaryScreen.WorkingArea.Width - 200, Screen.PrimaryScreen.WorkingArea.Height - 40, 200, 40), Main.Bounds)
        Click(Main.btn_Minimize)
        Assert.Equal(260, Main.Height)
        Click(Main.btn_Contacts_Hide)
        Assert.False(Main.Visible)
        Click(Main.btn_Contacts_Hide)
        Assert.True(Main.Visible)
        Dim Before As Point = Main.Location
        ' Pressed at (60, 10) within the form and moved to the old location less 40, the form ends
        ' at the cursor less that grab point: X less 40 and 60, Y less 40 and 10.
        Raise(Main, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 60, 10, 0))
        Cursor.Position = New Point(Before.X - 40, Before.Y - 40)
        Raise(Main, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 0, 0, 0))
        Raise(Main, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.Equal(New Point(Before.X - 100, Before.Y - 50), Main.Location)
        ' Once the form is closed, reading the My.Forms instance behind Main gives a new form, so
        ' the closed one is kept here; for the same reason its listener is stopped at the end,
        ' since Dispose only stops Main's.
        Dim Closed As Ralrevio_Main = Main
        Click(Main.btn_Close)
        ' Closing sends the peer status 0.
        Assert.Equal("STATUS|anna|0", Ben.NextMessage())
        Assert.False(Closed.NotifyIcon1.Visible)
        Assert.True(Closed.IsDisposed)
        Closed.Server.Stop()
    End Sub

    <Fact>
    Public Sub ShiftF1SwitchesPanicOnAndOff()
        Dim Ben As Peer = LoggedInWith("ben", "127.0.0.1")
        ClickContact("ben", MouseButtons.Left)
        Dim Chat As Ralrevio_Chat = Chats().Single()
        ' 0x312 is the Windows hotkey message; WndProc is protected, so it is called by
        ' reflection, and each call switches panic mode.
        Dim HotKey As Object() = {Message.Create(Main.Handle, &H312, New IntPtr(1), IntPtr.Zero)}
        Dim WndProc As MethodInfo = GetType(Ralrevio_Main).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic)
        WndProc.Invoke(Main, HotKey)
        Assert.False(Main.Visible)
        Assert.False(Main.NotifyIcon1.Visible)
        Assert.False(Chat.Visible)
        Assert.Equal("STATUS|anna|2", Ben.NextMessage())
        ' While panic is on, a peer's HELLO is answered with status 2, the same status the peer
        ' was just sent.
        Assert.Equal("HELLO|anna|2", Ben.Send("HELLO|ben|1"))
        WndProc.Invoke(Main, HotKey)
        Assert.True(Main.Visible)
        Assert.True(Main.NotifyIcon1.Visible)
        Assert.Equal("STATUS|anna|1", Ben.NextMessage())
    End Sub

    <Fact>
    Public Sub FiveMinutesWithoutAMouseMoveMakeTheUserAway()
        Dim Ben As Peer = LoggedInWith("ben", "127.0.0.1")
        ' With the activity timer at 1 ms it fires at once, and without a mouse move the user
        ' becomes away, status 3.
        Main.Timer_Activity.Interval = 1
        Assert.Equal("STATUS|anna|3", Ben.NextMessage())
        Assert.Equal("HELLO|anna|3", Ben.Send("HELLO|ben|1"))
        ' A cursor move of 9 pixels counts as activity and brings back status 1.
        Cursor.Position = New Point(Cursor.Position.X + 9, Cursor.Position.Y + 9)
        Assert.Equal("STATUS|anna|1", Ben.NextMessage())
    End Sub

    ' Mono here has no browser to open a page with, and says so by throwing: the links swallow it.
    <Fact>
    Public Sub TheLinksSwallowAPageThatCannotBeOpened()
        Start()
        Click(Main.btn_Login_Home)
        Click(Main.btn_ralrevio)
        ' Reaching the last assert shows that none of these clicks let an exception escape and
        ' that the form is left on the login panel.
        Raise(Main.Link_Homepage, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Main.Link_Homepage.Links(0)))
        Click(Main.Btn_CC)
        Assert.True(Main.Panel_Login.Visible)
    End Sub

    <Fact>
    Public Sub TheUpdateSearchOpensAsADialogAndTheLinkShowsTheNewestVersion()
        CalbeRa.My.MySettings.Default.Version_New = "0.6"
        Start()
        Assert.Equal("0.6", Main.Link_Update.Text)
        Dim Modal As Boolean = False
        Dim Status As String = Nothing
        ' The server's page comes without the value's markers (here an empty one): no connection.
        WhenShown(Function(f) TypeOf f Is Updater, Sub(f)
                                                       Modal = f.Modal
                                                       Dim Search As Updater = CType(f, Updater)
                                                       Raise(Search.WebBrowser_Update, "OnDocumentCompleted", New WebBrowserDocumentCompletedEventArgs(Nothing))
                                                       Status = Search.Label_Status.Text
                                                       ' Changing the setting inside the dialog and seeing
                                                       ' 0.7 once it closes shows that the link text is
                                                       ' read again after the search ends.
                                                       CalbeRa.My.MySettings.Default.Version_New = "0.7"
                                                       f.Close()
                                                   End Sub)
        Raise(Main.Link_Update, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Main.Link_Update.Links(0)))
        Assert.True(Modal)
        Assert.Equal("Can not connect to the Server.", Status)
        Assert.Equal("0.7", Main.Link_Update.Text)
    End Sub
End Class
