''' <summary>
''' アラームの音。作業フォルダの wav ファイルを鳴らす。
''' </summary>
Public Class SoundClass

    ''' <summary>
    ''' Play は別のスレッドで鳴らすので、タイマーの処理を止めない。
    ''' </summary>
    Public Sub PlaySoundFile(ByVal strFile As String)
        Dim player As New System.Media.SoundPlayer(strFile)
        player.Play()
    End Sub

End Class
