''' <summary>
''' Asks a web page for the latest version through the hidden browser control, waits for the page to
''' finish loading, and cuts out the value that sits between a start marker and an end marker.
''' WaitFor tells the completion handler which request is pending, so each request sets it before
''' navigating. If the versions match, a timer closes the form after a short countdown. Otherwise
''' the handler asks for the link and shows the download button, which opens a file address built
''' from ID and closes the form.
''' </summary>
Public Class Updater
    Dim int_start As Integer
    Dim int_end As Integer
    Dim int_length As Integer
    ''' <summary>
    ''' Ticks before closing; the label shows 3, 2, 1, 0, then the form closes.
    ''' </summary>
    Dim countdown As Long = 4
    Dim WaitFor As String
    Private ID As Integer = 3
    Private Version_Cur As String = "0.6"
    Private Version_New As String
    Private Link As String

    ''' <summary>
    ''' WaitFor must be set before Navigate because DocumentCompleted reads it to pick which branch
    ''' parses the page.
    ''' </summary>
    Private Sub UpdateID(ByVal ID As Integer)
        WaitFor = "Version"
        Try
            WebBrowser_Update.Navigate("https://updates.example/php/getinfo.php?id=" & ID & "&tag=Version")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub LinkID(ByVal ID As Integer)
        WaitFor = "Link"
        Try
            WebBrowser_Update.Navigate("https://updates.example/php/getinfo.php?id=" & ID & "&tag=Link")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Download()
        Try
            Process.Start("https://updates.example/php/getfile.php?id=" & ID)
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Updater_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Refresh()
        UpdateID(ID)
    End Sub

    Private Sub WebBrowser_Update_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser_Update.DocumentCompleted
        ' Any "Error"/"error" text anywhere in the page, or a missing marker, is reported as a
        ' connection failure.
        If WebBrowser_Update.DocumentText.Contains("Error") Or WebBrowser_Update.DocumentText.Contains("error") _
            Or Not WebBrowser_Update.DocumentText.Contains("<!-- startvalue -->") Or Not WebBrowser_Update.DocumentText.Contains("<!-- endvalue -->") Then
            Label_Status.ForeColor = Color.Red
            Label_Status.Text = "Can not connect to the Server."
        Else
            If WaitFor = "Link" Then
                Link = WebBrowser_Update.DocumentText

                ' InStr is 1-based and the start marker is 19 characters long, so adding 18 gives
                ' the 0-based index just past the marker. For example, a marker at 1 makes the
                ' value start at index 19.
                int_start = InStr(Link, "<!-- startvalue -->") + 18
                ' Minus one turns the 1-based marker position into the 0-based index where the
                ' value stops.
                int_end = InStr(Link, "<!-- endvalue -->") - 1
                int_length = int_end - int_start

                Link = Link.Substring(int_start, int_length)

                btn_Download.Show()
            End If

            If WaitFor = "Version" Then
                Version_New = WebBrowser_Update.DocumentText

                int_start = InStr(Version_New, "<!-- startvalue -->") + 18
                int_end = InStr(Version_New, "<!-- endvalue -->") - 1
                int_length = int_end - int_start

                Version_New = Version_New.Substring(int_start, int_length)

                ' A value containing "blocked" stores a notice and closes the form without
                ' comparing versions.
                If Version_New.Contains("blocked") Then
                    My.Settings.Version_New = "Service eingestellt"
                    Me.Close()
                    Exit Sub
                End If

                ' Plain string equality, so "0.60" would count as different from "0.6".
                If Version_Cur = Version_New Then
                    Label_Status.ForeColor = Color.Green
                    Label_Status.Text = "Your version is up to date!"
                    My.Settings.Version_New = Version_New
                    Label_Countdown.Show()
                    Timer1.Start()
                Else
                    Label_Status.ForeColor = Color.Red
                    Label_Status.Text = "There is an update available!" & vbNewLine & "New version is " & Version_New & vbNewLine & "Your version is " & Version_Cur

                    LinkID(ID)
                End If
            End If
        End If
    End Sub

    Private Sub btn_Download_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Download.Click
        Download()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        countdown = countdown - 1
        Label_Countdown.Text = "Closing in " & countdown
        If countdown <= 0 Then Me.Close()
    End Sub
End Class
