''' <summary>
''' A start screen whose checkbox mirrors the StartScreen setting in both directions: Load copies
''' the setting into the box, each change of the box writes it straight back, and the close button
''' only closes the window.
''' </summary>
Public Class Ralrevio_Start

    Private Sub Ralrevio_Start_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cb_Start_Show.Checked = My.Settings.StartScreen
    End Sub

    Private Sub cb_Start_Show_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Start_Show.CheckedChanged
        My.Settings.StartScreen = cb_Start_Show.Checked
    End Sub

    Private Sub btn_Start_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Start_Close.Click
        Close()
    End Sub
End Class
