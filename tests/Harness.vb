Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading
Imports CalbeRa

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Another computer of the network, played over TCP on a loopback address: it keeps what it is
' sent, answers HELLO with its own, and sends as the program's copies do.
Public Class Peer
    Implements IDisposable

    Public ReadOnly Received As New BlockingCollection(Of String)
    Public ReadOnly Address As IPAddress
    Private ReadOnly Listener As TcpListener
    Private ReadOnly Name As String
    Private ReadOnly Port As Integer

    Public Sub New(ByVal Name As String, ByVal Address As String, ByVal Port As Integer)
        Me.Name = Name
        Me.Address = IPAddress.Parse(Address)
        Me.Port = Port
        Listener = New TcpListener(Me.Address, Port)
        Listener.Start()
        Dim Loop_ As New Thread(AddressOf Listen) With {.IsBackground = True}
        Loop_.Start()
    End Sub

    Private Sub Listen()
        Try
            While True
                Using c As TcpClient = Listener.AcceptTcpClient()
                    Dim Line As String = New IO.StreamReader(c.GetStream()).ReadToEnd().TrimEnd(ControlChars.Lf)
                    If Line.StartsWith("HELLO|") Then Write(c, "HELLO|" & Name & "|1")
                    Received.Add(Line)
                End Using
            End While
        Catch ex As Exception
        End Try
    End Sub

    Private Shared Sub Write(ByVal c As TcpClient, ByVal Line As String)
        Dim Data As Byte() = Text.Encoding.UTF8.GetBytes(Line & vbLf)
        c.GetStream().Write(Data, 0, Data.Length)
    End Sub

    ' Sends one message to the program from this peer's address and returns the answer, pumping
    ' the program's message loop meanwhile.
    Public Function Send(ByVal Line As String) As String
        Dim Work = Task.Run(Function()
                                      Using c As New TcpClient(New IPEndPoint(Address, 0))
                                          c.Connect(Harness.Own, Port)
                                          Write(c, Line)
                                          c.Client.Shutdown(SocketShutdown.Send)
                                          Return New IO.StreamReader(c.GetStream()).ReadToEnd()
                                      End Using
                                  End Function)
        Harness.WaitFor(Function() Work.IsCompleted)
        Return Work.Result.TrimEnd(ControlChars.Lf)
    End Function

    ' The next message this peer is sent, while the program's message loop is pumped.
    Public Function NextMessage() As String
        Dim Line As String = Nothing
        Harness.WaitFor(Function() Received.TryTake(Line))
        Return Line
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Listener.Stop()
    End Sub
End Class

