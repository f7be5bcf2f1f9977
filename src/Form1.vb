''' <summary>
''' Plays a media file chosen by the user in an embedded Windows Media Player control, driven from a
''' toolbar. On load the player is sized to fill the form; the open button loads a file, and the
''' remaining buttons forward transport commands straight to the player's controls.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.AxWindowsMediaPlayer1.Dock = DockStyle.Fill
        ' In front of the toolbar it is docked last, so it fills the area below the toolbar instead of lying under it.
        Me.AxWindowsMediaPlayer1.BringToFront()

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Acts only when the user confirms with OK; cancelling leaves the window title and the
        ' loaded media unchanged.
        If Me.OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Me.Text = Me.OpenFileDialog1.FileName
            ' Assigning URL makes the player load this file in place of whatever it held before.
            Me.AxWindowsMediaPlayer1.URL = Me.OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Me.AxWindowsMediaPlayer1.Ctlcontrols.play()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Me.AxWindowsMediaPlayer1.Ctlcontrols.pause()
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Me.AxWindowsMediaPlayer1.Ctlcontrols.stop()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' Previous and next step through the player's current playlist rather than any list kept
        ' by this form.
        Me.AxWindowsMediaPlayer1.Ctlcontrols.previous()
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Me.AxWindowsMediaPlayer1.Ctlcontrols.next()
    End Sub
End Class
