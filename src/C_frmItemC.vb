Namespace SimuTukuReru
''' <summary>
''' Edits the consumable item master (clsItemConsumableMaster).
''' </summary>
Public Class C_frmItemC

    Private ReadOnly sFile As String = PATH_MASTER & "ItemConsumableMaster.txt"
    ''' <summary>
    ''' Same order as Boxes and the headers in Load: the Nth name goes with the Nth box and column,
    ''' so change all three together.
    ''' </summary>
    Private ReadOnly Cols() As String = {"ID", "Name", "Price", "Note"}
    Private Boxes() As Control

    Private Sub C_frmItemC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Filled here rather than at the declaration because field initializers run before
        ' InitializeComponent, when these controls are still Nothing.
        Boxes = {txtID, txtName, txtPrice, txtNote}
        InitMasterList(lv_List, "ID", "名前", "価格", "説明")
        DrowMasterList(lv_List, clsItemConsumableMaster, Cols)
    End Sub

    Private Sub lv_List_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv_List.KeyDown
        Call NoShiftKey(e)
    End Sub

    Private Sub lv_List_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv_List.SelectedIndexChanged
        ShowMasterRow(lv_List, clsItemConsumableMaster, Cols, Boxes)
    End Sub

    Private Sub txtPrice_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrice.LostFocus
        Call ChkNum(txtPrice)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        SaveMasterRow(lv_List, clsItemConsumableMaster, sFile, Cols, Boxes)
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' Deletes by the ID in the text box, not by the list selection, so editing txtID after
        ' selecting a row changes which row goes.
        DelMasterRow(lv_List, clsItemConsumableMaster, sFile, Cols, txtID.Text)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub C_frmItemC_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Handles every close, including the title-bar button, so the menu comes back however the
        ' form is left.
        C_frmMenu.Show()
    End Sub

End Class
End Namespace
