' Holds up to 100 units as parallel string arrays, where one row number across every array
' describes one unit, ID_Index maps each ID to its row and LatestIndex marks the last filled row.
' The constructor loads a tab-separated file through FileToHash, one unit per line, and HashToFile
' writes rows 0..LatestIndex back in the same 48-field order, so the two must change together when
' a field is added. AddUnit, DelUnit and AddRecord keep rows packed from row 0 and keep the index
' in step. DelUnit and AddRecord walk every public field by reflection, so any public array field
' added here takes part in those two. Every value is kept as text, numbers included.
Namespace SimuTukuReru
Public Class clsUnit2


    ''' <summary>
    ''' Keys are IDs exactly as read from the file, so they are case-sensitive and untrimmed; AddUnit
    ''' adds trimmed IDs. Values are row indexes 0..99.
    ''' </summary>
    Private ID_Index As Hashtable


    ''
    '' ◆パブリックメンバ
    ''


    '行データ
    Public Lines(99) As String 'バックアップを復元するときのために、生データ０．１．２ のデータを残しておく


    ''０．１．２ フィールドデータ（100ユニットまで対応可とする）
    Public ID(99) As String 'ユニットID(戦闘・マップ上）
    Public Name(99) As String 'ユニット名
    Public Position(99) As String '名前を表示する画像の位置（左上 中央上 右上 左下 中央下 右下）
    Public Note(99) As String '説明
    Public Img(99) As String '味方or敵
    Public Sex(99) As String '性別
    Public Price(99) As String '価格
    Public dummey1(99) As String 'ダミー（２桁機能仕込み用）
    Public Job(99) As String '職業ID
    Public Health(99) As String '状態（０、正常　１、やられ）
    Public dummey2(99) As String 'ダミー（全部配置するか or 配置できる数を決定し、逐次手動配置する　機能仕込み用）

    Public LV(99) As String  'レベル
    Public Experience(99) As String '経験値
    Public HP(99) As String   '体力
    Public MaxHP(99) As String   '最大体力
    Public MP(99) As String   'MP
    Public MaxMP(99) As String   '最大MP
    Public Powor(99) As String  '攻撃力
    Public MagicPowor(99) As String   '魔法攻撃力
    Public Guard(99) As String   '防御力
    Public MagicGuard(99) As String   '魔法防御力
    Public Instantaneous(99) As String   '瞬発力
    Public Tecnic(99) As String   '技巧
    Public Reflexes(99) As String   '反射神経(回避率) 
    Public Charm(99) As String   '魅力
    ''＜配置フィールド＞
    Public MovingRange(99) As String      '移動範囲
    Public Round(99) As String        '現在の残りの行動回数
    Public MaxRound(99) As String        '行動回数（状態で上下）
    Public TwoHanded(99) As String        '両手持ちフラグ
    ''＜ユニット自動生成フィールド＞
    Public UnitType(99) As String        'ユニットタイプ
    Public ImgPiece(99) As String        '使用するイメージパーツのパーツナンバー
    Public Anime(99) As String        '表情アニメID
    Public EquipmentRight(99) As String        '装備（右手）
    Public EquipmentLeft(99) As String       '装備（左手）
    Public EquipmentHead(99) As String       '装備（頭）
    Public EquipmentBody(99) As String        '装備（体）
    Public EquipmentFoot(99) As String       '装備（足）
    Public EquipmentAccessories(99) As String        '装備（装飾品）
    ''職業のソースから算出する
    Public LVUPHP(99) As String            'レベルアップ上がり率HP   
    Public LVUMP(99) As String            'レベルアップ上がり率MP   
    Public LVUPPowor(99) As String             'レベルアップ上がり率攻撃力    
    Public LVUPGuard(99) As String             'レベルアップ上がり率防御力    
    Public LVUPMagicGuard(99) As String             'レベルアップ上がり率魔法防御力    
    Public LVUPInstantaneous(99) As String             'レベルアップ上がり率瞬発力    
    Public LVUPTecnic(99) As String             'レベルアップ上がり率技巧    
    Public LVUPReflexes(99) As String             'レベルアップ上がり率反射神経    
    Public LVUPCharm(99) As String             'レベルアップ上がり率魅力   

    ''' <summary>
    ''' Stored as text but compared with the number 1 in CountSallyUnit.
    ''' </summary>
    Public Sally(99) As String '出撃可 stringで扱う（１．２プログラムより)

    ''' <summary>
    ''' Highest filled row, or -1 when there is no unit, so the unit count is LatestIndex + 1; rows
    ''' above it hold Nothing after a load or a delete.
    ''' </summary>
    Private LatestIndex As Integer

    ''' <summary>
    ''' Appends an empty unit with the ID and returns its index. An empty file leaves LatestIndex
    ''' at -1 with no unit in it.
    ''' </summary>
    Public Function AddUnit(ByVal unitID As String) As Integer
        ' The first unit is placed by checking ID(0) rather than LatestIndex, and later ones go to
        ' the row after LatestIndex; with 100 units i becomes 100, and ID(100) raises an error
        ' before anything changes.
        Dim i As Integer = If(ID(0) Is Nothing, 0, LatestIndex + 1)
        ID(i) = Trim(unitID)
        ' Hashtable.Add raises an error when the trimmed ID is already a key, so AddRecord tests
        ' with getIndexFromID before calling this.
        ID_Index.Add(ID(i), i)
        LatestIndex = i
        Return i
    End Function

    ''' <summary>
    ''' Removes the unit with the ID; the units after it move up one.
    ''' </summary>
    Public Sub DelUnit(ByVal unitID As String)
        ' The lookup trims the ID, and an unknown ID leaves every row as it is.
        Dim i As Integer = getIndexFromID(unitID)
        If i < 0 Then Exit Sub
        ' GetFields() returns public fields only, so Lines and every unit array shift here, while
        ' the private ID_Index and LatestIndex are updated by hand below.
        For Each f In GetType(clsUnit2).GetFields()
            ' Copies rows i+1..99 onto i..98; e.g. with units in rows 0..4 and i = 2, rows 3 and 4
            ' move to 2 and 3, and row 4 receives row 5, which is Nothing.
            Array.Copy(f.GetValue(Me), i + 1, f.GetValue(Me), i, 99 - i)
            ' After the copy, rows 98 and 99 both hold the old row 99, so the last row is cleared
            ' to leave one copy.
            f.GetValue(Me)(99) = Nothing
        Next
        LatestIndex -= 1
        ' Every row after i now has a new number, so the whole index is rebuilt rather than
        ' patched, keyed by the shifted ID values as they stand.
        ID_Index.Clear()
        For r As Integer = 0 To LatestIndex
            ID_Index.Add(ID(r), r)
        Next
    End Sub


    ''
    ''　初期化
    ''
    Public Sub New(ByRef sFilePath As String)

        '　初期化
        ID_Index = New Hashtable

        ' Construction raises the same errors as FileToHash, e.g. for a missing file or a
        ' malformed line.
        FileToHash(sFilePath)

    End Sub


    ''
    ''　ファイルアクセス
    ''
    Public Sub FileToHash(ByVal sFilePath As String)

        '　初期化
        ID_Index.Clear()

        '配列の初期化
        ReDim Lines(99)

        ' Each array is replaced by a new 100-row array of Nothing, so rows from an earlier load
        ' or AddUnit do not survive a reload.
        ReDim ID(99)
        ReDim Name(99)
        ReDim Position(99)
        ReDim Note(99)
        ReDim Img(99)
        ReDim Sex(99)
        ReDim Price(99)
        ReDim dummey1(99)
        ReDim Job(99)
        ReDim Health(99)
        ReDim dummey2(99)

        ReDim LV(99)
        ReDim Experience(99)
        ReDim HP(99)
        ReDim MaxHP(99)
        ReDim MP(99)
        ReDim MaxMP(99)
        ReDim Powor(99)
        ReDim MagicPowor(99)
        ReDim Guard(99)
        ReDim MagicGuard(99)
        ReDim Instantaneous(99)
        ReDim Tecnic(99)
        ReDim Reflexes(99)
        ReDim Charm(99)
        ReDim MovingRange(99)
        ReDim Round(99)
        ReDim MaxRound(99)
        ReDim TwoHanded(99)
        ReDim UnitType(99)
        ReDim ImgPiece(99)
        ReDim Anime(99)
        ReDim EquipmentRight(99)
        ReDim EquipmentLeft(99)
        ReDim EquipmentHead(99)
        ReDim EquipmentBody(99)
        ReDim EquipmentFoot(99)
        ReDim EquipmentAccessories(99)
        ReDim LVUPHP(99)
        ReDim LVUMP(99)
        ReDim LVUPPowor(99)
        ReDim LVUPGuard(99)
        ReDim LVUPMagicGuard(99)
        ReDim LVUPInstantaneous(99)
        ReDim LVUPTecnic(99)
        ReDim LVUPReflexes(99)
        ReDim LVUPCharm(99)
        ReDim Sally(99)

        Dim sData() As String
        Dim oFile As Integer
        Dim iIndex As Integer = 0
        Dim sId As String
        Dim sInData As String

        oFile = FreeFile()                ' ファイル番号取得
        ' OpenMode.Input requires the file to exist; FileOpen raises an error otherwise.
        FileOpen(oFile, sFilePath, OpenMode.Input)
        ' An empty file leaves LatestIndex at -1, no unit.
        LatestIndex = -1
        ' The file is closed even when a short line, a repeated ID or a 101st line stops the load.
        Try
            While Not EOF(oFile)             ' ファイル終端までループ
                sInData = LineInput(oFile)   ' データ読み込み
                ' Fields are split on tabs only and kept as written, spaces included; a line needs
                ' at least 48 fields (0..47), and any field after sData(47) is dropped from the
                ' arrays but stays in Lines.
                sData = Split(sInData, vbTab)    ' 行単位で読み込み
                sId = sData(0)

                ' Row numbers follow file order, with the first line as row 0, and a repeated ID
                ' raises an error here before any field of that row is copied.
                ID_Index.Add(sId, iIndex)

                'ユニットデータ配置
                Lines(iIndex) = sInData
                ID(iIndex) = sData(0)            'ユニットID(戦闘・マップ上）
                Name(iIndex) = sData(1)           'ユニット名
                Position(iIndex) = sData(2)       '名前を表示する画像の位置（左上 中央上 右上 左下 中央下 右下）
                Note(iIndex) = sData(3)            '説明
                Img(iIndex) = sData(4)           '味方or敵
                Sex(iIndex) = sData(5)           '性別
                Price(iIndex) = sData(6)       '価格
                dummey1(iIndex) = sData(7)     'ダミー（２桁機能仕込み用）
                Job(iIndex) = sData(8)        '職業ID
                Health(iIndex) = sData(9)         '状態（０、正常　１、やられ）
                dummey2(iIndex) = sData(10)        'ダミー（全部配置するか or 配置できる数を決定し、逐次手動配置する　機能仕込み用）

                LV(iIndex) = sData(11)       'レベル
                Experience(iIndex) = sData(12)       '経験値
                HP(iIndex) = sData(13)      '体力
                MaxHP(iIndex) = sData(14)      '最大体力
                MP(iIndex) = sData(15)      'MP
                MaxMP(iIndex) = sData(16)      '最大MP
                Powor(iIndex) = sData(17)     '攻撃力
                MagicPowor(iIndex) = sData(18)      '魔法攻撃力
                Guard(iIndex) = sData(19)      '防御力
                MagicGuard(iIndex) = sData(20)      '魔法防御力
                Instantaneous(iIndex) = sData(21)     '瞬発力
                Tecnic(iIndex) = sData(22)      '技巧
                Reflexes(iIndex) = sData(23)      '反射神経(回避率) 
                Charm(iIndex) = sData(24)      '魅力
                MovingRange(iIndex) = sData(25)     '移動範囲
                Round(iIndex) = sData(26)         '現在の残りの行動回数
                MaxRound(iIndex) = sData(27)         '行動回数（状態で上下）
                TwoHanded(iIndex) = sData(28)         '両手持ちフラグ
                UnitType(iIndex) = sData(29)         'ユニットタイプ
                ImgPiece(iIndex) = sData(30)        '使用するイメージパーツのパーツナンバー
                Anime(iIndex) = sData(31)        '表情アニメID
                EquipmentRight(iIndex) = sData(32)        '装備（右手）
                EquipmentLeft(iIndex) = sData(33)       '装備（左手）
                EquipmentHead(iIndex) = sData(34)       '装備（頭）
                EquipmentBody(iIndex) = sData(35)      '装備（体）
                EquipmentFoot(iIndex) = sData(36)       '装備（足）
                EquipmentAccessories(iIndex) = sData(37)        '装備（装飾品）

                LVUPHP(iIndex) = sData(38)
                LVUMP(iIndex) = sData(39)
                LVUPPowor(iIndex) = sData(40)
                LVUPGuard(iIndex) = sData(41)
                LVUPMagicGuard(iIndex) = sData(42)
                LVUPInstantaneous(iIndex) = sData(43)
                LVUPTecnic(iIndex) = sData(44)
                LVUPReflexes(iIndex) = sData(45)
                LVUPCharm(iIndex) = sData(46)

                Sally(iIndex) = sData(47)

                ' Moved only after the whole row is filled, so when a later line fails,
                ' LatestIndex still points at the last complete row and the error reaches the
                ' caller once the file is closed.
                LatestIndex = iIndex

                ' After 100 lines iIndex is 100, and a 101st line fails at Lines(100).
                iIndex = iIndex + 1
            End While
        Finally
            FileClose(oFile)                 ' ファイルクローズ
        End Try


        ReDim Preserve Lines(99)

        ReDim Preserve ID(99)
        ReDim Preserve Name(99)
        ReDim Preserve Position(99)
        ReDim Preserve Note(99)
        ReDim Preserve Img(99)
        ReDim Preserve Sex(99)
        ReDim Preserve Price(99)
        ReDim Preserve dummey1(99)
        ReDim Preserve Job(99)
        ReDim Preserve Health(99)
        ReDim Preserve dummey2(99)

        ReDim Preserve LV(99)
        ReDim Preserve Experience(99)
        ReDim Preserve HP(99)
        ReDim Preserve MaxHP(99)
        ReDim Preserve MP(99)
        ReDim Preserve MaxMP(99)
        ReDim Preserve Powor(99)
        ReDim Preserve MagicPowor(99)
        ReDim Preserve Guard(99)
        ReDim Preserve MagicGuard(99)
        ReDim Preserve Instantaneous(99)
        ReDim Preserve Tecnic(99)
        ReDim Preserve Reflexes(99)
        ReDim Preserve Charm(99)
        ReDim Preserve MovingRange(99)
        ReDim Preserve Round(99)
        ReDim Preserve MaxRound(99)
        ReDim Preserve TwoHanded(99)
        ReDim Preserve UnitType(99)
        ReDim Preserve ImgPiece(99)
        ReDim Preserve Anime(99)
        ReDim Preserve EquipmentRight(99)
        ReDim Preserve EquipmentLeft(99)
        ReDim Preserve EquipmentHead(99)
        ReDim Preserve EquipmentBody(99)
        ReDim Preserve EquipmentFoot(99)
        ReDim Preserve EquipmentAccessories(99)
        ReDim Preserve LVUPHP(99)
        ReDim Preserve LVUMP(99)
        ReDim Preserve LVUPPowor(99)
        ReDim Preserve LVUPGuard(99)
        ReDim Preserve LVUPMagicGuard(99)
        ReDim Preserve LVUPInstantaneous(99)
        ReDim Preserve LVUPTecnic(99)
        ReDim Preserve LVUPReflexes(99)
        ReDim Preserve LVUPCharm(99)
        ReDim Preserve Sally(99)

    End Sub

    ''
    ''　ファイルアクセス
    ''
    Public Sub HashToFile(ByVal sFilePath As String)

        Dim oFile As Integer = 0
        Dim sWriteLine As String


        oFile = FreeFile()                ' ファイル番号取得
        ' OpenMode.Output creates the file or empties an existing one before any row is written.
        FileOpen(oFile, sFilePath, OpenMode.Output)
        ' With LatestIndex at -1 the loop does not run and an empty file is left.
        For i As Integer = 0 To LatestIndex     ' 配列の大きさだけループ
            sWriteLine = ""

            ' \tを各値の間に挟みながら、\r\nで改行する
            sWriteLine = sWriteLine & ID(i) & vbTab
            sWriteLine = sWriteLine & Name(i) & vbTab
            sWriteLine = sWriteLine & Position(i) & vbTab
            sWriteLine = sWriteLine & Note(i) & vbTab
            sWriteLine = sWriteLine & Img(i) & vbTab
            sWriteLine = sWriteLine & Sex(i) & vbTab
            sWriteLine = sWriteLine & Price(i) & vbTab
            sWriteLine = sWriteLine & dummey1(i) & vbTab
            sWriteLine = sWriteLine & Job(i) & vbTab
            sWriteLine = sWriteLine & Health(i) & vbTab
            sWriteLine = sWriteLine & dummey2(i) & vbTab

            sWriteLine = sWriteLine & LV(i) & vbTab
            sWriteLine = sWriteLine & Experience(i) & vbTab
            sWriteLine = sWriteLine & HP(i) & vbTab
            sWriteLine = sWriteLine & MaxHP(i) & vbTab
            sWriteLine = sWriteLine & MP(i) & vbTab
            sWriteLine = sWriteLine & MaxMP(i) & vbTab
            sWriteLine = sWriteLine & Powor(i) & vbTab
            sWriteLine = sWriteLine & MagicPowor(i) & vbTab
            sWriteLine = sWriteLine & Guard(i) & vbTab
            sWriteLine = sWriteLine & MagicGuard(i) & vbTab
            sWriteLine = sWriteLine & Instantaneous(i) & vbTab
            sWriteLine = sWriteLine & Tecnic(i) & vbTab
            sWriteLine = sWriteLine & Reflexes(i) & vbTab
            sWriteLine = sWriteLine & Charm(i) & vbTab
            sWriteLine = sWriteLine & MovingRange(i) & vbTab
            sWriteLine = sWriteLine & Round(i) & vbTab
            sWriteLine = sWriteLine & MaxRound(i) & vbTab
            sWriteLine = sWriteLine & TwoHanded(i) & vbTab
            sWriteLine = sWriteLine & UnitType(i) & vbTab
            sWriteLine = sWriteLine & ImgPiece(i) & vbTab
            sWriteLine = sWriteLine & Anime(i) & vbTab
            sWriteLine = sWriteLine & EquipmentRight(i) & vbTab
            sWriteLine = sWriteLine & EquipmentLeft(i) & vbTab
            sWriteLine = sWriteLine & EquipmentHead(i) & vbTab
            sWriteLine = sWriteLine & EquipmentBody(i) & vbTab
            sWriteLine = sWriteLine & EquipmentFoot(i) & vbTab
            sWriteLine = sWriteLine & EquipmentAccessories(i) & vbTab
            sWriteLine = sWriteLine & LVUPHP(i) & vbTab
            sWriteLine = sWriteLine & LVUMP(i) & vbTab
            sWriteLine = sWriteLine & LVUPPowor(i) & vbTab
            sWriteLine = sWriteLine & LVUPGuard(i) & vbTab
            sWriteLine = sWriteLine & LVUPMagicGuard(i) & vbTab
            sWriteLine = sWriteLine & LVUPInstantaneous(i) & vbTab
            sWriteLine = sWriteLine & LVUPTecnic(i) & vbTab
            sWriteLine = sWriteLine & LVUPReflexes(i) & vbTab
            sWriteLine = sWriteLine & LVUPCharm(i) & vbTab
            sWriteLine = sWriteLine & Sally(i)
            ' Print adds no line end of its own, so vbCrLf is appended here, and LineInput in
            ' FileToHash reads each such line back as one unit.
            sWriteLine = sWriteLine & vbCrLf  ' 改行コード挿入

            Print(oFile, sWriteLine)      ' ファイル書込み

        Next
        FileClose(oFile)                 ' ファイルクローズ

    End Sub

    ''
    ''　戦闘で生き残り、出撃をした(Sally=1)のユニット数を数える
    ''
    Public Function CountSallyUnit()
        Dim iCnt As Integer = 0

        For i As Integer = 0 To LatestIndex     ' 配列の大きさだけループ
            ' Sally holds text and is compared with the number 1, so the text is read as a number:
            ' "1" and "01" both count, and text that cannot be read as a number raises an error.
            If Sally(i) = 1 Then
                iCnt = iCnt + 1
            End If
        Next

        ' The function has no return type, so the count comes back as an Object holding an
        ' Integer.
        CountSallyUnit = iCnt

    End Function

    Public Function getIndexFromID(ByRef ID As String) As Integer
        ' The parameter ID hides the ID array inside this function; the key is looked up trimmed,
        ' so Nothing gives -1, and a key loaded from the file with spaces around it cannot be
        ' found here.
        If Trim(ID) = "" Or Not ID_Index.Contains(Trim(ID)) Then
            ' A blank, all-space or unknown ID gives -1.
            getIndexFromID = -1
        Else
            getIndexFromID = ID_Index(Trim(ID))
        End If
    End Function

    Public Function getLatestIndex() As Integer
        ' Same value as getLastIndex: -1 when empty, otherwise the unit count minus one.
        getLatestIndex = LatestIndex
    End Function

    Public Function getLastIndex() As Integer
        ' Same value as getLatestIndex.
        getLastIndex = LatestIndex
    End Function

    ''' <summary>
    ''' Brings the unit's current HP, MP and rounds up to its maxima, after a script changed them.
    ''' </summary>
    Public Sub SumStatus1(ByVal i As Integer)
        ' Values are copied as text; i must be 0..99, and a row with no unit only copies Nothing.
        HP(i) = MaxHP(i)
        MP(i) = MaxMP(i)
        Round(i) = MaxRound(i)
    End Sub

    ''' <summary>
    ''' Copies the unit's row from clsUnitMaster into this list, once: a unit already here, or one
    ''' the master does not hold, changes nothing.
    ''' </summary>
    Public Sub AddRecord(ByVal unitID As String)
        ' clsUnitMaster is read below through clsUnit2's own fields, so it has to be a clsUnit2
        ' object.
        Dim iMaster As Integer = clsUnitMaster.getIndexFromID(unitID)
        ' Both checks come before AddUnit, which would raise an error for an ID that is already
        ' indexed.
        If getIndexFromID(unitID) >= 0 Or iMaster < 0 Then Exit Sub
        ' AddUnit reserves the row and indexes the trimmed ID first; the copy then overwrites
        ' ID(i) with the master's value, while the index key stays trimmed.
        Dim i As Integer = AddUnit(unitID)
        For Each f In GetType(clsUnit2).GetFields()
            ' Each public field, Lines included, takes the master's row iMaster into row i; e.g.
            ' when iMaster is 7 and this list holds 3 units, master row 7 becomes row 3 here.
            f.GetValue(Me)(i) = f.GetValue(clsUnitMaster)(iMaster)
        Next
    End Sub

End Class
End Namespace
