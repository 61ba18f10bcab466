' Stand-in for the VLC ActiveX control (AxAXVLC.AxVLCPlugin2), a video renderer that cannot be had
' here. It keeps the playlist and the play state it is told and draws the name of the file it is
' showing; it plays nothing.
Namespace AxAXVLC
    Public Class AxVLCPlugin2
        Inherits Control
        Implements ComponentModel.ISupportInitialize

        Public ReadOnly Property playlist As New VLCPlaylist
        Public ReadOnly Property input As New VLCInput
        Public ReadOnly Property audio As New VLCAudio
        Public Property OcxState As AxHost.State
        Public ReadOnly Property VersionInfo As String = "2.2.8 (stand-in)"

        Public Sub New()
            BackColor = Color.Black
            ForeColor = Color.White
            playlist.Owner = Me
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If playlist.CurrentItem >= 0 AndAlso playlist.CurrentItem < playlist.items.count Then
                TextRenderer.DrawText(e.Graphics, IO.Path.GetFileName(playlist.items.Mrls(playlist.CurrentItem)), Font, ClientRectangle, ForeColor)
            End If
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class VLCPlaylist
        Friend Owner As Control
        Friend CurrentItem As Integer = -1
        Public ReadOnly Property items As New VLCPlaylistItems
        Public ReadOnly Property isPlaying As Boolean

        ''' <summary>Adds a file or URL and returns its item number.</summary>
        Public Function add(mrl As String) As Integer
            items.Mrls.Add(mrl)
            Return items.Mrls.Count - 1
        End Function

        Public Sub playItem(itemId As Integer)
            CurrentItem = itemId
            _isPlaying = True
            Owner.Invalidate()
        End Sub

        Public Sub play()
            If CurrentItem < 0 AndAlso items.count > 0 Then CurrentItem = 0
            _isPlaying = CurrentItem >= 0
            Owner.Invalidate()
        End Sub

        Public Sub [stop]()
            _isPlaying = False
        End Sub

        Public Sub togglePause()
            _isPlaying = Not _isPlaying
        End Sub
    End Class

    Public Class VLCPlaylistItems
        Friend ReadOnly Mrls As New List(Of String)

        Public ReadOnly Property count As Integer
            Get
                Return Mrls.Count
            End Get
        End Property

        Public Sub clear()
            Mrls.Clear()
        End Sub
    End Class

    ''' <summary>Times are in milliseconds; a stand-in that plays nothing knows no length (0).</summary>
    Public Class VLCInput
        Public Property position As Double
        Public Property time As Double
        Public Property length As Double
        Public Property rate As Double = 1
    End Class

    Public Class VLCAudio
        Public Property mute As Boolean
    End Class
End Namespace