' Each test gets the main form as the program makes it (My.Forms' instance), logged out, on ports
' of its own; the form listens on 127.0.0.5, which stands as its own address.
Public MustInherit Class Harness
    Implements IDisposable

    Public Shared ReadOnly Own As IPAddress = IPAddress.Parse("127.0.0.5")
    Private Shared NextPort As Integer = 5000 + Process.GetCurrentProcess().Id Mod 90 * 50
    Protected ReadOnly Port As Integer
    Protected ReadOnly Peers As New List(Of Peer)
    Protected ReadOnly Temp As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())

    Protected Sub New()
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        NextPort += 2
        Port = NextPort
        IO.Directory.CreateDirectory(Temp)
        With CalbeRa.My.MySettings.Default
            .Reset()
            .StartScreen = False
            .Port = Port
            .IPStartC = True
            .IPStart = 1
            .IPEndC = True
            .IPEnd = 2
        End With
    End Sub

    Protected ReadOnly Property Main As Ralrevio_Main
        Get
            Return CalbeRa.My.MyProject.Forms.Ralrevio_Main
        End Get
    End Property

    ' Shows the main form, as My.Application does, and points it at the test's addresses.
    Protected Function Start(Optional ByVal User As String = "anna") As Ralrevio_Main
        Main.Show()
        Main.Server = New TcpListener(Own, Port)
        Main.PublicIP = Own.ToString()
        Main.tb_Login_Username.Text = User
        Return Main
    End Function

    Protected Function AddPeer(ByVal Name As String, ByVal Address As String) As Peer
        Dim p As New Peer(Name, Address, Port)
        Peers.Add(p)
        Return p
    End Function

    ' Logs in as a user does and waits for the contacts panel.
    Protected Sub Login()
        Click(Main.btn_Login_Go)
        WaitFor(Function() Main.Panel_Contacts.Visible)
    End Sub

    ' Logs in with one peer on the network, past the HELLO it is sent.
    Protected Function LoggedInWith(ByVal Name As String, ByVal Address As String) As Peer
        Dim p As Peer = AddPeer(Name, Address)
        Start()
        Login()
        p.NextMessage()
        Return p
    End Function

    Public Shared Sub WaitFor(ByVal Condition As Func(Of Boolean), Optional ByVal Seconds As Integer = 10)
        Dim Until As Date = Now.AddSeconds(Seconds)
        Dim Done As Boolean = Condition()
        While Not Done And Now < Until
            Application.DoEvents()
            Thread.Sleep(5)
            Done = Condition()
        End While
        Assert.True(Done, "timed out")
    End Sub

    ' Lets the message loop run for a while, for things that must not happen.
    Public Shared Sub Pump(Optional ByVal Milliseconds As Integer = 300)
        Dim Until As Date = Now.AddMilliseconds(Milliseconds)
        While Now < Until
            Application.DoEvents()
            Thread.Sleep(5)
        End While
    End Sub

    Public Shared Sub Click(ByVal c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    Public Shared Sub Raise(ByVal c As Control, ByVal Method As String, ByVal e As EventArgs)
        c.GetType().GetMethod(Method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {e.GetType()}, Nothing).Invoke(c, New Object() {e})
    End Sub

    ' Clicks a contact in the list with the given mouse button.
    Protected Sub ClickContact(ByVal Name As String, ByVal Button As MouseButtons)
        Dim Item As ListViewItem = Main.ListBox_Contacts2.Items(Name)
        Raise(Main.ListBox_Contacts2, "OnMouseUp", New MouseEventArgs(Button, 1, Item.Bounds.X + 5, Item.Bounds.Y + 3, 0))
    End Sub

    Protected Shared Function Chats() As Ralrevio_Chat()
        Return Application.OpenForms.OfType(Of Ralrevio_Chat)().Where(Function(c) c.Visible).ToArray()
    End Function

    ' Arms a timer that, inside the modal loop of the next dialog, does what a user would there.
    Public Shared Sub WhenShown(ByVal Find As Func(Of Form, Boolean), ByVal Answer As Action(Of Form))
        Dim t As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim frm As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Find)
                               If frm Is Nothing Then Exit Sub
                               t.Stop()
                               Answer(frm)
                           End Sub
        t.Start()
    End Sub

    ' Presses the file dialog's button that has the given text.
    Public Shared Sub AnswerFileDialog(ByVal ButtonText As String)
        WhenShown(Function(f) FindButton(f, ButtonText) IsNot Nothing, Sub(f) FindButton(f, ButtonText).PerformClick())
    End Sub

    Private Shared Function FindButton(ByVal Parent As Control, ByVal ButtonText As String) As Button
        For Each c As Control In Parent.Controls
            If TypeOf c Is Button AndAlso c.Text = ButtonText Then Return CType(c, Button)
            Dim Inner As Button = FindButton(c, ButtonText)
            If Inner IsNot Nothing Then Return Inner
        Next
        Return Nothing
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each p As Peer In Peers
            p.Dispose()
        Next
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If frm IsNot Main Then frm.Dispose()
        Next
        Main.Timer_Listen.Stop()
        Main.Timer_Activity.Stop()
        If Main.Server IsNot Nothing Then Main.Server.Stop()
        If Main.File_Server IsNot Nothing Then Main.File_Server.Stop()
        CalbeRa.My.MyProject.Forms.Ralrevio_Main = Nothing
        Pump(50)
    End Sub
End Class
