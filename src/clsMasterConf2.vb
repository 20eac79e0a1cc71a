' Loads a tab-separated master file into seven parallel hashtables that share the first column as
' their key. Callers can add or remove a record across every table at once, and HashToFile
' rewrites the whole file from those tables. The constructor must run first, because it creates
' the tables and stores the path that HashToFile later overwrites.
Namespace SimuTukuReru
Public Class clsMasterConf2
    Public ID, Img, ImgForward, LocationX, LocationY, Width, Height As Hashtable
    Private FilePath As String
    Sub New(ByRef sFilePath As String)
        'マスターデータ2を読み込む
        Dim vSpl() As String
        FilePath = sFilePath
        ID = New Hashtable
        Img = New Hashtable
        ImgForward = New Hashtable
        LocationX = New Hashtable
        LocationY = New Hashtable
        Width = New Hashtable
        Height = New Hashtable
        ' File number 1 is fixed here, so it must not already be open. A line with fewer than
        ' seven tab fields throws on the index, and a repeated first field throws from
        ' Hashtable.Add, while Finally still closes the file.
        FileOpen(1, sFilePath, OpenMode.Input)
        Try
            Do Until EOF(1)
                vSpl = Split(LineInput(1), vbTab)
                ID.Add(vSpl(0), vSpl(0))
                Img.Add(vSpl(0), vSpl(1))
                ImgForward.Add(vSpl(0), vSpl(2))
                LocationX.Add(vSpl(0), vSpl(3))
                LocationY.Add(vSpl(0), vSpl(4))
                Width.Add(vSpl(0), vSpl(5))
                Height.Add(vSpl(0), vSpl(6))
            Loop
        Finally
            FileClose(1)
        End Try
    End Sub
    Public Sub addRecord(ByRef pID As String, ByRef pImg As String, ByRef pImgForward As String, ByRef pLocationX As String, ByRef pLocationY As String, ByRef pWidth As String, ByRef pHeight As String)
        '重複チェック
        If Trim(ID(Trim(pID))) <> "" Then
            Exit Sub
        End If

        Dim K As Object
        For Each K In ID.Keys
            If Trim(K) = Trim(pID) Then
                Exit Sub
            End If
        Next

        ' The key stays untrimmed while every stored value is trimmed.
        ID.Add(pID, Trim(pID))
        Img.Add(pID, Trim(pImg))
        ImgForward.Add(pID, Trim(pImgForward))
        LocationX.Add(pID, Trim(pLocationX))
        LocationY.Add(pID, Trim(pLocationY))
        Width.Add(pID, Trim(pWidth))
        Height.Add(pID, Trim(pHeight))

    End Sub
    Public Sub delRecord(ByRef ID As String)
        ' The parameter shadows the ID field, hence Me.ID; removing a key that is not present does
        ' nothing.
        Me.ID.Remove(ID)
        Img.Remove(ID)
        ImgForward.Remove(ID)
        LocationX.Remove(ID)
        LocationY.Remove(ID)
        Width.Remove(ID)
        Height.Remove(ID)
    End Sub
    Public Sub HashToFile()
        Dim iFreeFile As Integer
        Dim sLine As String
        Dim k As Object

        iFreeFile = FreeFile()
        FileOpen(iFreeFile, FilePath, OpenMode.Output)
        ' Output mode has already emptied the file, and rows follow hashtable key order, so saving
        ' can reorder lines relative to the source.
        For Each k In ID.Keys
            sLine = ""
            sLine = sLine & ID(k) & vbTab
            sLine = sLine & Img(k) & vbTab
            sLine = sLine & ImgForward(k) & vbTab
            sLine = sLine & LocationX(k) & vbTab
            sLine = sLine & LocationY(k) & vbTab
            sLine = sLine & Width(k) & vbTab
            sLine = sLine & Height(k)
            sLine = sLine & vbNewLine
            Print(iFreeFile, sLine)
        Next
        FileClose(iFreeFile)

    End Sub
End Class
End Namespace
