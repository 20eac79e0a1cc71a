Namespace SimuTukuReru
''' <summary>
''' A key/value file: each line is a key, a tab and its value. Blank lines are skipped.
''' </summary>
Public Class clsMaster
    Public Data As Hashtable
    Private FilePath As String

    Sub New(ByRef sFilePath As String)
        Dim vSpl() As String
        FilePath = sFilePath
        Data = New Hashtable
        Dim iFreeFile As Integer = FreeFile()
        FileOpen(iFreeFile, sFilePath, OpenMode.Input)
        Do Until EOF(iFreeFile)
            vSpl = Split(LineInput(iFreeFile), vbTab, 2)
            If Trim(vSpl(0)) <> "" Then
                Data(vSpl(0)) = If(UBound(vSpl) > 0, vSpl(1), "")
            End If
        Loop
        FileClose(iFreeFile)
    End Sub

    ''' <summary>
    ''' The message dialog reads its texts and images by key under this name.
    ''' </summary>
    Public Function Name(ByVal Key As String) As String
        Return Data(Key)
    End Function

    Public Sub HashToFile()
        Dim iFreeFile As Integer = FreeFile()
        FileOpen(iFreeFile, FilePath, OpenMode.Output)
        For Each k In Data.Keys
            Print(iFreeFile, k & vbTab & Data(k) & vbNewLine)
        Next
        FileClose(iFreeFile)
    End Sub
End Class
End Namespace
