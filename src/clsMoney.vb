' Holds one money amount read from the first line of a file and writes it back as a single line.
' The constructor loads immediately, and the one-argument overloads read or write another path
' without changing the stored one.
Namespace SimuTukuReru
Public Class clsMoney
    Public Money As Long
    Private FilePath As String
    Sub New(ByRef sFilePath As String)
        FilePath = sFilePath
        FileToHash()
    End Sub
    Sub FileToHash()
        _FileToHash(FilePath)
    End Sub
    Sub FileToHash(ByRef sFilePath As String)
        _FileToHash(sFilePath)
    End Sub
    Public Sub _FileToHash(ByRef sFP As String)
        Dim sLine As String
        Dim iFreeFile As Integer
        ' Reset first, so an empty file or a line rejected by isNum leaves Money at 0; any lines
        ' after the first are ignored.
        Money = 0
        iFreeFile = FreeFile()
        FileOpen(iFreeFile, sFP, OpenMode.Input)
        If Not EOF(iFreeFile) Then
            sLine = LineInput(iFreeFile)
            If Not isNum(sLine) Then
                ErrMsg("money must numeric at money file.", sFP)
            Else
                Money = sLine
            End If
        End If
        FileClose(iFreeFile)
    End Sub
    Sub HashToFile()
        _HashToFile(FilePath)
    End Sub
    Sub HashToFile(ByRef sFilePath As String)
        _HashToFile(sFilePath)
    End Sub
    Private Sub _HashToFile(ByRef sFP As String)
        Dim iFreeFile As Integer
        iFreeFile = FreeFile()
        FileOpen(iFreeFile, sFP, OpenMode.Output)
        ' Output mode replaces the whole file with just this value.
        Print(iFreeFile, Money & vbNewLine)
        FileClose(iFreeFile)
    End Sub

End Class
End Namespace
