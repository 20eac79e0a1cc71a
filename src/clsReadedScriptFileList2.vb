' Keeps file names, one per non-empty line of a file, as keys of Data with empty values, and can
' drop names and rewrite the file. A repeated line makes Add throw. FilePath is stored only after
' the read finishes, and HashToFile writes keys in hashtable order.
Namespace SimuTukuReru
Public Class clsReadedScriptFileList2

    Public Data As Hashtable
    Private FilePath As String
    Sub New(ByRef sFilePath As String)
        Dim iFreeFile As Integer
        Dim sLine As String
        iFreeFile = FreeFile()
        Data = New Hashtable
        FileOpen(iFreeFile, sFilePath, OpenMode.Input)
        Try
            Do Until EOF(iFreeFile)
                sLine = LineInput(iFreeFile)
                If sLine <> "" Then
                    Data.Add(sLine, "")
                End If
            Loop
        Finally
            FileClose(iFreeFile)
        End Try
        FilePath = sFilePath
    End Sub
    Public Sub DelRecord(ByRef FileName As String)
        Data.Remove(FileName)
    End Sub

    Sub HashToFile()
        Dim iFreeFile As Integer
        Dim key As Object
        iFreeFile = FreeFile()
        FileOpen(iFreeFile, FilePath, OpenMode.Output)
        For Each key In Data.Keys
            Print(iFreeFile, key & vbNewLine)
        Next
        FileClose(iFreeFile)
    End Sub

End Class
End Namespace
