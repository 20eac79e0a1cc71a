' Loops background music by keeping one Lib_clsSound and the full path it last started. A 700 ms
' timer restarts that path whenever the sound reports stopped. PlayBGM skips a request for the
' track already looping, PlayBGMPrev restarts it, and an empty name stops the music.
Namespace SimuTukuReru
Public Class Lib_frmBGM
    Private clsBGM = New Lib_clsSound()
    Private PathPlayingFile As String

    Private Sub tmrBGM_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBGM.Tick
        
        If clsBGM.Status = Lib_clsSound.STOPPED Then
            clsBGM.Play(PathPlayingFile)
        End If
    End Sub


    Private Sub frmBGM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tmrBGM.Stop()
        tmrBGM.Interval = 700
    End Sub

    Public Sub PlayBGM(ByVal sPath As String)
        ' The name is compared with PATH_BGM in front, the form subPlayBGM stores, so a repeat
        ' call leaves the track running.
        If Trim(PATH_BGM) & sPath = PathPlayingFile Then Exit Sub

        subPlayBGM(sPath)

    End Sub
    Public Sub PlayBGMPrev(ByVal sPath As String)
        subPlayBGM(sPath)
    End Sub
    Private Sub subPlayBGM(ByVal sPath As String)
        If Trim(sPath) = "" Then
            StopBGM()
        Else
            clsBGM.Play(Trim(PATH_BGM) & Trim(sPath))
            PathPlayingFile = Trim(PATH_BGM) & Trim(sPath)
            tmrBGM.Start()
        End If

    End Sub
    Public Sub StopBGM()
        clsBGM.Close()
        ' Stopping the timer keeps the tick from restarting the track, and forgetting it lets
        ' PlayBGM start the same track again.
        tmrBGM.Stop()
        PathPlayingFile = ""
    End Sub
    Public Sub setVolume(ByVal Vol As Integer)
        clsBGM.setVolume(Vol)
    End Sub
    Public Function getVolume()
        Return clsBGM.getVolume()
    End Function

End Class
End Namespace
