' Plays one audio file at a time through the Windows MCI command-string interface, addressing the
' device by a per-instance alias built in the constructor. Play closes whatever the alias had open
' before it opens and plays the new path, and the stored volume is applied after each play starts.
' Status asks MCI for the alias mode, so a caller can poll for the end of playback.
Namespace SimuTukuReru
Public Class Lib_clsSound

    Private Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As IntPtr) As Integer


    Public Sub Play(ByVal Path As String)
        If Path = "" Then Exit Sub

        ' The word stop, in any letter case and with surrounding spaces, is a command rather than
        ' a path: it stops and closes without opening anything.
        If LCase(Trim(Path)) = "stop" Then
            Close()
            Exit Sub
        End If

        ' Closing first releases the alias, so the open below can reuse it.
        Call Close()
        Call _open(Path)
        Call _play()

    End Sub
    Public Sub Close()
        Call _stop()
        Call _close()
    End Sub

    Private sALIAS As String
    Public Function Status() As Integer

        ''返り値初期化
        Dim lngResult As Integer = -1
        ' MCI writes the mode word into this 20-space buffer; any mode other than playing or
        ' stopped, or no reply, leaves the result at -1.
        Dim strReturn As String = Space(20)
        Dim strBuf As String = "status " & sALIAS & " mode"

        mciSendString(strBuf, strReturn, Len(strReturn), 0)

        If strReturn.Contains("playing") Then
            lngResult = PLAYING
        End If
        If strReturn.Contains("stopped") Then
            lngResult = STOPPED
        End If

        Return lngResult

    End Function

    Public Const PLAYING As Integer = 1
    Public Const STOPPED As Integer = 2

    Private iVolume As Object = 500
    Public Sub setVolume(ByVal Vol As Integer)
        iVolume = Vol
        mciSendString("setaudio " & sALIAS & " volume to " & Vol, "", 0, 0)
    End Sub
    Public Function getVolume() As Integer
        Return iVolume
    End Function

    Public Sub New()
        Dim dtNow As Date = Now
        ' The alias mixes this object's hash code with the current time, so separate instances use
        ' different MCI aliases.
        sALIAS = "VB2010SimuTak" & GetHashCode() _
                        & CStr(dtNow.Hour) _
                        & CStr(dtNow.Minute) _
                        & CStr(dtNow.Second) _
                        & CStr(dtNow.Millisecond)
    End Sub
    Private Sub _open(ByVal Path As String)
        ' The path is wrapped in quotes so that a path with spaces reaches MCI as one argument.
        mciSendString("open """ & Trim(Path) & """ alias " & sALIAS, "", 0, 0)
    End Sub
    Private Sub _play()
        mciSendString("play " & sALIAS, "", 0, 0)
        ' The stored volume is applied to each newly opened file: the last value given to
        ' setVolume, or 500 before any call.
        mciSendString("setaudio " & sALIAS & " volume to " & iVolume, "", 0, 0)
    End Sub
    Private Sub _stop()
        mciSendString("stop " & sALIAS, "", 0, 0)
    End Sub
    Private Sub _close()
        mciSendString("close " & sALIAS, "", 0, 0)
    End Sub
End Class
End Namespace
