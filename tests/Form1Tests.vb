' Each test works Form1 as the program joins it: through its toolbar buttons, its file dialog and its player.
Public Class Form1Tests

    ''' <summary>
    ''' Runs the program through its My application, checks the main form's layout once it is shown,
    ''' then closes it. Run returns only after that close, so the form must be disposed by then.
    ''' </summary>
    <Fact>
    Public Sub StartOpensForm1AndEndsWhenItCloses()
        Dim app = Global.MediaPlayer.My.MyProject.Application
        Dim form As Form1 = Global.MediaPlayer.My.MyProject.Forms.Form1
        AddHandler form.Shown, Sub()
                                   Assert.Equal(DockStyle.Fill, form.AxWindowsMediaPlayer1.Dock)
                                   ' The player fills the client area below the toolbar. For
                                   ' example, with a 300×200 client area and a toolbar ending at
                                   ' 25, the player's bounds are (0, 25, 300, 175).
                                   Assert.Equal(New Drawing.Rectangle(0, form.ToolStrip1.Bottom, form.ClientSize.Width, form.ClientSize.Height - form.ToolStrip1.Bottom), form.AxWindowsMediaPlayer1.Bounds)
                                   For Each button In {form.ToolStripButton1, form.ToolStripButton2, form.ToolStripButton3, form.ToolStripButton4, form.ToolStripButton5, form.ToolStripButton6}
                                       Assert.Equal(16, button.Image.Width)
                                   Next
                                   ' A plain new Form carries the default icon, so this only
                                   ' passes if Form1 sets an icon of its own.
                                   Assert.NotSame(New Form().Icon, form.Icon)
                                   form.Close()
                               End Sub
        app.Run(New String() {})
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub OpenShowsThePathAsTitleAndPlaysIt()
        ' The file is empty, which is enough: the player control never reads a media file's
        ' content.
        Dim file = WriteFile("song.mp3")
        Using form As New Form1()
            form.Show()
            ClickOpen(form, file)
            Assert.Equal(file, form.Text)
            Assert.Equal(file, form.AxWindowsMediaPlayer1.URL)
            Assert.Equal("Playing: song.mp3", form.AxWindowsMediaPlayer1.status)
        End Using
    End Sub

    <Fact>
    Public Sub OpenCancelledChangesNothing()
        Using form As New Form1()
            form.Show()
            ClickOpen(form, Nothing)
            ' With the dialog closed, the title keeps the value the form starts with.
            Assert.Equal(" dalvovik", form.Text)
            Assert.Equal("", form.AxWindowsMediaPlayer1.URL)
        End Using
    End Sub

    <Fact>
    Public Sub PlayPauseAndStopChangeThePlayState()
        Using form As New Form1()
            form.Show()
            ' Play with nothing loaded still changes the state, but status stays empty while the
            ' playlist has no entries.
            form.ToolStripButton2.PerformClick()
            Assert.Equal("", form.AxWindowsMediaPlayer1.status)
            ClickOpen(form, WriteFile("song.mp3"))
            form.ToolStripButton3.PerformClick()
            Assert.Equal("Paused: song.mp3", form.AxWindowsMediaPlayer1.status)
            form.ToolStripButton2.PerformClick()
            Assert.Equal("Playing: song.mp3", form.AxWindowsMediaPlayer1.status)
            form.ToolStripButton4.PerformClick()
            Assert.Equal("Stopped: song.mp3", form.AxWindowsMediaPlayer1.status)
            ' Pause acts only from Playing, so from Stopped it leaves the state alone.
            form.ToolStripButton3.PerformClick()
            Assert.Equal("Stopped: song.mp3", form.AxWindowsMediaPlayer1.status)
        End Using
    End Sub

    <Fact>
    Public Sub PreviousAndNextStepThroughThePlaylistKeepingThePlayState()
        Dim list = WriteFile("list.m3u")
        ' The player skips the "#EXTM3U" line and the blank line. Path.Combine returns an absolute
        ' second part as it is, so the playlist holds a.mp3, b.mp3 and c.mp3, all in the list's
        ' folder.
        File.WriteAllLines(list, {"#EXTM3U", "a.mp3", "", Path.Combine(Path.GetDirectoryName(list), "b.mp3"), "c.mp3"})
        Using form As New Form1()
            form.Show()
            ClickOpen(form, list)
            Assert.Equal("Playing: a.mp3", form.AxWindowsMediaPlayer1.status)
            ' Previous at the first entry stays put.
            form.ToolStripButton5.PerformClick()
            Assert.Equal("Playing: a.mp3", form.AxWindowsMediaPlayer1.status)
            form.ToolStripButton6.PerformClick()
            Assert.Equal("Playing: b.mp3", form.AxWindowsMediaPlayer1.status)
            form.ToolStripButton3.PerformClick()
            ' Pausing on b and then clicking next twice moves to c. The second click also tries to
            ' pass c, the last entry, and stops there, while Paused carries through.
            form.ToolStripButton6.PerformClick()
            form.ToolStripButton6.PerformClick()
            Assert.Equal("Paused: c.mp3", form.AxWindowsMediaPlayer1.status)
            form.ToolStripButton5.PerformClick()
            Assert.Equal("Paused: b.mp3", form.AxWindowsMediaPlayer1.status)
        End Using
    End Sub

    ' Writes an empty file in a new folder and gives its path.
    Private Shared Function WriteFile(ByVal name As String) As String
        ' A fresh GUID-named folder keeps each test's files apart.
        Dim file = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName, name)
        IO.File.WriteAllText(file, "")
        Return file
    End Function

    ' Clicks Open (開檔) while a timer works the dialog it shows: types the path and clicks the dialog's Open, or closes it when the path is Nothing.
    Private Shared Sub ClickOpen(ByVal form As Form1, ByVal file As String)
        ' The Open click blocks until its dialog closes. The timer's tick still fires while the
        ' dialog is up, and it drives the dialog from there.
        Dim timer As New Timer() With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   ' Stopping first makes the handler run once.
                                   timer.Stop()
                                   Dim dialog = Application.OpenForms(Application.OpenForms.Count - 1)
                                   If file Is Nothing Then
                                       dialog.Close()
                                   Else
                                       ' Only the editable (DropDown) combo box takes typed text.
                                       dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                       dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                                   End If
                               End Sub
        timer.Start()
        ' The timer must already be running before this blocking click.
        form.ToolStripButton1.PerformClick()
    End Sub
End Class
