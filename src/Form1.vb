''' <summary>
''' Plays a media file in a Windows Media Player control: Start picks a file and assigns it as the
''' URL, the pause, continue and stop buttons call the player's controls, and the list box filled on
''' load sets the player's display mode.
''' </summary>
Public Class Form1

    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        ' Cancelling the dialog leaves the current URL and playback unchanged.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        'Openen van een bestand
        AxWindowsMediaPlayer1.URL = OpenFileDialog1.FileName
        'Filename moet van het openfiledialog komen
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsStopped Then
            MessageBox.Show("Afspelen gestopt")
        End If
    End Sub

    Private Sub btnPauze_Click(sender As Object, e As EventArgs) Handles btnPauze.Click
        AxWindowsMediaPlayer1.Ctlcontrols.pause()

    End Sub

    Private Sub btnGaVerder_Click(sender As Object, e As EventArgs) Handles btnGaVerder.Click
        AxWindowsMediaPlayer1.Ctlcontrols.play()

    End Sub

    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        AxWindowsMediaPlayer1.Ctlcontrols.stop()

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' These strings are passed to uiMode as they stand, so each must be a mode name the player
        ' accepts.
        ListBox1.Items.Add("invisible")
        ListBox1.Items.Add("none")
        ListBox1.Items.Add("mini")
        ListBox1.Items.Add("full")

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        AxWindowsMediaPlayer1.uiMode = ListBox1.SelectedItem.ToString()

    End Sub
End Class
