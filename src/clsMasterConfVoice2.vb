' Loads a tab-separated settings file into twenty-two parallel hashtables keyed by the first
' column, and writes them back in the same column order. Callers read or change the public tables
' directly, since there are no add or delete helpers. HashToFile walks ID.Keys, so an entry
' reaches the file only when its key is in ID. A key missing from another table becomes an empty
' field, because the indexer returns Nothing and the & operator treats that as an empty string.
' The constructor stores the path that HashToFile overwrites.
Namespace SimuTukuReru
Public Class clsMasterConfVoice2
    Public ID, ImgFukidasi, ImgName, ImgForwardFukidasi, ImgForwardName, LocationFukidasiX, LocationFukidasiY, FukidasiWidth, FukidasiHeight, LocationNameX, LocationNameY, NameWidth, NameHeight, LocationForwardFukidasiX, LocationForwardFukidasiY, ForwardFukidasiWidth, ForwardFukidasiHeight, LocationForwardNameX, LocationForwardNameY, ForwardNameWidth, ForwardNameHeight, TextAlign As Hashtable
    Private FilePath As String
    Sub New(ByRef sFilePath As String)
        'マスターデータ2を読み込む
        Dim vSpl() As String
        FilePath = sFilePath
        ID = New Hashtable
        ImgFukidasi = New Hashtable
        ImgName = New Hashtable
        ImgForwardFukidasi = New Hashtable
        ImgForwardName = New Hashtable
        LocationFukidasiX = New Hashtable
        LocationFukidasiY = New Hashtable
        FukidasiWidth = New Hashtable
        FukidasiHeight = New Hashtable
        LocationNameX = New Hashtable
        LocationNameY = New Hashtable
        NameWidth = New Hashtable
        NameHeight = New Hashtable
        LocationForwardFukidasiX = New Hashtable
        LocationForwardFukidasiY = New Hashtable
        ForwardFukidasiWidth = New Hashtable
        ForwardFukidasiHeight = New Hashtable
        LocationForwardNameX = New Hashtable
        LocationForwardNameY = New Hashtable
        ForwardNameWidth = New Hashtable
        ForwardNameHeight = New Hashtable
        TextAlign = New Hashtable
        ' File number 1 is fixed, so it must be free. Each line needs at least twenty-two tab
        ' fields (indices 0 to 21) or the index throws, and any extra fields are dropped on the
        ' next save.
        FileOpen(1, sFilePath, OpenMode.Input)
        Try
            Do Until EOF(1)
                'ID,画像1,名前1,画像2,名前2
                vSpl = Split(LineInput(1), vbTab)
                ' Columns 1 to 4 fill the Img tables. Columns 5 to 20 come in four groups of X, Y,
                ' width and height, and column 21 fills TextAlign. All values stay strings with no
                ' numeric check, and a repeated ID throws from Add while Finally still closes the
                ' file.
                ID.Add(vSpl(0), vSpl(0))
                ImgFukidasi.Add(vSpl(0), vSpl(1))
                ImgName.Add(vSpl(0), vSpl(2))
                ImgForwardFukidasi.Add(vSpl(0), vSpl(3))
                ImgForwardName.Add(vSpl(0), vSpl(4))
                LocationFukidasiX.Add(vSpl(0), vSpl(5))
                LocationFukidasiY.Add(vSpl(0), vSpl(6))
                FukidasiWidth.Add(vSpl(0), vSpl(7))
                FukidasiHeight.Add(vSpl(0), vSpl(8))
                LocationNameX.Add(vSpl(0), vSpl(9))
                LocationNameY.Add(vSpl(0), vSpl(10))
                NameWidth.Add(vSpl(0), vSpl(11))
                NameHeight.Add(vSpl(0), vSpl(12))
                LocationForwardFukidasiX.Add(vSpl(0), vSpl(13))
                LocationForwardFukidasiY.Add(vSpl(0), vSpl(14))
                ForwardFukidasiWidth.Add(vSpl(0), vSpl(15))
                ForwardFukidasiHeight.Add(vSpl(0), vSpl(16))
                LocationForwardNameX.Add(vSpl(0), vSpl(17))
                LocationForwardNameY.Add(vSpl(0), vSpl(18))
                ForwardNameWidth.Add(vSpl(0), vSpl(19))
                ForwardNameHeight.Add(vSpl(0), vSpl(20))
                TextAlign.Add(vSpl(0), vSpl(21))
            Loop
        Finally
            FileClose(1)
        End Try
    End Sub
    Public Sub HashToFile()
        Dim iFreeFile As Integer
        Dim sLine As String
        Dim k As Object

        iFreeFile = FreeFile()
        FileOpen(iFreeFile, FilePath, OpenMode.Output)
        ' Output mode has already truncated the file, and rows follow hashtable key order rather
        ' than the order they were read in.
        For Each k In ID.Keys
            sLine = ""
            sLine = sLine & ID(k) & vbTab
            sLine = sLine & ImgFukidasi(k) & vbTab
            sLine = sLine & ImgName(k) & vbTab
            sLine = sLine & ImgForwardFukidasi(k) & vbTab
            sLine = sLine & ImgForwardName(k) & vbTab
            sLine = sLine & LocationFukidasiX(k) & vbTab
            sLine = sLine & LocationFukidasiY(k) & vbTab
            sLine = sLine & FukidasiWidth(k) & vbTab
            sLine = sLine & FukidasiHeight(k) & vbTab
            sLine = sLine & LocationNameX(k) & vbTab
            sLine = sLine & LocationNameY(k) & vbTab
            sLine = sLine & NameWidth(k) & vbTab
            sLine = sLine & NameHeight(k) & vbTab
            sLine = sLine & LocationForwardFukidasiX(k) & vbTab
            sLine = sLine & LocationForwardFukidasiY(k) & vbTab
            sLine = sLine & ForwardFukidasiWidth(k) & vbTab
            sLine = sLine & ForwardFukidasiHeight(k) & vbTab
            sLine = sLine & LocationForwardNameX(k) & vbTab
            sLine = sLine & LocationForwardNameY(k) & vbTab
            sLine = sLine & ForwardNameWidth(k) & vbTab
            sLine = sLine & ForwardNameHeight(k) & vbTab
            sLine = sLine & TextAlign(k)
            ' Print adds no line break itself, so this explicit vbNewLine keeps one record per
            ' line for the constructor to read back.
            sLine = sLine & vbNewLine
            Print(iFreeFile, sLine)
        Next
        FileClose(iFreeFile)

    End Sub
End Class
End Namespace
