Imports System.Net.Sockets
Imports System.Threading
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

Partial Public Class Ralrevio_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sizes the form to Size_Max, stacks the five panels on one spot with only the login panel
    ''' showing, and wires the scan worker; Load calls it once, after setting Client, Client_Max,
    ''' Size_Max and Size_Min, which it reads.
    ''' </summary>
    Public Sub PrepareForm()
        'Größe und Positionieren
        Size = Size_Max
        ' Anchors the form to the bottom-right corner of the working area: with a 1920×1040
        ' working area and Size_Max of 200×260, the form lands at (1720, 780).
        Location = New Point(My.Computer.Screen.WorkingArea.Width - Size_Max.Width, My.Computer.Screen.WorkingArea.Height - Size_Max.Height)

        ' All panels share one position, so only the one ArrangePanels shows may be visible.
        Dim PanelLocation As New Point(0, 40)
        Panel_Login.Location = PanelLocation
        Panel_Wait.Location = PanelLocation
        Panel_NewMail.Location = PanelLocation
        Panel_Contacts.Location = PanelLocation
        Panel_Settings.Location = PanelLocation
        ArrangePanels(Panel_Login)

        ToolStrip_Chat.Image = My.Resources.spechbubble
        ToolStrip_Block.Image = My.Resources.checkbox_unchecked

        ' Client_Max is 65536 when Load calls this. These sizes apply to the TcpClient created in
        ' Load; Timer_Listen_Tick later assigns each accepted connection to Client.
        Client.SendBufferSize = Client_Max
        Client.ReceiveBufferSize = Client_Max

        LogedIn = False

        ' ReportProgress and CancelAsync throw InvalidOperationException unless these flags are
        ' set, so bw_DoWork and Pic_Wait_Loading_Click depend on them.
        bw_login.WorkerReportsProgress = True
        bw_login.WorkerSupportsCancellation = True
        ' These handlers are added on every call, so calling PrepareForm twice would run each
        ' BackgroundWorker event twice.
        AddHandler bw_login.DoWork, AddressOf bw_DoWork
        AddHandler bw_login.ProgressChanged, AddressOf bw_ProgressChanged
        AddHandler bw_login.RunWorkerCompleted, AddressOf bw_RunWorkerCompleted
    End Sub

    Public Sub LoadMySettings()
        ' InStr is 1-based, so its result is the 0-based index just past the backslash: "PC\anna"
        ' gives 3 and Substring(3) is "anna". With no backslash InStr returns 0 and the whole name
        ' is kept.
        tb_Login_Username.Text = My.User.Name.Substring(InStr(My.User.Name, "\"))
        cb_Settings_Autostart.Checked = My.Settings.Autostart
        cb_Settings_StartIcon.Checked = My.Settings.StartIcon
        cb_Settings_Sound.Checked = My.Settings.Sound
        cb_Settings_Topmost.Checked = My.Settings.TopMost
        cb_Settings_Taskbar.Checked = My.Settings.Taskbar
        cb_Settings_Status.Checked = My.Settings.Status
        ' The stored value must lie within the trackbar's Minimum and Maximum, because a TrackBar
        ' rejects any Value outside them.
        tb_Settings_Opacity.Value = CInt(My.Settings.Opacity)
        ' Opacity is stored in trackbar steps and divided by 10 for the form's 0.0–1.0 range, so 8
        ' becomes 0.8.
        Opacity = My.Settings.Opacity / 10
        ' My.Forms.Ralrevio_Chat is the default instance; chat windows opened by OpenChat are
        ' separate instances and get their opacity there.
        My.Forms.Ralrevio_Chat.Opacity = My.Settings.Opacity / 10
        cb_Settings_IPStart.Checked = My.Settings.IPStartC
        ' A NumericUpDown rejects a stored value outside its own range, as the trackbar above
        ' does.
        num_Settings_IPStart.Value = My.Settings.IPStart
        cb_Settings_IPEnd.Checked = My.Settings.IPEndC
        num_Settings_IPEnd.Value = My.Settings.IPEnd
        cb_Settings_Port.Checked = My.Settings.PortC
        ' A port of -1 means none is stored. In that case no listener is created here and Server
        ' keeps whatever value it already had.
        If My.Settings.Port > -1 Then
            num_Settings_Port.Value = My.Settings.Port
            ' Port is kept as text. Login derives File_Port from it, and SendMessage converts it
            ' back for every outgoing connection.
            Port = CStr(My.Settings.Port)
            ' The listener is only created here, not started.
            Server = New TcpListener(CInt(Port))
        End If
        ' VB "And" does not short-circuit, so ConnectionAvailable() runs even when StartScreen is
        ' off.
        If My.Settings.StartScreen And ConnectionAvailable() Then
            My.Forms.Ralrevio_Start.Show()
        End If
    End Sub

    ''' <summary>
    ''' Only copies control values into My.Settings; btn_Settings_Apply_Click persists them with
    ''' My.Settings.Save. Port and Server stay as they are until LoadMySettings runs again.
    ''' </summary>
    Public Sub SaveMySettings()
        My.Settings.Autostart = cb_Settings_Autostart.Checked
        My.Settings.StartIcon = cb_Settings_StartIcon.Checked
        My.Settings.Sound = cb_Settings_Sound.Checked
        My.Settings.TopMost = cb_Settings_Topmost.Checked
        My.Settings.Taskbar = cb_Settings_Taskbar.Checked
        My.Settings.Status = cb_Settings_Status.Checked
        My.Settings.Opacity = tb_Settings_Opacity.Value
        My.Settings.IPStartC = cb_Settings_IPStart.Checked
        My.Settings.IPStart = CInt(num_Settings_IPStart.Value)
        My.Settings.IPEndC = cb_Settings_IPEnd.Checked
        My.Settings.IPEnd = CInt(num_Settings_IPEnd.Value)
        My.Settings.PortC = cb_Settings_Port.Checked
        My.Settings.Port = CInt(num_Settings_Port.Value)
        ' Every save clears FirstStart.
        My.Settings.FirstStart = False
    End Sub

    ''' <summary>
    ''' Hides all five panels before showing the given one, so the panel passed in is the one left
    ''' visible.
    ''' </summary>
    Public Sub ArrangePanels(ByVal PanelID As Panel)
        Panel_Login.Hide()
        Panel_Wait.Hide()
        Panel_NewMail.Hide()
        Panel_Contacts.Hide()
        Panel_Settings.Hide()
        PanelID.Show()
    End Sub

    ''' <summary>
    ''' Shared by the hide button and a click on the tray icon, so the icon brings back a window
    ''' that the button hid.
    ''' </summary>
    Public Sub Toggle()
        If Visible Then
            Hide()
            ' The balloon appears only once, while Icon_FirstToggle is still True, and stays for
            ' 10000 ms.
            If Icon_FirstToggle Then
                NotifyIcon1.ShowBalloonTip(10000, "Ralrevio NetChat", "Re-open the application by clicking this icon. You are still ready to receive messages.", ToolTipIcon.None)
                Icon_FirstToggle = False
            End If
        Else
            Show()
        End If
    End Sub

    ''' <summary>
    ''' Switches between the full 200×260 form and the 40-pixel strip. A form 40 high is under 100,
    ''' so it is restored to 260; a form 260 high shrinks to 40.
    ''' </summary>
    Public Sub Minimize()
        ' A height under 100 counts as minimized. Both sizes are anchored to the bottom-right
        ' corner of the working area.
        If Height < 100 Then
            Size = Size_Max
            Location = New Point(My.Computer.Screen.WorkingArea.Width - Size_Max.Width, My.Computer.Screen.WorkingArea.Height - Size_Max.Height)
        Else
            Size = Size_Min
            Location = New Point(My.Computer.Screen.WorkingArea.Width - Size_Min.Width, My.Computer.Screen.WorkingArea.Height - Size_Min.Height)
        End If
    End Sub

    Public Sub Panic()
        ' Tray icon visibility doubles as the panic state: a visible icon means normal mode, so
        ' each call flips between hiding everything and restoring.
        If NotifyIcon1.Visible Then
            ' Blocked makes HandleMessage drop every MSG and FILE and makes OwnStatus report 2.
            Hide()
            NotifyIcon1.Visible = False
            Blocked = True
            For Each frm As Form In My.Application.OpenForms
                ' Chat windows are recognised only by "Chat_" in their name. They are hidden here,
                ' and the restore branch does not show them again.
                If frm.Name.Contains("Chat_") Then frm.Hide()
            Next
            ' Status send failures are ignored so the hide/restore still completes.
            Try
                ' 2 is what OwnStatus reports while Blocked, and SetContact shows it to contacts
                ' as "Not available".
                SendStatus("2")
            Catch ex As Exception
            End Try
        Else
            Show()
            BringToFront()
            Focus()
            NotifyIcon1.Visible = True
            Blocked = False
            Refresh()
            Try
                ' On restore the status is always 1, even after 30 idle ticks, when OwnStatus
                ' would give 3.
                SendStatus("1")
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Cell 3 is the Chat column. OpenChat finds a contact's window through it, and SendToContacts
    ''' picks the members of a chat by it.
    ''' </summary>
    Public Sub SetGroupchat(ByVal Username As String, ByVal ChatID As Integer)
        Try
            ' Any exception, such as an unknown name giving a bad row index, is swallowed and the
            ' call does nothing.
            DataGridView_User.Rows(GetIndexByName(Username)).Cells(3).Value = ChatID
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: bw_login is created first so that the guard below works, the sizes and
    ''' Client exist before PrepareForm reads them, and LoadMySettings creates Server before any
    ''' autostart Login calls Server.Start.
    ''' </summary>
    Private Sub Ralrevio_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono raises Load again when ShowInTaskbar recreates the handle: only the first one counts.
        If bw_login IsNot Nothing Then Exit Sub
        bw_login = New System.ComponentModel.BackgroundWorker
        Client = New TcpClient
        Client_Max = 65536
        Size_Max = New Size(200, 260)
        Size_Min = New Size(200, 40)
        Icon_FirstToggle = True
        DataGridView_User.AllowUserToAddRows = False
        StartPosition = FormStartPosition.Manual
        PrepareForm()
        LoadMySettings()
        ' Must run before any Login, because bw_DoWork builds the scanned network prefix from
        ' PublicIP.
        PublicIP = GetPublicIP()
        Label_Settings_IP.Text = PublicIP
        ShowNewVersion()
        If My.Settings.StartIcon Then Minimize()
        ' Autostart scans right away under the name LoadMySettings took from the Windows account.
        If My.Settings.Autostart Then Login()
    End Sub

    ' Applied once the window shows: under Mono, a handle that ShowInTaskbar recreates inside Load
    ' no longer draws its panels.
    Private Sub Ralrevio_Main_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ApplyMySettings()
    End Sub

    ''' <summary>
    ''' Also runs after Apply. Chat windows, found by their "Chat_" name, get the main form's
    ''' already scaled opacity: a setting of 7 gives 0.7 everywhere.
    ''' </summary>
    Public Sub ApplyMySettings()
        TopMost = My.Settings.TopMost
        ShowInTaskbar = My.Settings.Taskbar
        Opacity = My.Settings.Opacity / 10
        For Each frm As Form In My.Application.OpenForms
            If frm.Name.Contains("Chat_") Then frm.Opacity = Opacity
        Next
    End Sub

    ' The first IPv4 address of a network interface that is up and is not the loopback.
    Private Function GetPublicIP() As String
        For Each Adapter As Net.NetworkInformation.NetworkInterface In Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
            If Adapter.OperationalStatus = Net.NetworkInformation.OperationalStatus.Up And Adapter.NetworkInterfaceType <> Net.NetworkInformation.NetworkInterfaceType.Loopback Then
                For Each Address As Net.NetworkInformation.UnicastIPAddressInformation In Adapter.GetIPProperties().UnicastAddresses
                    If Address.Address.AddressFamily = AddressFamily.InterNetwork Then Return Address.Address.ToString()
                Next
            End If
        Next
        Return Net.IPAddress.Loopback.ToString()
    End Function

    Public Function ConnectionAvailable() As Boolean
        Return My.Computer.Network.IsAvailable
    End Function

    ''' <summary>
    ''' The link keeps its current text while no newer version is stored.
    ''' </summary>
    Private Sub ShowNewVersion()
        If My.Settings.Version_New <> "" Then Link_Update.Text = My.Settings.Version_New
    End Sub

    ' 2 while in panic mode, 3 after five minutes without a mouse move, else 1.
    Private Function OwnStatus() As Integer
        If Blocked Then Return 2
        If Activity >= 30 Then Return 3
        Return 1
    End Function

    ''' <summary>
    ''' Login does nothing while the name box is empty. Otherwise it starts the listener and the
    ''' poll timer, then scans in the background; the refresh button runs it again.
    ''' </summary>
    Private Sub Login()
        If tb_Login_Username.Text = "" Then Exit Sub
        Server.Start()
        ' Files use the next port up: with Port "5000", SendFile listens on 5001 and HandleMessage
        ' fetches from 5001 on the sender's address.
        File_Port = CStr(CInt(Port) + 1)
        Timer_Listen.Start()
        ' Unchecked bounds fall back to the full range 0..255.
        IPStart = If(My.Settings.IPStartC, My.Settings.IPStart, 0)
        IPEnd = If(My.Settings.IPEndC, My.Settings.IPEnd, 255)
        ' The line this side sends to every address, e.g. "HELLO|anna|1"; Timer_Listen_Tick
        ' answers a HELLO with the same form.
        Message = "HELLO|" & tb_Login_Username.Text & "|" & OwnStatus()
        Label_Wait_Percent.Text = "0%"
        ArrangePanels(Panel_Wait)
        bw_login.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs on a worker thread and touches no controls: each result goes through ReportProgress to
    ''' the UI thread.
    ''' </summary>
    Private Sub bw_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Dim Network As String = PublicIP.Substring(0, PublicIP.LastIndexOf(".") + 1)
        ' Both bounds are inclusive, so the full range tries up to 256 addresses. Cancellation is
        ' noticed between addresses.
        For i As Integer = IPStart To IPEnd
            If bw_login.CancellationPending Then
                e.Cancel = True
                Exit Sub
            End If
            Dim Address As String = Network & i
            Dim Answer As String = Nothing
            If Address <> PublicIP Then
                Try
                    ' Hosts that don't answer within the connect timeout, or refuse, throw; Answer
                    ' then stays Nothing and only the progress is reported.
                    Answer = SendMessage(Address, Message)
                Catch ex As Exception
                End Try
            End If
            ' Division gives a Double that CInt rounds: for 0..255, i = 0 gives 100/256 ≈ 0.39 →
            ' 0%, and i = 255 gives exactly 100%.
            bw_login.ReportProgress(CInt((i - IPStart + 1) * 100 / (IPEnd - IPStart + 1)), New String() {Address, Answer})
        Next
    End Sub

    ''' <summary>
    ''' Runs on the UI thread for each address: the status label shows the address just tried.
    ''' </summary>
    Private Sub bw_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        Dim State As String() = CType(e.UserState, String())
        Label_Wait_Percent.Text = e.ProgressPercentage & "%"
        Label_Wait_Status.Text = State(0)
        If State(1) IsNot Nothing Then
            ' At most three fields, so "HELLO|ben|1" gives {"HELLO", "ben", "1"}; only the name
            ' and status fields are used.
            Dim Field As String() = State(1).Split(New Char() {"|"c}, 3)
            SetContact(State(0), Field(1), CInt(Field(2)))
        End If
    End Sub

    ''' <summary>
    ''' Also raised after a cancel, so a cancelled scan still ends on the contacts panel.
    ''' </summary>
    Private Sub bw_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        LogedIn = True
        ArrangePanels(Panel_Contacts)
    End Sub

    ' One message a connection: one line of UTF-8, then the sending side is closed and the answer
    ' read to the end.
    Private Function SendMessage(ByVal Address As String, ByVal Line As String) As String
        Using Connection As New TcpClient
            ' Peers are reached on this side's own Port, and the connect gets only 50 ms before a
            ' TimeoutException; Using closes the client on that path too.
            Dim Result As IAsyncResult = Connection.BeginConnect(Address, CInt(Port), Nothing, Nothing)
            If Not Result.AsyncWaitHandle.WaitOne(50) Then Throw New TimeoutException(Address)
            Connection.EndConnect(Result)
            WriteMessage(Connection, Line)
            ' Closing only the sending side gives the peer end-of-stream, so its ReadMessage
            ' returns; it then writes any answer and closes, which ends ReadMessage here.
            Connection.Client.Shutdown(SocketShutdown.Send)
            Return ReadMessage(Connection)
        End Using
    End Function

    Private Sub WriteMessage(ByVal Connection As TcpClient, ByVal Line As String)
        ' The line gets a single LF; ReadMessage strips it again on the other side.
        Dim Data As Byte() = System.Text.Encoding.UTF8.GetBytes(Line & vbLf)
        Connection.GetStream().Write(Data, 0, Data.Length)
    End Sub

    Private Function ReadMessage(ByVal Connection As TcpClient) As String
        ' Reads until the other side stops sending, then trims trailing CR and LF: "HELLO|ben|1" +
        ' LF becomes "HELLO|ben|1". A closed peer that wrote nothing gives "".
        Return New IO.StreamReader(Connection.GetStream(), System.Text.Encoding.UTF8).ReadToEnd().TrimEnd(ControlChars.Cr, ControlChars.Lf)
    End Function

    ' Sends to every contact whose Chat cell holds ChatID, or to all contacts when ChatID is
    ' Nothing. A contact that can't be reached is skipped.
    Public Sub SendToContacts(ByVal ChatID As Object, ByVal Line As String)
        For Each Row As DataGridViewRow In DataGridView_User.Rows
            ' Equals compares the boxed values, so a cell holding 2 matches a ChatID of 2, while
            ' an empty cell matches no number.
            If ChatID Is Nothing OrElse Equals(Row.Cells(3).Value, ChatID) Then
                Try
                    SendMessage(CStr(Row.Cells(0).Value), Line)
                Catch ex As Exception
                End Try
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sends e.g. "STATUS|anna|3"; the codes 0 to 3 index the status words in SetContact.
    ''' </summary>
    Public Sub SendStatus(ByVal State As String)
        SendToContacts(Nothing, "STATUS|" & tb_Login_Username.Text & "|" & State)
    End Sub

    ''' <summary>
    ''' Returns the first row whose name cell matches, by a linear search, or -1; SetContact and
    ''' HandleMessage check for -1.
    ''' </summary>
    Public Function GetIndexByName(ByVal User As String) As Integer
        For Each Row As DataGridViewRow In DataGridView_User.Rows
            If CStr(Row.Cells(1).Value) = User Then Return Row.Index
        Next
        Return -1
    End Function

    ' Adds the contact or updates its address and status; returns its former status (0 if new).
    Private Function SetContact(ByVal Address As String, ByVal User As String, ByVal State As Integer) As Integer
        ' Indexed by the status code: 0 Offline, 1 Online, 2 Not available, 3 Away.
        Dim Words As String() = {"Offline", "Online", "Not available", "Away"}
        Dim Row As Integer = GetIndexByName(User)
        Dim Old As Integer = 0
        If Row = -1 Then
            ' The cell order Address, User, State, Chat is what the indices 0 to 3 used elsewhere
            ' rely on.
            DataGridView_User.Rows.Add(Address, User, State, Nothing)
            ' The user name is both key and text of the list item, so Items(User) finds it again;
            ' the image index shows the status.
            ListBox_Contacts2.Items.Add(User, User, State).SubItems.Add(Words(State))
        Else
            Old = CInt(DataGridView_User.Rows(Row).Cells(2).Value)
            DataGridView_User.Rows(Row).Cells(0).Value = Address
            DataGridView_User.Rows(Row).Cells(2).Value = State
            ListBox_Contacts2.Items(User).ImageIndex = State
            ListBox_Contacts2.Items(User).SubItems(1).Text = Words(State)
        End If
        ' The hint label disappears as soon as any contact is known, from a scan answer or an
        ' incoming HELLO.
        Label_User_Start.Visible = False
        Return Old
    End Function

    ''' <summary>
    ''' Polls on the UI thread: each tick serves at most one pending file fetch and one pending
    ''' message, and Pending keeps Accept from blocking.
    ''' </summary>
    Private Sub Timer_Listen_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Listen.Tick
        Try
            ' Await_File stays True after an offer, so each later connection to the file port
            ' receives the whole of the current Bytes.
            If Await_File AndAlso File_Server.Pending() Then
                Using Receiver As TcpClient = File_Server.AcceptTcpClient()
                    Receiver.GetStream().Write(Bytes, 0, FileSize)
                End Using
            End If
            If Not Server.Pending() Then Exit Sub
            Dim Address, Line As String
            Client = Server.AcceptTcpClient()
            Try
                Address = CType(Client.Client.RemoteEndPoint, Net.IPEndPoint).Address.ToString()
                ' Returns once the sender shuts down its sending side, which SendMessage does
                ' after writing.
                Line = ReadMessage(Client)
                ' Only a HELLO gets a reply; for every other line the sender reads "".
                If Line.StartsWith("HELLO|") Then WriteMessage(Client, "HELLO|" & tb_Login_Username.Text & "|" & OwnStatus())
            Finally
                ' Closed before HandleMessage, so the sender's read finishes even while a save
                ' dialog is open.
                Client.Close()
            End Try
            ' Any malformed line makes HandleMessage throw, and the outer Catch drops it.
            HandleMessage(Address, Line)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub HandleMessage(ByVal Address As String, ByVal Line As String)
        ' Kind, user and rest: limiting the split to three keeps pipes in the text, so "MSG|ben|hi
        ' | anna" leaves "hi | anna" in Field(2).
        Dim Field As String() = Line.Split(New Char() {"|"c}, 3)
        If Field(0) = "HELLO" Or Field(0) = "STATUS" Then
            Dim State As Integer = CInt(Field(2))
            Dim Old As Integer = SetContact(Address, Field(1), State)
            ' A balloon only when the status crosses between offline and any other state: 0→3 and
            ' 3→0 show one, 1→3 doesn't. A new contact has Old 0, so its first HELLO does.
            If cb_Settings_Status.Checked And (Old = 0) <> (State = 0) Then
                NotifyIcon1.ShowBalloonTip(5000, Field(1), ListBox_Contacts2.Items(Field(1)).SubItems(1).Text, ToolTipIcon.Info)
            End If
            Exit Sub
        End If
        ' Messages and files of unknown or blocked contacts are dropped, and all of them in panic mode.
        Dim Row As Integer = GetIndexByName(Field(1))
        ' CBool of an unset Tag is False, so a contact counts as blocked only after
        ' ToolStrip_Block_Click.
        If Row = -1 OrElse Blocked OrElse CBool(DataGridView_User.Rows(Row).Tag) Then Exit Sub
        Dim Chat As Ralrevio_Chat = OpenChat(Field(1))
        If Field(0) = "MSG" Then
            Chat.AddLine(Field(1) & ": " & Field(2))
            If cb_Settings_Sound.Checked Then Media.SystemSounds.Asterisk.Play()
        ElseIf Field(0) = "FILE" Then
            ' The size follows the last pipe, so "notes.txt|23" gives the name "notes.txt" and 23
            ' bytes, and names that contain pipes stay whole.
            Dim Offer As String = Field(2).Substring(0, Field(2).LastIndexOf("|"))
            Dim Size As Integer = CInt(Field(2).Substring(Field(2).LastIndexOf("|") + 1))
            Chat.AddLine(Field(1) & " sends the file " & Offer & " (" & Size & " bytes)")
            SaveFileDialog1.FileName = Offer
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                ' Fetches from the sender's address on this side's own File_Port, and ReadBytes
                ' stops early if the sender closes before Size bytes.
                File_Client = New TcpClient(Address, CInt(File_Port))
                IO.File.WriteAllBytes(SaveFileDialog1.FileName, New IO.BinaryReader(File_Client.GetStream()).ReadBytes(Size))
                File_Client.Close()
                Chat.AddLine("Saved as " & SaveFileDialog1.FileName)
            End If
        End If
    End Sub

    ' Shows the contact's chat window, or opens a new one for it.
    Public Function OpenChat(ByVal User As String) As Ralrevio_Chat
        ' ChatID is Nothing until the contact has a window; a window is found by its "Chat_" & ID
        ' name.
        Dim ChatID As Object = DataGridView_User.Rows(GetIndexByName(User)).Cells(3).Value
        For Each frm As Form In My.Application.OpenForms
            If ChatID IsNot Nothing AndAlso frm.Name = "Chat_" & CStr(ChatID) Then
                frm.Show()
                Return CType(frm, Ralrevio_Chat)
            End If
        Next
        ' Chat_Count only grows, so IDs are never reused: the first window is Chat_1, and the one
        ' opened after it closes is Chat_2.
        Chat_Count += 1
        Dim Chat As New Ralrevio_Chat
        Chat.ID = Chat_Count
        Chat.Name = "Chat_" & Chat_Count
        Chat.Opacity = My.Settings.Opacity / 10
        ' Stores the new ID in the contact's row, so later messages and SendToContacts reach this
        ' window.
        SetGroupchat(User, Chat_Count)
        Chat.Show()
        Return Chat
    End Function

    ''' <summary>
    ''' Reads the whole file into Bytes, where Timer_Listen_Tick serves it from. The file listener
    ''' is created on the first offer and then kept.
    ''' </summary>
    Public Sub SendFile(ByVal Chat As Ralrevio_Chat)
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        FileName = OpenFileDialog1.FileName
        Bytes = IO.File.ReadAllBytes(FileName)
        FileSize = Bytes.Length
        If File_Server Is Nothing Then
            File_Server = New TcpListener(Net.IPAddress.Any, CInt(File_Port))
            File_Server.Start()
        End If
        Await_File = True
        ' Only the file name goes out, e.g. "FILE|anna|data.bin|5000", and only to the contacts of
        ' this chat.
        SendToContacts(Chat.ID, "FILE|" & tb_Login_Username.Text & "|" & IO.Path.GetFileName(FileName) & "|" & FileSize)
        Chat.AddLine("File offered: " & IO.Path.GetFileName(FileName) & " (" & FileSize & " bytes)")
    End Sub

    Private Sub btn_Login_Go_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Login_Go.Click, btn_Contacts_Refresh.Click
        Login()
    End Sub

    Private Sub Pic_Wait_Loading_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_Wait_Loading.Click
        ' The worker checks CancellationPending before each address, so the scan stops at the next
        ' one.
        bw_login.CancelAsync()
    End Sub

    ' A left click opens the contact's chat, a right click selects it and shows the context menu.
    Private Sub ListBox_Contacts2_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox_Contacts2.MouseUp
        Dim Item As ListViewItem = ListBox_Contacts2.GetItemAt(e.X, e.Y)
        If Item Is Nothing Then Exit Sub
        If e.Button = MouseButtons.Left Then
            OpenChat(Item.Text)
        ElseIf e.Button = MouseButtons.Right Then
            Item.Selected = True
            ' The row index used by the context menu's chat and block entries.
            Selected_Contact = GetIndexByName(Item.Text)
            ToolStrip_Block.Checked = CBool(DataGridView_User.Rows(Selected_Contact).Tag)
            ContextMenu_Contacts.Show(ListBox_Contacts2, e.Location)
        End If
    End Sub

    Private Sub ToolStrip_Chat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_Chat.Click
        OpenChat(CStr(DataGridView_User.Rows(Selected_Contact).Cells(1).Value))
    End Sub

    ' A blocked contact's row has True in its Tag.
    Private Sub ToolStrip_Block_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_Block.Click
        With DataGridView_User.Rows(Selected_Contact)
            ' The first click turns an unset Tag into True; the next one turns it back to False.
            .Tag = Not CBool(.Tag)
        End With
    End Sub

    Private Sub Label_Menu_Left_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_Menu_Left.Click
        DataGridView_User.Visible = Not DataGridView_User.Visible
        ' Set from the grid's new state, so exactly one of the two views shows.
        ListBox_Contacts2.Visible = Not DataGridView_User.Visible
    End Sub

    Private Sub Label_Menu_Right_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_Menu_Right.Click
        ArrangePanels(Panel_Settings)
    End Sub

    ''' <summary>
    ''' Copies the controls into the settings, persists them, applies the window settings, then
    ''' returns to the contacts or the login panel.
    ''' </summary>
    Private Sub btn_Settings_Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Settings_Apply.Click
        SaveMySettings()
        My.Settings.Save()
        ApplyMySettings()
        ArrangePanels(If(LogedIn, Panel_Contacts, Panel_Login))
    End Sub

    Private Sub btn_Minimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Minimize.Click, btn_Contacts_Minimize.Click
        Minimize()
    End Sub

    Private Sub btn_Contacts_Hide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Contacts_Hide.Click, NotifyIcon1.MouseClick
        Toggle()
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        ' Contacts exist only after a login, so "0" (Offline) is sent only then.
        If LogedIn Then SendStatus("0")
        NotifyIcon1.Visible = False
        Close()
    End Sub

    Private Sub Ralrevio_Main_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        AllowMove = True
        ' The press point inside the form; MouseMove subtracts it from the screen position, so a
        ' press at (30, 10) with the mouse at (800, 500) moves the form to (770, 490).
        CursorInForm = e.Location
    End Sub

    Private Sub Ralrevio_Main_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If Not AllowMove Then Exit Sub
        Position_New = New Point(MousePosition.X - CursorInForm.X, MousePosition.Y - CursorInForm.Y)
        Location = Position_New
    End Sub

    Private Sub Ralrevio_Main_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        AllowMove = False
    End Sub

    ' Shift (4) + F1, bound to the current handle; see RegisterHotKey.
    Private Sub Ralrevio_Main_HandleCreated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.HandleCreated
        Try
            ' ID 1, modifier 4 and F1. Registering on every HandleCreated keeps the hotkey after
            ' ShowInTaskbar recreates the handle; failures are ignored.
            RegisterHotKey(Handle, 1, 4, Keys.F1)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Ralrevio_Main_HandleDestroyed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.HandleDestroyed
        Try
            ' Same ID 1 as when registering.
            UnregisterHotKey(Handle, 1)
        Catch ex As Exception
        End Try
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' Every WM_HOTKEY toggles panic; the message still goes on to the base window procedure.
        If m.Msg = WM_HOTKEY Then Panic()
        MyBase.WndProc(m)
    End Sub

    ' Ticks every 10 s: 30 ticks without a mouse move make the user away.
    Private Sub Timer_Activity_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Activity.Tick
        MousePosition_Cur = MousePosition
        If MousePosition_Cur = MousePosition_Old Then
            Activity += 1
            ' Activity equals 30 on one tick only, so going away sends a single status.
            If Activity = 30 And LogedIn Then SendStatus(CStr(OwnStatus()))
        Else
            ' Coming back from away sends OwnStatus, which is 1, or 2 while Blocked.
            Dim WasAway As Boolean = Activity >= 30
            Activity = 0
            If WasAway And LogedIn Then SendStatus(CStr(OwnStatus()))
        End If
        MousePosition_Old = MousePosition_Cur
    End Sub

    Private Sub btn_Login_Home_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Login_Home.Click, btn_ralrevio.Click, Link_Homepage.LinkClicked
        OpenPage("http://" & Link_Homepage.Text)
    End Sub

    Private Sub Btn_CC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_CC.Click
        OpenPage("http://creativecommons.org/licenses/")
    End Sub

    Private Sub OpenPage(ByVal Url As String)
        Try
            ' Process.Start with a URL opens it in the default browser; failures are ignored.
            Process.Start(Url)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Link_Update_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Link_Update.LinkClicked
        Using Search As New Updater
            Search.ShowDialog()
        End Using
        ' The updater may have stored a newer Version_New, which the link then shows.
        ShowNewVersion()
    End Sub

End Class
