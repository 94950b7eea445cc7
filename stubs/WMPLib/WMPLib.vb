' Stand-in for Windows Media Player (the WMPLib COM interop), which does not exist under Mono.
' It keeps the playlists, the current item, the play state and the volume, with only the members
' the main program calls, and plays no sound. The interfaces of the real library are plain
' classes here.
Namespace WMPLib

    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPlaying = 3
    End Enum

    Public Class IWMPMedia
        Public ReadOnly Property sourceURL As String
        Public ReadOnly Property name As String

        Friend Sub New(url As String)
            sourceURL = url
            name = IO.Path.GetFileNameWithoutExtension(url)
        End Sub
    End Class

    Public Class IWMPPlaylist
        Private ReadOnly _items As New List(Of IWMPMedia)
        Public ReadOnly Property name As String

        Friend Sub New(nazwa As String)
            name = nazwa
        End Sub

        Public ReadOnly Property count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(lIndex As Integer) As IWMPMedia
            Get
                Return _items(lIndex)
            End Get
        End Property

        Public Sub appendItem(pIWMPMedia As IWMPMedia)
            _items.Add(pIWMPMedia)
        End Sub

        Public Sub removeItem(pIWMPMedia As IWMPMedia)
            _items.Remove(pIWMPMedia)
        End Sub

        Friend Function IndexOf(media As IWMPMedia) As Integer
            Return _items.IndexOf(media)
        End Function
    End Class

    Public Class IWMPPlaylistCollection
        Public Function newPlaylist(bstrName As String) As IWMPPlaylist
            Return New IWMPPlaylist(bstrName)
        End Function
    End Class

    Public Class IWMPSettings
        Public Property volume As Integer = 50
    End Class

    Public Class IWMPControls
        Private ReadOnly _player As WindowsMediaPlayer

        Friend Sub New(player As WindowsMediaPlayer)
            _player = player
        End Sub

        Public Sub play()
            If _player.currentMedia Is Nothing Then
                If _player.currentPlaylist Is Nothing OrElse _player.currentPlaylist.count = 0 Then Return
                _player.currentMedia = _player.currentPlaylist(0)
            End If
            _player.playState = WMPPlayState.wmppsPlaying
        End Sub

        Public Sub [stop]()
            _player.playState = WMPPlayState.wmppsStopped
        End Sub

        ' Moves to the next item of the current playlist, from the last one back to the first.
        Public Sub [next]()
            Dim lista As IWMPPlaylist = _player.currentPlaylist
            If lista Is Nothing OrElse lista.count = 0 Then Return
            Dim i As Integer = lista.IndexOf(_player.currentMedia)
            _player.currentMedia = lista((i + 1) Mod lista.count)
        End Sub

        Public Sub playItem(pIWMPMedia As IWMPMedia)
            _player.currentMedia = pIWMPMedia
            _player.playState = WMPPlayState.wmppsPlaying
        End Sub
    End Class

    Public Class WindowsMediaPlayer
        Private _currentPlaylist As IWMPPlaylist

        Public ReadOnly Property playlistCollection As New IWMPPlaylistCollection
        Public ReadOnly Property settings As New IWMPSettings
        Public ReadOnly Property controls As IWMPControls
        Public Property currentMedia As IWMPMedia
        Public Property playState As WMPPlayState = WMPPlayState.wmppsUndefined

        Public Sub New()
            controls = New IWMPControls(Me)
        End Sub

        Public Function newMedia(bstrURL As String) As IWMPMedia
            Return New IWMPMedia(bstrURL)
        End Function

        ' A new playlist starts again from its first item.
        Public Property currentPlaylist As IWMPPlaylist
            Get
                Return _currentPlaylist
            End Get
            Set(value As IWMPPlaylist)
                _currentPlaylist = value
                currentMedia = If(value IsNot Nothing AndAlso value.count > 0, value(0), Nothing)
            End Set
        End Property
    End Class

End Namespace
