<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ralrevio_Chat
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tb_Chat_History = New System.Windows.Forms.TextBox
        Me.tb_Chat_Message = New System.Windows.Forms.TextBox
        Me.btn_Chat_Send = New System.Windows.Forms.Button
        Me.btn_Chat_File = New System.Windows.Forms.Button
        Me.cb_Chat_Add = New System.Windows.Forms.ComboBox
        Me.btn_Chat_Add = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'tb_Chat_History
        '
        Me.tb_Chat_History.BackColor = System.Drawing.Color.White
        Me.tb_Chat_History.Location = New System.Drawing.Point(6, 34)
        Me.tb_Chat_History.Multiline = True
        Me.tb_Chat_History.Name = "tb_Chat_History"
        Me.tb_Chat_History.ReadOnly = True
        Me.tb_Chat_History.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tb_Chat_History.Size = New System.Drawing.Size(288, 190)
        Me.tb_Chat_History.TabIndex = 3
        '
        'tb_Chat_Message
        '
        Me.tb_Chat_Message.Location = New System.Drawing.Point(6, 232)
        Me.tb_Chat_Message.Name = "tb_Chat_Message"
        Me.tb_Chat_Message.Size = New System.Drawing.Size(222, 20)
        Me.tb_Chat_Message.TabIndex = 0
        '
        'btn_Chat_Send
        '
        Me.btn_Chat_Send.Location = New System.Drawing.Point(234, 230)
        Me.btn_Chat_Send.Name = "btn_Chat_Send"
        Me.btn_Chat_Send.Size = New System.Drawing.Size(60, 23)
        Me.btn_Chat_Send.TabIndex = 1
        Me.btn_Chat_Send.Text = "Send"
        '
        'btn_Chat_File
        '
        Me.btn_Chat_File.Location = New System.Drawing.Point(6, 5)
        Me.btn_Chat_File.Name = "btn_Chat_File"
        Me.btn_Chat_File.Size = New System.Drawing.Size(80, 23)
        Me.btn_Chat_File.TabIndex = 2
        Me.btn_Chat_File.Text = "Send file"
        '
        'cb_Chat_Add
        '
        Me.cb_Chat_Add.Location = New System.Drawing.Point(128, 6)
        Me.cb_Chat_Add.Name = "cb_Chat_Add"
        Me.cb_Chat_Add.Size = New System.Drawing.Size(100, 21)
        Me.cb_Chat_Add.TabIndex = 4
        '
        'btn_Chat_Add
        '
        Me.btn_Chat_Add.Location = New System.Drawing.Point(234, 5)
        Me.btn_Chat_Add.Name = "btn_Chat_Add"
        Me.btn_Chat_Add.Size = New System.Drawing.Size(60, 23)
        Me.btn_Chat_Add.TabIndex = 5
        Me.btn_Chat_Add.Text = "Add"
        '
        'Ralrevio_Chat
        '
        Me.AcceptButton = Me.btn_Chat_Send
        Me.ClientSize = New System.Drawing.Size(300, 260)
        Me.Controls.Add(Me.tb_Chat_History)
        Me.Controls.Add(Me.tb_Chat_Message)
        Me.Controls.Add(Me.btn_Chat_Send)
        Me.Controls.Add(Me.btn_Chat_File)
        Me.Controls.Add(Me.cb_Chat_Add)
        Me.Controls.Add(Me.btn_Chat_Add)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Ralrevio_Chat"
        Me.Text = "Chat"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tb_Chat_History As System.Windows.Forms.TextBox
    Friend WithEvents tb_Chat_Message As System.Windows.Forms.TextBox
    Friend WithEvents btn_Chat_Send As System.Windows.Forms.Button
    Friend WithEvents btn_Chat_File As System.Windows.Forms.Button
    Friend WithEvents cb_Chat_Add As System.Windows.Forms.ComboBox
    Friend WithEvents btn_Chat_Add As System.Windows.Forms.Button
End Class
