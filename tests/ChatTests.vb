Imports CalbeRa

Public Class ChatTests
    Inherits Harness

    <Fact>
    Public Sub ClickingAContactOpensAChatThatSendsAndReceives()
        Dim Ben As Peer = LoggedInWith("ben", "127.0.0.1")
        ClickContact("ben", MouseButtons.Left)
        Dim Chat As Ralrevio_Chat = Chats().Single()
        Assert.Equal("Chat_1", Chat.Name)
        Assert.Contains("ben", Chat.Text)
        Chat.tb_Chat_Message.Text = "hello | ben"
        Chat.btn_Chat_Send.PerformClick()
        ' The message goes out in the wire form kind|sender|text.
        Assert.Equal("MSG|anna|hello | ben", Ben.NextMessage())
        Ben.Send("MSG|ben|hi | anna")
        Assert.Equal("anna: hello | ben" & vbCrLf & "ben: hi | anna" & vbCrLf, Chat.tb_Chat_History.Text)
        ' Clicking again shows the same window; closing it frees the contact, and the next message
        ' opens a new one.
        ClickContact("ben", MouseButtons.Left)
        Assert.Same(Chat, Chats().Single())
        Chat.Close()
        ' Closing the window empties ben's Chat cell, so OpenChat creates a new window for the
        ' next message.
        Assert.Null(Main.DataGridView_User.Rows(0).Cells(3).Value)
        Ben.Send("MSG|ben|still there?")
        ' Chat_Count keeps counting, so the second window is Chat_2.
        Assert.Equal("Chat_2", Chats().Single().Name)
        Assert.Equal("ben: still there?" & vbCrLf, Chats().Single().tb_Chat_History.Text)
    End Sub

    <Fact>
    Public Sub MessagesOfUnknownContactsAndInPanicShowNothing()
        Dim Ben As Peer = LoggedInWith("ben", "127.0.0.1")
        Ben.Send("MSG|nobody|hi")
        Pump()
        Assert.Empty(Chats())
        Main.Panic()
        Ben.Send("MSG|ben|hi")
        Pump()
        Assert.Empty(Chats())
    End Sub

    <Fact>
    Public Sub AGroupChatTalksToEveryMember()
        Dim Ben As Peer = LoggedInWith("ben", "127.0.0.1")
        Dim Carl As Peer = AddPeer("carl", "127.0.0.2")
        Carl.Send("HELLO|carl|1")
        Main.ContextMenu_Contacts.Hide()
        ClickContact("ben", MouseButtons.Right)
        Main.ToolStrip_Chat.PerformClick()
        Dim Chat As Ralrevio_Chat = Chats().Single()
        Chat.cb_Chat_Add.Text = "carl"
        Chat.btn_Chat_Add.PerformClick()
        Assert.Equal("Chat: ben, carl", Chat.Text)
        Chat.tb_Chat_Message.Text = "both of you"
        Chat.btn_Chat_Send.PerformClick()
        Assert.Equal("MSG|anna|both of you", Ben.NextMessage())
        Assert.Equal("MSG|anna|both of you", Carl.NextMessage())
        Carl.Send("MSG|carl|yes")
        Assert.Contains("carl: yes", Chat.tb_Chat_History.Text)
    End Sub

    <Fact>
    Public Sub AFileIsOfferedAndFetchedByteForByte()
        Dim Ben As Peer = LoggedInWith("ben", "127.0.0.1")
        Dim Data(4999) As Byte
        ' 5000 bytes from a seeded Random, the same on every run.
        Call New Random(7).NextBytes(Data)
        IO.File.WriteAllBytes(IO.Path.Combine(Temp, "data.bin"), Data)
        ClickContact("ben", MouseButtons.Left)
        Dim Chat As Ralrevio_Chat = Chats().Single()
        Main.OpenFileDialog1.InitialDirectory = Temp
        Main.OpenFileDialog1.FileName = "data.bin"
        AnswerFileDialog("Open")
        Chat.btn_Chat_File.PerformClick()
        Assert.Equal("FILE|anna|data.bin|5000", Ben.NextMessage())
        ' Fetches from the file port, Port + 1. ReadBytes asks for 10000 but gets the 5000 bytes
        ' served, because the sender closes after writing them.
        Dim Fetch = Task.Run(Function()
                                       Using c As New TcpClient(Own.ToString(), Port + 1)
                                           Return New IO.BinaryReader(c.GetStream()).ReadBytes(10000)
                                       End Using
                                   End Function)
        WaitFor(Function() Fetch.IsCompleted)
        Assert.Equal(Data, Fetch.Result)
    End Sub

    <Fact>
    Public Sub AFileOfferedByAContactIsSavedWhereTheUserChooses()
        Dim Ben As Peer = LoggedInWith("ben", "127.0.0.1")
        Dim Data As Byte() = Text.Encoding.UTF8.GetBytes("the bytes of ben's file")
        Dim Files As New TcpListener(IPAddress.Loopback, Port + 1)
        Files.Start()
        Dim Serve = Task.Run(Sub()
                                       Using c As TcpClient = Files.AcceptTcpClient()
                                           c.GetStream().Write(Data, 0, Data.Length)
                                       End Using
                                   End Sub)
        Main.SaveFileDialog1.InitialDirectory = Temp
        AnswerFileDialog("Save")
        Ben.Send("FILE|ben|notes.txt|" & Data.Length)
        Dim Saved As String = IO.Path.Combine(Temp, "notes.txt")
        ' Waits until the whole file has been written before comparing its bytes.
        WaitFor(Function() IO.File.Exists(Saved) AndAlso IO.File.ReadAllBytes(Saved).Length = Data.Length)
        Assert.Equal(Data, IO.File.ReadAllBytes(Saved))
        Files.Stop()
    End Sub

    <Fact>
    Public Sub ABlockedContactIsDroppedUntilUnblocked()
        Dim Ben As Peer = LoggedInWith("ben", "127.0.0.1")
        ClickContact("ben", MouseButtons.Right)
        Assert.False(Main.ToolStrip_Block.Checked)
        Main.ToolStrip_Block.PerformClick()
        Ben.Send("MSG|ben|hi")
        Ben.Send("FILE|ben|x.bin|3")
        Pump()
        Assert.Empty(Chats())
        ClickContact("ben", MouseButtons.Right)
        Assert.True(Main.ToolStrip_Block.Checked)
        Main.ToolStrip_Block.PerformClick()
        Ben.Send("MSG|ben|hi again")
        Assert.Equal("ben: hi again" & vbCrLf, Chats().Single().tb_Chat_History.Text)
    End Sub
End Class
