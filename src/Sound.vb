'
' Waveファイルの再生
'
Public Class Sound

    Private fileName As String          'Waveファイルパス

    Public Sub New(ByVal fileName As String)
        Me.fileName = fileName
    End Sub

    '
    ' 再生
    '
    Public Sub Play()
        ' A new SoundPlayer is made on every call; Play starts playback asynchronously and returns
        ' at once.
        Dim player As New System.Media.SoundPlayer(fileName)
        player.Play()
    End Sub

End Class
