Namespace SimuTukuReru
''' <summary>
''' What the master editors of C_frmMenu share: the list of a master's rows and the boxes of one
''' row, for clsUnit2 and the clsBase01File masters alike. Cols names the master's columns, ID
''' first, and Boxes holds the controls that edit them, in the same order. Every change is
''' written to the master's file at once.
''' </summary>
Module modMasterEdit

    Public Sub InitMasterList(ByVal lv As ListView, ByVal ParamArray Headers() As String)
        lv.View = View.Details
        lv.HideSelection = False
        lv.FullRowSelect = True
        lv.CheckBoxes = False
        lv.HeaderStyle = ColumnHeaderStyle.Nonclickable
        For Each Header As String In Headers
            lv.Columns.Add(Header, 80, HorizontalAlignment.Left)
        Next
    End Sub

    Private Function Col(ByVal Master As Object, ByVal Name As String) As String()
        Return Master.GetType().GetField(Name).GetValue(Master)
    End Function

    Public Sub DrowMasterList(ByVal lv As ListView, ByVal Master As Object, ByVal Cols() As String)
        lv.Items.Clear()
        For i As Integer = 0 To Master.getLastIndex()
            If Master.ID(i) IsNot Nothing Then
                Dim item As New ListViewItem(Master.ID(i).ToString())
                For c As Integer = 1 To UBound(Cols)
                    item.SubItems.Add(Col(Master, Cols(c))(i))
                Next
                lv.Items.Add(item)
            End If
        Next
        lv.Sorting = SortOrder.Ascending
    End Sub

    Public Sub ShowMasterRow(ByVal lv As ListView, ByVal Master As Object, ByVal Cols() As String, ByVal Boxes() As Control)
        If lv.Items.Count <= 0 Or lv.FocusedItem Is Nothing Then Exit Sub
        Dim i As Integer = Master.getIndexFromID(lv.FocusedItem.Text)
        For c As Integer = 0 To UBound(Cols)
            Boxes(c).Text = Col(Master, Cols(c))(i)
        Next
    End Sub

    ''' <summary>
    ''' Writes the boxes into the row of their ID, or into a new row for a new ID. Returns the
    ''' row, or -1 for a blank ID.
    ''' </summary>
    Public Function SaveMasterRow(ByVal lv As ListView, ByVal Master As Object, ByVal sFile As String, ByVal Cols() As String, ByVal Boxes() As Control) As Integer
        Dim sID As String = Trim(Boxes(0).Text)
        If sID = "" Then
            MsgBox("IDを入力してください。")
            Boxes(0).Focus()
            Return -1
        End If
        Dim i As Integer = Master.getIndexFromID(sID)
        If i < 0 Then i = If(TypeOf Master Is clsUnit2, Master.AddUnit(sID), Master.AddRow(sID))
        For c As Integer = 1 To UBound(Cols)
            Col(Master, Cols(c))(i) = Boxes(c).Text
        Next
        Master.HashToFile(sFile)
        DrowMasterList(lv, Master, Cols)
        Return i
    End Function

    Public Sub DelMasterRow(ByVal lv As ListView, ByVal Master As Object, ByVal sFile As String, ByVal Cols() As String, ByVal sID As String)
        If Trim(sID) = "" Then Exit Sub
        If TypeOf Master Is clsUnit2 Then Master.DelUnit(sID) Else Master.DelRow(sID)
        Master.HashToFile(sFile)
        DrowMasterList(lv, Master, Cols)
    End Sub

End Module
End Namespace
