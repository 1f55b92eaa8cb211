Imports WMPLib

Public Class Form1Tests

    <Fact>
    Public Sub Start_OpensForm1WithTheFourModeNames()
        Using form = OpenForm1()
            ' The names must appear in exactly this order, because Assert.Equal compares the
            ' sequences item by item.
            Assert.Equal({"invisible", "none", "mini", "full"}, form.ListBox1.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub StartVideo_PlaysTheChosenFile_AndCancelKeepsIt()
        Using form = OpenForm1()
            Dim video = NewFile("video")
            ' The file holds "video", so it is not empty and playback starts; no message box
            ' follows, leaving only the file dialog in the list.
            Assert.Single(StartVideo(form, video, accept:=True))
            Assert.Equal(video, form.AxWindowsMediaPlayer1.URL)
            Assert.Equal(WMPPlayState.wmppsPlaying, form.AxWindowsMediaPlayer1.playState)

            ' Cancelling the dialog leaves the earlier URL and its playing state in place.
            StartVideo(form, NewFile("other"), accept:=False)
            Assert.Equal(video, form.AxWindowsMediaPlayer1.URL)
            Assert.Equal(WMPPlayState.wmppsPlaying, form.AxWindowsMediaPlayer1.playState)
        End Using
    End Sub

    <Fact>
    Public Sub StartVideo_UnplayableFile_ShowsAfspelenGestopt()
        Using form = OpenForm1()
            ' The file is written with empty content, so its length is 0 and the player stops
            ' instead of playing; the form then opens a message box as a second modal dialog.
            Dim dialogs = StartVideo(form, NewFile(""), accept:=True)
            Assert.Equal(2, dialogs.Count)
            ' The message text is read from the box's non-public field msgbox_text by reflection.
            Assert.Equal("Afspelen gestopt", dialogs(1).GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialogs(1)))
        End Using
    End Sub

    <Fact>
    Public Sub Pauze_ThenGaVerder_PlaysTheSameFileOn()
        Using form = OpenForm1()
            Dim video = NewFile("video")
            StartVideo(form, video, accept:=True)
            ' Pause only takes effect while the player is playing, which the StartVideo call just
            ' ensured.
            form.btnPauze.PerformClick()
            Assert.Equal(WMPPlayState.wmppsPaused, form.AxWindowsMediaPlayer1.playState)
            form.btnGaVerder.PerformClick()
            Assert.Equal(WMPPlayState.wmppsPlaying, form.AxWindowsMediaPlayer1.playState)
            Assert.Equal(video, form.AxWindowsMediaPlayer1.URL)
        End Using
    End Sub

    <Fact>
    Public Sub Stop_StopsPlayback()
        Using form = OpenForm1()
            StartVideo(form, NewFile("video"), accept:=True)
            form.btnStop.PerformClick()
            Assert.Equal(WMPPlayState.wmppsStopped, form.AxWindowsMediaPlayer1.playState)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingAModeName_SetsThePlayersUiMode()
        Using form = OpenForm1()
            ' Setting SelectedItem raises the list box's selection event, and the form copies the
            ' name into the player.
            form.ListBox1.SelectedItem = "mini"
            Assert.Equal("mini", form.AxWindowsMediaPlayer1.uiMode)
        End Using
    End Sub

    Private Shared Function OpenForm1() As WeergaveVideo.Form1
        Dim form As New WeergaveVideo.Form1()
        form.Show()
        Return form
    End Function

    ' Each file in a folder of its own, so the file dialog has little to list.
    Private Shared Function NewFile(content As String) As String
        ' Each call creates a new folder named by a GUID, so files from different tests never
        ' collide even though every file is called video.avi.
        Dim path = IO.Path.Combine(IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString())).FullName, "video.avi")
        IO.File.WriteAllText(path, content)
        Return path
    End Function

    ' Clicks Start Video with the file dialog set to path, while a timer answers each modal dialog
    ' that opens (file dialog, message box) with its AcceptButton or CancelButton, on every tick until
    ' it closes; returns them in order.
    Private Shared Function StartVideo(form As WeergaveVideo.Form1, path As String, accept As Boolean) As List(Of Form)
        Dim dialogs As New List(Of Form)
        form.OpenFileDialog1.FileName = path
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick,
                Sub()
                    ' Only one modal dialog is open at a time, so the first one found is the
                    ' current one.
                    Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                    If dialog Is Nothing Then Exit Sub
                    ' A dialog can still be open on the next tick, so it is only added once.
                    If Not dialogs.Contains(dialog) Then dialogs.Add(dialog)
                    CType(If(accept, dialog.AcceptButton, dialog.CancelButton), Button).PerformClick()
                End Sub
            timer.Start()
            ' PerformClick returns only after every modal dialog has closed, because the timer
            ' keeps ticking inside their message loops.
            form.btnStart.PerformClick()
        End Using
        Return dialogs
    End Function
End Class
