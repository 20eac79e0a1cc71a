' Holds records as parallel string arrays, and reads a plain-text script into a line array that
' can be written back out. clsBase01 keeps an ID-to-row lookup beside the arrays. subReDim wipes
' both to a fixed size, and subReDimPreserve trims every array to rows 0 through LastIndex. The
' arrays and the IDs held in ID_Index must agree for getIndexFromID and _AddAmount to reach the
' right row. clsDramaScriptFile loads the non-blank, non-comment lines of a file in its
' constructor, and can rewrite them as they are or with one extra line inserted at a chosen
' position.
Option Strict On
Namespace SimuTukuReru
''' <summary>
''' Each public array is one attribute column; the same index refers to the same character or item
''' across all of them. Every array starts with 10000 slots, indexes 0 to 9999; a load or an added row
''' resizes them to LastIndex + 1.
''' </summary>
Public Class clsBase01

    ''' <summary>
    ''' Maps a trimmed ID string to its row index; getIndexFromID reads it and subReDim clears it,
    ''' so it must hold a Hashtable before either runs.
    ''' </summary>
    Protected ID_Index As Hashtable
    Public Lines(9999) As String
    Public ID(9999) As String
    Public Name(9999) As String
    Public Position(9999) As String
    Public Note(9999) As String
    Public Img(9999) As String
    Public Sex(9999) As String
    Public Price(9999) As String
    Public Amount(9999) As String
    Public Job(9999) As String
    Public Health(9999) As String
    Public UnitID(9999) As String
    Public LV(9999) As String
    Public Experience(9999) As String
    Public HP(9999) As String
    Public MaxHP(9999) As String
    Public MP(9999) As String
    Public MaxMP(9999) As String
    Public Powor(9999) As String
    Public MagicPowor(9999) As String
    Public Guard(9999) As String
    Public MagicGuard(9999) As String
    Public Instantaneous(9999) As String
    Public Tecnic(9999) As String
    Public Reflexes(9999) As String
    Public Charm(9999) As String
    Public MovingRange(9999) As String
    Public Round(9999) As String
    Public MaxRound(9999) As String

    ''' <summary>
    ''' Highest row index in use; subReDimPreserve does nothing while it is negative.
    ''' </summary>
    Protected LastIndex As Integer
    ''' <summary>
    ''' Empties the ID lookup together with the columns, so no old ID keeps pointing at a row that
    ''' has just been cleared.
    ''' </summary>
    Protected Sub subReDim()
        Me.ID_Index.Clear()
        ReDim Me.Lines(9999)
        ReDim Me.ID(9999)
        ReDim Me.Name(9999)
        ReDim Me.Position(9999)
        ReDim Me.Note(9999)
        ReDim Me.Img(9999)
        ReDim Me.Sex(9999)
        ReDim Me.Price(9999)
        ReDim Me.Amount(9999)
        ReDim Me.Job(9999)
        ReDim Me.Health(9999)
        ReDim Me.UnitID(9999)
        ReDim Me.LV(9999)
        ReDim Me.Experience(9999)
        ReDim Me.HP(9999)
        ReDim Me.MaxHP(9999)
        ReDim Me.MP(9999)
        ReDim Me.MaxMP(9999)
        ReDim Me.Powor(9999)
        ReDim Me.MagicPowor(9999)
        ReDim Me.Guard(9999)
        ReDim Me.MagicGuard(9999)
        ReDim Me.Instantaneous(9999)
        ReDim Me.Tecnic(9999)
        ReDim Me.Reflexes(9999)
        ReDim Me.Charm(9999)
        ReDim Me.MovingRange(9999)
        ReDim Me.Round(9999)
        ReDim Me.MaxRound(9999)
    End Sub
    Protected Sub subReDimPreserve()
        ' With no rows in use the arrays keep their current size rather than being cut; for
        ' LastIndex 4 each array becomes five elements holding rows 0 to 4.
        If LastIndex < 0 Then Exit Sub
        ReDim Preserve Me.Lines(LastIndex)
        ReDim Preserve Me.ID(LastIndex)
        ReDim Preserve Me.Name(LastIndex)
        ReDim Preserve Me.Position(LastIndex)
        ReDim Preserve Me.Note(LastIndex)
        ReDim Preserve Me.Img(LastIndex)
        ReDim Preserve Me.Sex(LastIndex)
        ReDim Preserve Me.Price(LastIndex)
        ReDim Preserve Me.Amount(LastIndex)
        ReDim Preserve Me.Job(LastIndex)
        ReDim Preserve Me.Health(LastIndex)
        ReDim Preserve Me.UnitID(LastIndex)
        ReDim Preserve Me.LV(LastIndex)
        ReDim Preserve Me.Experience(LastIndex)
        ReDim Preserve Me.HP(LastIndex)
        ReDim Preserve Me.MaxHP(LastIndex)
        ReDim Preserve Me.MP(LastIndex)
        ReDim Preserve Me.MaxMP(LastIndex)
        ReDim Preserve Me.Powor(LastIndex)
        ReDim Preserve Me.MagicPowor(LastIndex)
        ReDim Preserve Me.Guard(LastIndex)
        ReDim Preserve Me.MagicGuard(LastIndex)
        ReDim Preserve Me.Instantaneous(LastIndex)
        ReDim Preserve Me.Tecnic(LastIndex)
        ReDim Preserve Me.Reflexes(LastIndex)
        ReDim Preserve Me.Charm(LastIndex)
        ReDim Preserve Me.MovingRange(LastIndex)
        ReDim Preserve Me.Round(LastIndex)
        ReDim Preserve Me.MaxRound(LastIndex)
    End Sub
    ''' <summary>
    ''' Trims the ID before the lookup, so " A1 " finds key "A1"; the argument itself is not changed
    ''' despite ByRef.
    ''' </summary>
    Public Function getIndexFromID(ByRef ID As String) As Integer
        Dim ret As Integer
        Dim tmp As Object = Me.ID_Index.Item(Trim(ID))
        ' A blank ID or a missing key gives -1: Hashtable returns Nothing for an absent key, and
        ' CStr plus Trim turn that into an empty string.
        If Trim(ID) = "" Or Trim(CStr(tmp)) = "" Then
            ret = -1
        Else
            ' The stored value must convert to Integer with CInt.
            ret = CInt(tmp)
        End If
        getIndexFromID = ret
    End Function
    Public Function getLastIndex() As Integer
        getLastIndex = Me.LastIndex
    End Function
    ''' <summary>
    ''' Returns 1 when the ID is found and the amount updated, and -1 for an empty or unknown ID, in
    ''' which case nothing changes.
    ''' </summary>
    Protected Function _AddAmount(ByRef ItemId As String, ByVal pAmount As Integer) As Integer

        Dim ret As Integer = -1

        If ItemId = "" Then
        Else
            Dim Inx As Integer = getIndexFromID(ItemId)
            If Inx >= 0 Then
                ' Amount is parsed as Double, so it must already hold a number; the sum is stored
                ' back as text.
                Me.Amount(Inx) = CStr(CDbl(Me.Amount(Inx)) + pAmount)
                ' Negative totals are clamped: Amount "3" with pAmount -5 gives -2, which is
                ' stored as "0".
                If CDbl(Me.Amount(Inx)) < 0 Then
                    Me.Amount(Inx) = "0"
                End If
                ret = 1
            End If
        End If

        _AddAmount = ret

    End Function

