Namespace SimuTukuReru
''' <summary>
''' Edits the equipment item master (clsItemEquipmentMaster), with the place each item is worn.
''' </summary>
Public Class C_frmItemE

    Private ReadOnly sFile As String = PATH_MASTER & "ItemEquipmentMaster.txt"
    ''' <summary>
    ''' Matches Boxes and the Load headers position by position; EquipmentPlace is the fourth entry
    ''' in all three, so change them together.
    ''' </summary>
    Private ReadOnly Cols() As String = {"ID", "Name", "Price", "EquipmentPlace", "Note"}
    ''' <summary>
    ''' Typed as Control so the equipment-place combo box can sit among the text boxes.
    ''' </summary>
    Private Boxes() As Control

    Private Sub C_frmItemE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Assigned in Load because field initializers run before InitializeComponent creates these
        ' controls.
        Boxes = {txtID, txtName, txtPrice, cmbEquipmentPlace, txtNote}
        InitMasterList(lv_List, "ID", "名前", "価格", "装備場所", "説明")
        DrowMasterList(lv_List, clsItemEquipmentMaster, Cols)
        ' The places offered are those the master already holds; another can be typed.
        cmbEquipmentPlace.Items.Clear()
        ' Blank or whitespace-only places are dropped and repeats collapse, keeping the order of
        ' first appearance; for example {"Head", " ", "Head", "Arm"} gives {"Head", "Arm"}.
        cmbEquipmentPlace.Items.AddRange(clsItemEquipmentMaster.EquipmentPlace.Where(Function(p) Trim(p) <> "").Distinct().ToArray())
    End Sub

    Private Sub lv_List_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv_List.KeyDown
        Call NoShiftKey(e)
    End Sub

    Private Sub lv_List_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv_List.SelectedIndexChanged
        ShowMasterRow(lv_List, clsItemEquipmentMaster, Cols, Boxes)
    End Sub

    Private Sub txtPrice_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.LostFocus
        Call ChkNum(txtPrice)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        SaveMasterRow(lv_List, clsItemEquipmentMaster, sFile, Cols, Boxes)
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' The ID in txtID, not the selected row, picks which row is deleted.
        DelMasterRow(lv_List, clsItemEquipmentMaster, sFile, Cols, txtID.Text)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub C_frmItemE_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close path, so the menu is shown again however the form is left.
        C_frmMenu.Show()
    End Sub

End Class
End Namespace
