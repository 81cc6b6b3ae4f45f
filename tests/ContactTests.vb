Imports CalbeRa

Public Class ContactTests
    Inherits Harness

    <Fact>
    Public Sub LoginScansTheNetworkAndListsWhoAnswers()
        Dim Ben As Peer = AddPeer("ben", "127.0.0.1")
        Start()
        Login()
        Assert.Equal("HELLO|anna|1", Ben.NextMessage())
        Assert.Equal("100%", Main.Label_Wait_Percent.Text)
        ' The status label keeps the last address reported, here 127.0.0.2.
        Assert.Equal("127.0.0.2", Main.Label_Wait_Status.Text)
        Dim Item As ListViewItem = Main.ListBox_Contacts2.Items("ben")
        Assert.Equal(1, Item.ImageIndex)
        Assert.Equal("Online", Item.SubItems(1).Text)
        Assert.Equal("127.0.0.1", Main.DataGridView_User.Rows(0).Cells(0).Value)
        Assert.False(Main.Label_User_Start.Visible)
        ' Login starts the poll timer that accepts incoming lines.
        Assert.True(Main.Timer_Listen.Enabled)
        ' The refresh button scans again.
        Click(Main.btn_Contacts_Refresh)
        Assert.Equal("HELLO|anna|1", Ben.NextMessage())
        WaitFor(Function() Main.Panel_Contacts.Visible)
        ' The second scan updates ben's existing row instead of adding another.
        Assert.Equal(1, Main.ListBox_Contacts2.Items.Count)
    End Sub

    <Fact>
    Public Sub AnEmptyNameStartsNothing()
        Start("")
        Click(Main.btn_Login_Go)
        Pump()
        Assert.True(Main.Panel_Login.Visible)
        Assert.False(Main.Timer_Listen.Enabled)
    End Sub

    <Fact>
    Public Sub ACancelledScanEndsOnTheContactsWithTheHint()
        CalbeRa.My.MySettings.Default.IPEnd = 255
        Start()
        Click(Main.btn_Login_Go)
        Click(Main.Pic_Wait_Loading)
        WaitFor(Function() Main.Panel_Contacts.Visible)
        Assert.NotEqual("100%", Main.Label_Wait_Percent.Text)
        Assert.True(Main.Label_User_Start.Visible)
    End Sub

    <Fact>
    Public Sub ACopyThatLogsInLaterIsFoundAndAnswered()
        Start()
        Login()
        Dim Carl As Peer = AddPeer("carl", "127.0.0.1")
        Assert.Equal("HELLO|anna|1", Carl.Send("HELLO|carl|1"))
        Assert.Equal("127.0.0.1", Main.DataGridView_User.Rows(Main.GetIndexByName("carl")).Cells(0).Value)
        Assert.False(Main.Label_User_Start.Visible)
    End Sub

    <Fact>
    Public Sub ContactsStandInTheListAndTheDetails()
        AddPeer("ben", "127.0.0.1")
        AddPeer("carl", "127.0.0.2")
        Start()
        Login()
        Assert.Equal(0, Main.GetIndexByName("ben"))
        Assert.Equal(1, Main.GetIndexByName("carl"))
        Assert.Equal(-1, Main.GetIndexByName("nobody"))
        Assert.True(Main.ListBox_Contacts2.Visible)
        Click(Main.Label_Menu_Left)
        Assert.True(Main.DataGridView_User.Visible)
        Assert.False(Main.ListBox_Contacts2.Visible)
        Click(Main.Label_Menu_Left)
        Assert.True(Main.ListBox_Contacts2.Visible)
    End Sub

    <Fact>
    Public Sub StatusGoesToEveryContactAndComesBack()
        Dim Ben As Peer = LoggedInWith("ben", "127.0.0.1")
        ' A contact that can't be reached (nothing listens on 127.0.0.3) is skipped.
        AddPeer("dora", "127.0.0.3").Send("HELLO|dora|1")
        Peers.Last().Dispose()
        Dim Carl As Peer = AddPeer("carl", "127.0.0.2")
        Carl.Send("HELLO|carl|1")
        Main.SendStatus("3")
        Assert.Equal("STATUS|anna|3", Ben.NextMessage())
        Assert.Equal("STATUS|anna|3", Carl.NextMessage())
        Dim Balloons As Integer = 0
        AddHandler Main.NotifyIcon1.BalloonTipShown, Sub() Balloons += 1
        Ben.Send("STATUS|ben|3")
        Assert.Equal("Away", Main.ListBox_Contacts2.Items("ben").SubItems(1).Text)
        ' 1 to 3 doesn't cross the offline line, so no balloon; 3 to 0 does.
        Assert.Equal(0, Balloons)
        Ben.Send("STATUS|ben|0")
        Assert.Equal(0, Main.ListBox_Contacts2.Items("ben").ImageIndex)
        Assert.Equal("Offline", Main.ListBox_Contacts2.Items("ben").SubItems(1).Text)
        Assert.Equal(0, Main.DataGridView_User.Rows(0).Cells(2).Value)
        WaitFor(Function() Balloons = 1)
        ' With the status option off, coming back online shows no balloon.
        Main.cb_Settings_Status.Checked = False
        Ben.Send("STATUS|ben|1")
        Pump()
        Assert.Equal(1, Balloons)
    End Sub
End Class
