' A pick-list dialog: on load it fills a two-column list (ID, data) from the object the caller put
' in parameterClsMaster, picking the source members by that object's runtime type. Choosing a row
' stores its two texts in sID and sData. Button1 copies them into the caller's two controls and
' then closes the form. The public parameter fields must be set before the form is shown, because
' the Load handler reads them.
Namespace SimuTukuReru
Public Class C_frmMasterList

    ''' <summary>
    ''' Declared As Object, so Data, ID, Name, getLastIndex and the other members used in Load are
    ''' late-bound; each type branch relies on the matching members existing at run time.
    ''' </summary>
    Public parameterClsMaster As Object
    ''' <summary>
    ''' Receives the chosen row's first-column text, and parameterObjData receives its second-column
    ''' text, when Button1 is clicked.
    ''' </summary>
    Public parameterObjID As System.Windows.Forms.Control
    Public parameterObjData As System.Windows.Forms.Control
    ''' <summary>
    ''' Read only by the clsItemE branch, to filter entries by slot.
    ''' </summary>
    Public parameterEquipmentPosition As String

    ''' <summary>
    ''' Set by SelectedIndexChanged and read by Button1_Click; stays Nothing until a row gains
    ''' focus.
    ''' </summary>
    Dim sID As String
    Dim sData As String

    Private Sub C_frmMasterList_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim varKey As Object
        Dim itmX As ListViewItem

        Dim i As Integer

        With Me.lv_List
            .View = View.Details
            .HideSelection = False
            .FullRowSelect = True
            .CheckBoxes = False
            .HeaderStyle = ColumnHeaderStyle.Nonclickable
            .Columns.Add("ID", 50, HorizontalAlignment.Left)
            .Columns.Add("Data", 250, HorizontalAlignment.Left)
            .Items.Clear()

            '===================================
            '自由文字列を編集する場合
            If TypeOf Me.parameterClsMaster Is clsMaster Then
                ' For clsMaster, each key of Data goes in the ID column and its value in the data
                ' column.
                For Each varKey In Me.parameterClsMaster.Data.Keys
                    itmX = New ListViewItem()
                    '列自動挿入
                    itmX.Text = varKey
                    itmX.SubItems.Add(Me.parameterClsMaster.Data(varKey))
                    .Items.Add(itmX)
                Next varKey
            End If

            '===================================
            'アイテムを編集する場合
            If TypeOf Me.parameterClsMaster Is clsItemE Then
                ' The upper bound is inclusive, so a getLastIndex of -1 adds no rows.
                For i = 0 To Me.parameterClsMaster.getLastIndex()


                    ' With a position given, only entries whose slot matches it after trimming
                    ' spaces are listed; without one (the drama editor) every entry is.
                    If Trim(Me.parameterEquipmentPosition) = "" Or Trim(Me.parameterEquipmentPosition) = Trim(Me.parameterClsMaster.EquipmentPlace(i)) Then
                        itmX = New ListViewItem()

                        '列自動挿入
                        itmX.Text = Me.parameterClsMaster.ID(i)
                        itmX.SubItems.Add(Me.parameterClsMaster.Name(i))
                        .Items.Add(itmX)
                    End If

                Next

            End If

            '===================================
            '名前を持つ場合
            If TypeOf Me.parameterClsMaster Is clsUnit2 Or _
               TypeOf Me.parameterClsMaster Is clsMagic2 Or _
               TypeOf Me.parameterClsMaster Is clsItemC Then
                For i = 0 To Me.parameterClsMaster.getLastIndex()
                    itmX = New ListViewItem()
                    '列自動挿入
                    itmX.Text = Me.parameterClsMaster.ID(i)
                    itmX.SubItems.Add(Me.parameterClsMaster.Name(i))
                    .Items.Add(itmX)
                Next

            End If

            '===================================
            '音声
            If TypeOf Me.parameterClsMaster Is clsMasterConfVoice2 Then
                ' The row text is the value ID(key), not the key itself; the second column shows
                ' ImgFukidasi for the same key.
                For Each varKey In Me.parameterClsMaster.ID.Keys
                    itmX = New ListViewItem()
                    '列自動挿入
                    itmX.Text = Me.parameterClsMaster.ID(varKey)
                    itmX.SubItems.Add(Me.parameterClsMaster.ImgFukidasi(varKey))
                    .Items.Add(itmX)
                Next varKey
            End If

            '===================================
            '画像情報等を編集する場合
            If TypeOf Me.parameterClsMaster Is clsMasterConf2 Then
                For Each varKey In Me.parameterClsMaster.ID.Keys
                    itmX = New ListViewItem()
                    '列自動挿入
                    itmX.Text = Me.parameterClsMaster.ID(varKey)
                    itmX.SubItems.Add(Me.parameterClsMaster.Img(varKey))
                    .Items.Add(itmX)
                Next varKey
            End If
        End With

        ' This is applied after filling and sorts rows by their first-column text as strings, so
        ' an ID of "10" comes before "9".
        lv_List.Sorting = SortOrder.Ascending
    End Sub

    Private Sub lv_List_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles lv_List.KeyDown
        NoShiftKey(e)
    End Sub

    Private Sub lv_List_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lv_List.SelectedIndexChanged
        If Me.lv_List.Items.Count <= 0 Then Exit Sub
        ' This reads FocusedItem rather than the selection. SubItems(1) is always present, because
        ' every branch adds exactly one subitem per row.
        Me.sID = Me.lv_List.FocusedItem.Text
        Me.sData = Me.lv_List.FocusedItem.SubItems(1).Text
    End Sub

    ''' <summary>
    ''' If no row was ever selected, sID is still Nothing and the caller's fields keep their values.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If Me.sID IsNot Nothing Then
            Me.parameterObjID.Text = Me.sID
            Me.parameterObjData.Text = Me.sData
        End If
        ' The form closes whether or not anything was copied.
        Me.Close()
    End Sub
End Class
End Namespace
