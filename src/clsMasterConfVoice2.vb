Namespace SimuTukuReru
Public Class clsMasterConfVoice2
    Public ID, ImgFukidasi, ImgName, ImgForwardFukidasi, ImgForwardName, LocationFukidasiX, LocationFukidasiY, FukidasiWidth, FukidasiHeight, LocationNameX, LocationNameY, NameWidth, NameHeight, LocationForwardFukidasiX, LocationForwardFukidasiY, ForwardFukidasiWidth, ForwardFukidasiHeight, LocationForwardNameX, LocationForwardNameY, ForwardNameWidth, ForwardNameHeight, TextAlign As Hashtable
    Private FilePath As String
    ''' <summary>
    ''' Every line needs at least 22 tab-separated fields (columns 0 to 21) and a unique ID in
    ''' column 0. Otherwise loading throws.
    ''' </summary>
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
        ' File number 1 is used directly, so it must not already be open.
        FileOpen(1, sFilePath, OpenMode.Input)
        Try
            Do Until EOF(1)
                'ID,画像1,名前1,画像2,名前2
                vSpl = Split(LineInput(1), vbTab)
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
                ' TextAlign is the last column read. Any fields after index 21 are ignored and lost on
                ' save.
                TextAlign.Add(vSpl(0), vSpl(21))
            Loop
        Finally
            FileClose(1)
        End Try
    End Sub
    Public Sub HashToFile()
        Dim iFreeFile As Integer
        Dim s1 As String
        Dim k As Object

        iFreeFile = FreeFile()
        ' Output mode replaces the whole file.
        FileOpen(iFreeFile, FilePath, OpenMode.Output)
        ' Rows are written in Hashtable key order, not load order. The column order matches the
        ' constructor so the file reads back.
        For Each k In ID.Keys
            s1 = ""
            s1 = s1 & ID(k) & vbTab
            s1 = s1 & ImgFukidasi(k) & vbTab
            s1 = s1 & ImgName(k) & vbTab
            s1 = s1 & ImgForwardFukidasi(k) & vbTab
            s1 = s1 & ImgForwardName(k) & vbTab
            s1 = s1 & LocationFukidasiX(k) & vbTab
            s1 = s1 & LocationFukidasiY(k) & vbTab
            s1 = s1 & FukidasiWidth(k) & vbTab
            s1 = s1 & FukidasiHeight(k) & vbTab
            s1 = s1 & LocationNameX(k) & vbTab
            s1 = s1 & LocationNameY(k) & vbTab
            s1 = s1 & NameWidth(k) & vbTab
            s1 = s1 & NameHeight(k) & vbTab
            s1 = s1 & LocationForwardFukidasiX(k) & vbTab
            s1 = s1 & LocationForwardFukidasiY(k) & vbTab
            s1 = s1 & ForwardFukidasiWidth(k) & vbTab
            s1 = s1 & ForwardFukidasiHeight(k) & vbTab
            s1 = s1 & LocationForwardNameX(k) & vbTab
            s1 = s1 & LocationForwardNameY(k) & vbTab
            s1 = s1 & ForwardNameWidth(k) & vbTab
            s1 = s1 & ForwardNameHeight(k) & vbTab
            ' A value containing a tab would shift every later column on reload.
            s1 = s1 & TextAlign(k)
            ' Print adds no line break, so each row ends with its own vbNewLine.
            s1 = s1 & vbNewLine
            Print(iFreeFile, s1)
        Next
        FileClose(iFreeFile)

    End Sub
End Class
End Namespace
