''' <summary>
''' Runs one chat window, identified by ID, whose members are tracked in the main form's contact
''' grid rather than in this form. A contact belongs to this chat when its column 3 (Chat) cell
''' equals ID, and column 1 supplies its name. Sending passes a pipe-separated MSG record to the
''' main form for delivery to this ID's contacts, then echoes the line locally. Adding a member goes
''' through SetGroupchat before the title is rebuilt, and closing clears this ID from every row.
''' </summary>
Public Class Ralrevio_Chat
    ''' <summary>
    ''' Needs to be set before Load, because the title is built from it then.
    ''' </summary>
    Public ID As Integer

    Public Sub AddLine(ByVal Line As String)
        tb_Chat_History.AppendText(Line & vbCrLf)
    End Sub

    ' The title lists every contact whose Chat cell holds this window's ID.
    Private Sub UpdateTitle()
        Dim Members As New List(Of String)
        For Each Row As DataGridViewRow In My.Forms.Ralrevio_Main.DataGridView_User.Rows
            ' Object.Equals needs matching types, so a cell holding the string "3" or a Long 3
            ' does not match ID 3. An empty cell never matches.
            If Equals(Row.Cells(3).Value, ID) Then Members.Add(CStr(Row.Cells(1).Value))
        Next
        Text = "Chat: " & String.Join(", ", Members)
    End Sub

    Private Sub Ralrevio_Chat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateTitle()
    End Sub

    Private Sub btn_Chat_Send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Chat_Send.Click
        With My.Forms.Ralrevio_Main
            ' Sends the record as MSG|username|text.
            .SendToContacts(ID, "MSG|" & .tb_Login_Username.Text & "|" & tb_Chat_Message.Text)
            AddLine(.tb_Login_Username.Text & ": " & tb_Chat_Message.Text)
        End With
        tb_Chat_Message.Clear()
        tb_Chat_Message.Focus()
    End Sub

    Private Sub btn_Chat_File_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Chat_File.Click
        My.Forms.Ralrevio_Main.SendFile(Me)
    End Sub

    Private Sub cb_Chat_Add_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Chat_Add.DropDown
        cb_Chat_Add.Items.Clear()
        For Each Row As DataGridViewRow In My.Forms.Ralrevio_Main.DataGridView_User.Rows
            ' Rebuilt on each drop-down so the list follows the grid's current rows.
            cb_Chat_Add.Items.Add(Row.Cells(1).Value)
        Next
    End Sub

    Private Sub btn_Chat_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Chat_Add.Click
        ' The member is passed by its displayed name, not by row.
        My.Forms.Ralrevio_Main.SetGroupchat(cb_Chat_Add.Text, ID)
        UpdateTitle()
    End Sub

    Private Sub Ralrevio_Chat_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        For Each Row As DataGridViewRow In My.Forms.Ralrevio_Main.DataGridView_User.Rows
            ' Only rows pointing at this window are cleared, so other chats keep their members.
            If Equals(Row.Cells(3).Value, ID) Then Row.Cells(3).Value = Nothing
        Next
    End Sub
End Class
