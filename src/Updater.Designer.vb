<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Updater
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Updater))
        Me.Label_Status = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.WebBrowser_Update = New System.Windows.Forms.WebBrowser()
        Me.btn_Download = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label_Countdown = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label_Status
        '
        Me.Label_Status.AutoSize = True
        Me.Label_Status.ForeColor = System.Drawing.Color.Gray
        Me.Label_Status.Location = New System.Drawing.Point(12, 33)
        Me.Label_Status.Name = "Label_Status"
        Me.Label_Status.Size = New System.Drawing.Size(73, 13)
        Me.Label_Status.TabIndex = 0
        Me.Label_Status.Text = "Connecting ..."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(181, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Searching updates for Ralrevio Jappy ..."
        '
        'WebBrowser_Update
        '
        Me.WebBrowser_Update.Location = New System.Drawing.Point(12, 148)
        Me.WebBrowser_Update.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser_Update.Name = "WebBrowser_Update"
        Me.WebBrowser_Update.ScriptErrorsSuppressed = True
        Me.WebBrowser_Update.ScrollBarsEnabled = False
        Me.WebBrowser_Update.Size = New System.Drawing.Size(143, 48)
        Me.WebBrowser_Update.TabIndex = 2
        '
        'btn_Download
        '
        Me.btn_Download.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Download.Location = New System.Drawing.Point(15, 85)
        Me.btn_Download.Name = "btn_Download"
        Me.btn_Download.Size = New System.Drawing.Size(226, 23)
        Me.btn_Download.TabIndex = 4
        Me.btn_Download.Text = "Download Update"
        Me.btn_Download.UseVisualStyleBackColor = True
        Me.btn_Download.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Label_Countdown
        '
        Me.Label_Countdown.Location = New System.Drawing.Point(12, 85)
        Me.Label_Countdown.Name = "Label_Countdown"
        Me.Label_Countdown.Size = New System.Drawing.Size(229, 21)
        Me.Label_Countdown.TabIndex = 5
        Me.Label_Countdown.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label_Countdown.Visible = False
        '
        'Updater
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(253, 120)
        Me.Controls.Add(Me.Label_Countdown)
        Me.Controls.Add(Me.btn_Download)
        Me.Controls.Add(Me.WebBrowser_Update)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label_Status)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Updater"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Updater"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_Status As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WebBrowser_Update As System.Windows.Forms.WebBrowser
    Friend WithEvents btn_Download As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label_Countdown As System.Windows.Forms.Label
End Class
