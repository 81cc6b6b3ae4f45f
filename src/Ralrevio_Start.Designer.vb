<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ralrevio_Start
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
        Me.Label_Welcome = New System.Windows.Forms.Label
        Me.cb_Start_Show = New System.Windows.Forms.CheckBox
        Me.btn_Start_Close = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label_Welcome
        '
        Me.Label_Welcome.Location = New System.Drawing.Point(12, 9)
        Me.Label_Welcome.Name = "Label_Welcome"
        Me.Label_Welcome.Size = New System.Drawing.Size(276, 80)
        Me.Label_Welcome.TabIndex = 0
        Me.Label_Welcome.Text = "Welcome to CalbeRa!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "Type your name and click Login: CalbeRa finds the other computers of your network that run it, and you can chat with them."
        '
        'cb_Start_Show
        '
        Me.cb_Start_Show.AutoSize = True
        Me.cb_Start_Show.Location = New System.Drawing.Point(12, 98)
        Me.cb_Start_Show.Name = "cb_Start_Show"
        Me.cb_Start_Show.TabIndex = 1
        Me.cb_Start_Show.Text = "Show at start"
        '
        'btn_Start_Close
        '
        Me.btn_Start_Close.Location = New System.Drawing.Point(213, 94)
        Me.btn_Start_Close.Name = "btn_Start_Close"
        Me.btn_Start_Close.Size = New System.Drawing.Size(75, 23)
        Me.btn_Start_Close.TabIndex = 2
        Me.btn_Start_Close.Text = "Close"
        '
        'Ralrevio_Start
        '
        Me.ClientSize = New System.Drawing.Size(300, 128)
        Me.Controls.Add(Me.Label_Welcome)
        Me.Controls.Add(Me.cb_Start_Show)
        Me.Controls.Add(Me.btn_Start_Close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Ralrevio_Start"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CalbeRa"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_Welcome As System.Windows.Forms.Label
    Friend WithEvents cb_Start_Show As System.Windows.Forms.CheckBox
    Friend WithEvents btn_Start_Close As System.Windows.Forms.Button
End Class
