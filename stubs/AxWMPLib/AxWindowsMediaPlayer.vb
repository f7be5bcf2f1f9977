' Stand-in for the Windows Media Player ActiveX control, which these machines lack.
' It plays no sound and decodes no video: it keeps a playlist and a play state, and draws them in its middle.
Public Class AxWindowsMediaPlayer
    Inherits Control
    Implements System.ComponentModel.ISupportInitialize

    Private ReadOnly entries As New List(Of String)
    Private current As Integer
    Private state As String
    Private url_ As String = ""

    Public Sub New()
        Me.ResizeRedraw = True
        Me.Ctlcontrols = New PlayerControls(Me)
    End Sub

    ' The saved state of the real control; the stand-in only keeps it.
    Public Property OcxState As AxHost.State

    Public ReadOnly Property Ctlcontrols As PlayerControls

    ' A .m3u file gives the playlist its entries; any other file is a playlist of itself.
    ' Its first entry becomes current and starts playing.
    Public Property URL As String
        Get
            Return url_
        End Get
        Set(ByVal value As String)
            url_ = value
            entries.Clear()
            If Path.GetExtension(value).ToLowerInvariant() = ".m3u" Then
                For Each line As String In File.ReadAllLines(value)
                    line = line.Trim()
                    If line <> "" AndAlso Not line.StartsWith("#") Then
                        entries.Add(Path.Combine(Path.GetDirectoryName(value), line))
                    End If
                Next
            Else
                entries.Add(value)
            End If
            Change("Playing", 0)
        End Set
    End Property

    ' "Playing: NAME", "Paused: NAME" or "Stopped: NAME"; empty while nothing is loaded.
    Public ReadOnly Property status As String
        Get
            If entries.Count = 0 Then Return ""
            Return state & ": " & Path.GetFileName(entries(current))
        End Get
    End Property

    Private Sub Change(ByVal newState As String, ByVal newCurrent As Integer)
        state = newState
        current = newCurrent
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        TextRenderer.DrawText(e.Graphics, status, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
    End Sub

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub

    ' The player's transport controls; with nothing loaded none of them shows a change.
    Public Class PlayerControls
        Private ReadOnly player As AxWindowsMediaPlayer

        Friend Sub New(ByVal player As AxWindowsMediaPlayer)
            Me.player = player
        End Sub

        Public Sub play()
            player.Change("Playing", player.current)
        End Sub

        Public Sub pause()
            If player.state = "Playing" Then player.Change("Paused", player.current)
        End Sub

        Public Sub [stop]()
            player.Change("Stopped", player.current)
        End Sub

        ' Previous and next keep the play state and stay put at either end of the playlist.
        Public Sub previous()
            If player.current > 0 Then player.Change(player.state, player.current - 1)
        End Sub

        Public Sub [next]()
            If player.current < player.entries.Count - 1 Then player.Change(player.state, player.current + 1)
        End Sub
    End Class
End Class
