Imports System.Net.Sockets
Imports System.Threading
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

Partial Public Class Ralrevio_Main
    Inherits System.Windows.Forms.Form

    Public Sub PrepareForm()
        'Größe und Positionieren
        Size = Size_Max
        Location = New Point(My.Computer.Screen.WorkingArea.Width - 200, My.Computer.Screen.WorkingArea.Height - 260)

        ' All panels share one position, so only the one ArrangePanels shows may be visible.
        Dim l As New Point(0, 40)
        Panel_Login.Location = l
        Panel_Wait.Location = l
        Panel_NewMail.Location = l
        Panel_Contacts.Location = l
        Panel_Settings.Location = l
        ArrangePanels(Panel_Login)

        ToolStrip_Chat.Image = My.Resources.spechbubble
        ToolStrip_Block.Image = My.Resources.checkbox_unchecked

        Client.SendBufferSize = Client_Max
        Client.ReceiveBufferSize = Client_Max

        LogedIn = False

        bw_login.WorkerReportsProgress = True
        bw_login.WorkerSupportsCancellation = True
        ' These handlers are added on every call, so calling PrepareForm twice would run each
        ' BackgroundWorker event twice.
        AddHandler bw_login.DoWork, AddressOf bw_DoWork
        AddHandler bw_login.ProgressChanged, AddressOf bw_ProgressChanged
        AddHandler bw_login.RunWorkerCompleted, AddressOf bw_RunWorkerCompleted
    End Sub

    Public Sub LoadMySettings()
        tb_Login_Username.Text = My.User.Name.Substring(InStr(My.User.Name, "\"))
        cb_Settings_Autostart.Checked = My.Settings.Autostart
        cb_Settings_StartIcon.Checked = My.Settings.StartIcon
        cb_Settings_Sound.Checked = My.Settings.Sound
        cb_Settings_Topmost.Checked = My.Settings.TopMost
        cb_Settings_Taskbar.Checked = My.Settings.Taskbar
        cb_Settings_Status.Checked = My.Settings.Status
        tb_Settings_Opacity.Value = CInt(My.Settings.Opacity)
        ' Opacity is stored in trackbar steps and divided by 10 for the form's 0.0–1.0 range, so 8
        ' becomes 0.8.
        Opacity = My.Settings.Opacity / 10
        My.Forms.Ralrevio_Chat.Opacity = My.Settings.Opacity / 10
        cb_Settings_IPStart.Checked = My.Settings.IPStartC
        num_Settings_IPStart.Value = My.Settings.IPStart
        cb_Settings_IPEnd.Checked = My.Settings.IPEndC
        num_Settings_IPEnd.Value = My.Settings.IPEnd
        cb_Settings_Port.Checked = My.Settings.PortC
        ' A port of -1 means none is stored. In that case no listener is created here and Server
        ' keeps whatever value it already had.
        If My.Settings.Port > -1 Then
            num_Settings_Port.Value = My.Settings.Port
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

    Public Sub ArrangePanels(ByVal PanelID As Panel)
        Panel_Login.Hide()
        Panel_Wait.Hide()
        Panel_NewMail.Hide()
        Panel_Contacts.Hide()
        Panel_Settings.Hide()
        PanelID.Show()
    End Sub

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
                SendStatus(CStr(2))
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
                SendStatus(CStr(1))
            Catch ex As Exception
            End Try
        End If
    End Sub

    Public Sub SetGroupchat(ByVal Username As String, ByVal ChatID As Integer)
        Try
            ' Any exception, such as an unknown name giving a bad row index, is swallowed and the
            ' call does nothing.
            DataGridView_User.Rows(CInt(GetIndexByName(Username))).Cells(3).Value = ChatID
        Catch ex As Exception
        End Try
    End Sub

End Class
