Namespace SimuTukuReru
''' <summary>
''' A file of clsBase01 rows: one row a line, clsBase01's columns in its order separated by tabs,
''' followed by the columns of the class that inherits it.
''' </summary>
Public MustInherit Class clsBase01File
    Inherits clsBase01

    Sub New(ByRef sFilePath As String)
        ID_Index = New Hashtable
        FileToHash(sFilePath)
    End Sub

    ''' <summary>
    ''' The columns after clsBase01's; Renew empties them before a file is read.
    ''' </summary>
    Protected Overridable Function ExtraColumns(ByVal Renew As Boolean) As String()()
        Return New String()() {}
    End Function

    Private Function Columns(ByVal Renew As Boolean) As String()()
        Dim Base As String()() = {ID, Name, Position, Note, Img, Sex, Price, Amount, Job, Health, UnitID, LV, Experience, _
                                  HP, MaxHP, MP, MaxMP, Powor, MagicPowor, Guard, MagicGuard, Instantaneous, Tecnic, _
                                  Reflexes, Charm, MovingRange, Round, MaxRound}
        Return Base.Concat(ExtraColumns(Renew)).ToArray()
    End Function

    Public Sub FileToHash(ByVal sFilePath As String)
        subReDim()
        Dim Cols As String()() = Columns(True)
        Dim sData() As String
        Dim iFreeFile As Integer = FreeFile()
        LastIndex = -1
        FileOpen(iFreeFile, sFilePath, OpenMode.Input)
        Do Until EOF(iFreeFile)
            Dim sLine As String = LineInput(iFreeFile)
            If Trim(sLine) <> "" Then
                LastIndex += 1
                Lines(LastIndex) = sLine
                sData = Split(sLine, vbTab)
                For c As Integer = 0 To UBound(Cols)
                    Cols(c)(LastIndex) = If(c <= UBound(sData), sData(c), "")
                Next
                ID_Index(Trim(sData(0))) = LastIndex
            End If
        Loop
        FileClose(iFreeFile)
        subReDimPreserve()
    End Sub

    Public Sub HashToFile(ByVal sFilePath As String)
        Dim Cols As String()() = Columns(False)
        Dim iFreeFile As Integer = FreeFile()
        FileOpen(iFreeFile, sFilePath, OpenMode.Output)
        For i As Integer = 0 To LastIndex
            Print(iFreeFile, String.Join(vbTab, Cols.Select(Function(Col) Col(i))) & vbNewLine)
        Next
        FileClose(iFreeFile)
    End Sub

    ''' <summary>
    ''' Appends an empty row for the ID (the master editors' add) and returns its index.
    ''' </summary>
    Public Function AddRow(ByVal sID As String) As Integer
        LastIndex += 1
        subReDimPreserve()
        ID(LastIndex) = Trim(sID)
        ID_Index(ID(LastIndex)) = LastIndex
        Return LastIndex
    End Function

    ''' <summary>
    ''' Removes the ID's row; the rows after it move up one.
    ''' </summary>
    Public Sub DelRow(ByVal sID As String)
        Dim i As Integer = getIndexFromID(sID)
        If i < 0 Then Exit Sub
        For Each Col In Columns(False).Concat({Lines})
            Array.Copy(Col, i + 1, Col, i, LastIndex - i)
            Col(LastIndex) = Nothing
        Next
        LastIndex -= 1
        ID_Index.Clear()
        For r As Integer = 0 To LastIndex
            ID_Index(Trim(ID(r))) = r
        Next
    End Sub

    ''' <summary>
    ''' Adds pAmount (text from a script, blank as 0) to the item's amount, never below 0. Returns 1
    ''' when changed, -1 for an unknown ID.
    ''' </summary>
    Public Function AddAmount(ByRef ItemId As String, ByVal pAmount As Object) As Integer
        Return _AddAmount(Trim(ItemId), CInt(toNum(pAmount)))
    End Function
End Class

''' <summary>Consumable items.</summary>
Public Class clsItemC
    Inherits clsBase01File
    Sub New(ByRef sFilePath As String)
        MyBase.New(sFilePath)
    End Sub
End Class

''' <summary>Equipment items, with the place each is worn.</summary>
Public Class clsItemE
    Inherits clsBase01File
    Public EquipmentPlace() As String
    Sub New(ByRef sFilePath As String)
        MyBase.New(sFilePath)
    End Sub
    Protected Overrides Function ExtraColumns(ByVal Renew As Boolean) As String()()
        If Renew Then ReDim EquipmentPlace(9999)
        Return {EquipmentPlace}
    End Function
End Class

''' <summary>Skills and magic, with whether the player can use each ("1").</summary>
Public Class clsMagic2
    Inherits clsBase01File
    Public AbleToUse() As String
    Sub New(ByRef sFilePath As String)
        MyBase.New(sFilePath)
    End Sub
    Protected Overrides Function ExtraColumns(ByVal Renew As Boolean) As String()()
        If Renew Then ReDim AbleToUse(9999)
        Return {AbleToUse}
    End Function
End Class
End Namespace