End Class


''' <summary>
''' Holds a script file's lines in memory, with inx as a read position and LastIndex as the index of
''' the last kept line.
''' </summary>
Public Class clsDramaScriptFile
    Public Line() As String
    Public inx As Integer
    Public LastIndex As Integer


    ''' <summary>
    ''' The names below are consecutive indexes from 0 to 55 with no gaps or repeats, so a new name
    ''' would take 56.
    ''' </summary>
    Public Const KBN As Integer = 0                '0----新場所に移動して表示。（Textをクリア。）,1----そのまま（Textはクリアしない。）,
    Public Const BGI As Integer = 1                '背景の絵
    Public Const FOWORD_IMG As Integer = 2         '前面に表示する絵
    Public Const BGM As Integer = 3                'BGM
    Public Const SE As Integer = 4                 'SE
    Public Const SV As Integer = 5
    Public Const FACE As Integer = 6               '立ち絵
    Public Const NAME As Integer = 7               '話してる人の名前
    Public Const CONF_VOICE_ID As Integer = 8      '話してる人の発言vox
    Public Const CONF_NOTE_ID As Integer = 9       '話してる人の発言vox---その2
    Public Const FONT_SIZE As Integer = 10         '文字の大きさ
    Public Const TEXT_ALIGN As Integer = 11        '文字の配置
    Public Const TXT As Integer = 12               '生データ　Noteがメインだが、それ以外のデータは、ゲーム開始時にIDからランダムで選択し値を決定する。
    Public Const NEXT_FORM As Integer = 13         '次回に移動する場所
    Public Const NEXT_SCRIPT_FILE As Integer = 14   '次回に移動するファイル
    Public Const NEXT_ANIME As Integer = 15


    Public Const CHANGE_UNIT_ID As Integer = 16
    Public Const CHANGE_NAME As Integer = 17
    Public Const CHANGE_POSITION As Integer = 18
    Public Const CHANGE_NOTE As Integer = 19
    Public Const CHANGE_IMG As Integer = 20
    Public Const CHANGE_SEX As Integer = 21
    Public Const CHANGE_JOB As Integer = 22
    Public Const CHANGE_HEALTH As Integer = 23
    Public Const CHANGE_LV As Integer = 24
    Public Const CHANGE_EXPERIENCE As Integer = 25
    Public Const CHANGE_MAX_HP As Integer = 26
    Public Const CHANGE_MAX_MP As Integer = 27
    Public Const CHANGE_POWOR As Integer = 28
    Public Const CHANGE_MAGIC_POWOR As Integer = 29
    Public Const CHANGE_GUARD As Integer = 30
    Public Const CHANGE_MAGIC_GUARD As Integer = 31
    Public Const CHANGE_INSTANTANEOUS As Integer = 32
    Public Const CHANGE_TECNIC As Integer = 33
    Public Const CHANGE_REFLEXES As Integer = 34
    Public Const CHANGE_CHARM As Integer = 35
    Public Const CHANGE_MOVING_RANGE As Integer = 36
    Public Const CHANGE_MAX_ROUND As Integer = 37
    Public Const CHANGE_UNIT_TYPE As Integer = 38
    Public Const CHANGE_IMG_PIECE As Integer = 39

    Public Const MATTER_ATTACK_ID As Integer = 40                 '使用する物理攻撃名。
    Public Const ABLE_TO_USE__MATTER_ATTACK As Integer = 41
    Public Const MAGIC_ATTACK_ID As Integer = 42                 '使用する魔法攻撃名。
    Public Const ABLE_TO_USE__MAGIC_ATTACK As Integer = 43
    Public Const MAGIC_RECOVERY_ID As Integer = 44                 '使用する魔法回復名。
    Public Const ABLE_TO_USE__MAGIC_RECOVERY As Integer = 45

    Public Const ADD_MONEY As Integer = 46
    Public Const ADD_ITEM_C As Integer = 47
    Public Const ADD_ITEM_C_AMOUNT As Integer = 48
    Public Const ADD_ITEM_E As Integer = 49
    Public Const ADD_ITEM_E_AMOUNT As Integer = 50
    Public Const ADD_UNIT As Integer = 51
    Public Const TEXT_COLOR As Integer = 52
    Public Const FOWORD_IMG_L As Integer = 53      '前面に表示する絵
    Public Const FOWORD_IMG_R As Integer = 54      '前面に表示する絵
    Public Const FOWORD_IMG_LR_ALIGN As Integer = 55      '前面に表示する絵


    ''' <summary>
    ''' Leaves Line unset and LastIndex at 0, so Line must be filled in before Write or Write2 is
    ''' called.
    ''' </summary>
    Public Sub New()


    End Sub
    ''' <summary>
    ''' Line gets iMaxLine + 1 slots; a file with more kept lines than that throws
    ''' IndexOutOfRangeException partway through reading.
    ''' </summary>
    Public Sub New(ByRef sPath As String, iMaxLine As Integer)

        ReDim Me.Line(iMaxLine)
        ' File number 1 is fixed rather than taken from FreeFile, so it must not already be open.
        FileOpen(1, sPath, OpenMode.Input)

        Dim cnt As Integer = 0
        Dim Buf As String
        ' File number 1 is closed even when a line overflows Line, so it can be opened again.
        Try
            Do While EOF(1) = False
                Buf = LineInput(1)
                ' Blank lines and lines whose first non-space character is an apostrophe are
                ' dropped; kept lines are stored untrimmed.
                If Trim(Buf) = "" Then
                ElseIf Left(Trim(Buf), 1) = "'" Then
                Else
                    Me.Line(cnt) = Buf
                    cnt = cnt + 1
                End If
            Loop
        Finally
            FileClose(1)
        End Try

        ' A file with no kept lines leaves LastIndex at -1, which makes Write produce an empty
        ' file.
        Me.LastIndex = cnt - 1
        ' Reading starts at the first kept line.
        Me.inx = 0

    End Sub

    Public Sub Write(ByRef sPath As String)

        Dim iFreeFile As Integer = FreeFile()

        FileOpen(iFreeFile, sPath, OpenMode.Output)

        Dim i As Integer
        For i = 0 To Me.LastIndex
            If Trim(Me.Line(i)) = "" Then
            Else
                Print(iFreeFile, Me.Line(i) & vbNewLine)
            End If
        Next

        FileClose(iFreeFile)

    End Sub
    ''' <summary>
    ''' Writes the kept lines with sLine inserted after index InxIns, without changing Line: with
    ''' LastIndex 2 and InxIns 0 the file gets Line(0), sLine, Line(1), Line(2).
    ''' </summary>
    Public Sub Write2(ByRef sPath As String, ByVal InxIns As Integer, ByRef sLine As String)

        Dim iFreeFile As Integer = FreeFile()
        ' InxIns -1 puts sLine first and LastIndex puts it last; anything outside -1 to LastIndex
        ' returns before the file is opened, so the file is left as it was.
        If InxIns > Me.LastIndex Then Exit Sub
        If InxIns < -1 Then Exit Sub
        FileOpen(iFreeFile, sPath, OpenMode.Output)

        Dim i As Integer
        For i = 0 To InxIns
            If Trim(Me.Line(i)) = "" Then
            Else
                Print(iFreeFile, Me.Line(i) & vbNewLine)
            End If
        Next
        ' sLine is written even if blank, unlike the stored lines.
        Print(iFreeFile, sLine & vbNewLine)

        For i = InxIns + 1 To Me.LastIndex
            If Trim(Me.Line(i)) = "" Then
            Else
                Print(iFreeFile, Me.Line(i) & vbNewLine)
            End If
        Next

        FileClose(iFreeFile)

    End Sub

End Class
End Namespace
