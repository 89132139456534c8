''' <summary>
''' Plays a sound file on a background thread, choosing the backend from the file name's last three
''' characters: "mp3" goes to a Windows Media Player instance, anything else to My.Computer.Audio.
''' fnPlayEffect stores the name and starts SoundOut, which starts playback and then sets the play
''' flag. fnStop uses the same stored name to stop the matching backend, clears the flag and raises
''' PlayerStop.
''' </summary>
Public Class RcSound
    Dim wmp As WMPLib.WindowsMediaPlayer

    Dim EffectThread As New Threading.Thread(AddressOf SoundOut)
    Private blnPlayStatusTF As Boolean = False

    Private strCurrentFileName As String = ""

    Public Sub New()
        wmp = New WMPLib.WindowsMediaPlayerClass
        If wmp Is Nothing Then
            Throw New Exception("Windows Media Player Not Supported.")
        End If
        With wmp.settings
            .volume = 100
        End With
    End Sub

    Public Sub fnPlayEffect(strFileName As String)
        Try
            If System.IO.File.Exists(strFileName) = False Then
                Throw New Exception("File not found.")
            End If
            ' A thread that has already run cannot be started again, so a finished one (not alive
            ' and no longer Unstarted) is replaced by a new one.
            If Not EffectThread.IsAlive AndAlso (EffectThread.ThreadState And Threading.ThreadState.Unstarted) = 0 Then
                EffectThread = New Threading.Thread(AddressOf SoundOut)
            End If
            EffectThread.IsBackground = True
            If EffectThread.Name Is Nothing Then
                EffectThread.Name = "Effect"
            End If
            ' The flag is set by SoundOut, so while it is true, or the thread is still running,
            ' no thread starts and the stored file name is kept.
            If blnPlayStatusTF = False AndAlso Not EffectThread.IsAlive Then
                strCurrentFileName = strFileName
                EffectThread.Start()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub fnStop()
        Try
            If blnPlayStatusTF = True Then
                blnPlayStatusTF = False
                ' Waits up to two seconds for SoundOut to return, so the stop comes after playback
                ' has started.
                EffectThread.Join(2000)
                Select Case Right(strCurrentFileName, 3).ToLower
                    Case "mp3"
                        wmp.controls.stop()
                    Case Else
                        My.Computer.Audio.Stop()
                End Select
                RaiseEvent PlayerStop()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub SoundOut()
        Try
            ' The match ignores case, so "Song.MP3" gives "mp3" and uses the player, while
            ' "alert.wav" gives "wav" and uses the audio class.
            Select Case Right(strCurrentFileName, 3).ToLower
                Case "mp3"
                    wmp.URL = strCurrentFileName
                    wmp.controls.play()
                Case Else
                    My.Computer.Audio.Play(strCurrentFileName)
            End Select
            blnPlayStatusTF = True
        Catch ex As Exception
            ' On failure the flag stays false, so fnStop does nothing and a later fnPlayEffect can
            ' start again.
            blnPlayStatusTF = False
        End Try
    End Sub

    Public Function fnPlayStatus() As Boolean
        fnPlayStatus = blnPlayStatusTF
    End Function

    Public Event PlayerStop()
End Class
