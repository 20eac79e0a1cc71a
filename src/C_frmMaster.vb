Namespace SimuTukuReru
''' <summary>
''' Edits the key/value masters that the scenario editor's pickers list: sex, job, status
''' abnormality and unit type. C_frmMenu opens it without a parameter, so cmbMaster chooses one.
''' </summary>
Public Class C_frmMaster

    ''' <summary>
    ''' Points at one of the four shared masters, chosen by the combo. Adds and deletes change that
    ''' shared object and its file.
    ''' </summary>
    Private clsM As clsMaster

    '-------------------------------------------------------------------------------
    ' * *      ロード処理          * *
    '-------------------------------------------------------------------------------
    Private Sub C_frmMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitMasterList(lv_List, "ID", "Data")
        cmbMaster.Items.Clear()
        cmbMaster.Items.AddRange({"性別", "職業", "状態異常", "ユニットタイプ"})
        ' Items.Clear leaves SelectedIndex at -1, so setting it to 0 always raises
        ' SelectedIndexChanged. That handler sets clsM and draws the first master.
        cmbMaster.SelectedIndex = 0
    End Sub

    Private Sub cmbMaster_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMaster.SelectedIndexChanged
        ' The array order must match the combo items added in Load. Index 0 is sex, 1 is job, 2 is
        ' status abnormality and 3 is unit type.
        clsM = {clsMasterSex, clsMasterJob, clsMasterStatusAbnormality, clsMasterUnitType}(cmbMaster.SelectedIndex)
        Call DrowListItem()
    End Sub

    '-------------------------------------------------------------------------------
    ' * *      リストアイテムの描画     * *
    '-------------------------------------------------------------------------------
    Private Sub DrowListItem()
        ' The list is rebuilt from Data after every change. A Hashtable's key order is not fixed,
        ' so the list's Ascending sort orders rows by ID text, which puts "10" before "2".
        lv_List.Items.Clear()
        For Each key In clsM.Data.Keys
            lv_List.Items.Add(New ListViewItem({key, clsM.Data(key)}))
        Next
        lv_List.Sorting = SortOrder.Ascending
    End Sub

    Private Sub lv_List_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv_List.KeyDown
        Call NoShiftKey(e)
    End Sub

    Private Sub lv_List_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv_List.SelectedIndexChanged
        ' After the list is cleared or redrawn, no item may have focus.
        If lv_List.Items.Count <= 0 Or lv_List.FocusedItem Is Nothing Then Exit Sub
        txtID.Text = lv_List.FocusedItem.Text
        ' Looks up the value by the item's exact text. The ID box is filled first, so both boxes
        ' always show the same row.
        txtData.Text = clsM.Data(txtID.Text)
    End Sub

    '-------------------------------------------------------------------------------
    ' * *      追加ボタン処理           * *
    '-------------------------------------------------------------------------------
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' An ID that already exists has its value overwritten; a new ID adds an entry.
        Dim id As String = Trim(txtID.Text)
        If id = "" Then
            MsgBox("IDを入力してください。")
            txtID.Focus()
            Exit Sub
        End If
        clsM.Data(id) = txtData.Text
        ' Rewrites the whole table to the master's file, in the Hashtable's own key order.
        clsM.HashToFile()        '内容をファイルへ
        Call DrowListItem()
    End Sub

    '-------------------------------------------------------------------------------
    ' * *      削除ボタンの処理           * *
    '-------------------------------------------------------------------------------
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If Trim(txtID.Text) = "" Then Exit Sub
        ' Hashtable.Remove does nothing for a missing key, so an unknown ID still rewrites the
        ' file unchanged.
        clsM.Data.Remove(Trim(txtID.Text))
        clsM.HashToFile()        '内容をファイルへ
        Call DrowListItem()
    End Sub

    '-------------------------------------------------------------------------------
    ' *   閉じる
    '-------------------------------------------------------------------------------
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub C_frmMaster_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        C_frmMenu.Show()
    End Sub

End Class
End Namespace
