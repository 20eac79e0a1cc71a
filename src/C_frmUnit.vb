Namespace SimuTukuReru
''' <summary>
''' Edits the unit master (clsUnitMaster), the units that scripts add to the player's team.
''' </summary>
Public Class C_frmUnit

    ''' <summary>
    ''' The same path is used for saving, deleting and the second write after SumStatus1.
    ''' </summary>
    Private ReadOnly sFile As String = PATH_MASTER & "UnitMaster.txt"
    ''' <summary>
    ''' Matched by position with Boxes and with the headers in Load, 22 of each. For example, index
    ''' 3 is Sex, cmbSex and 性別. HP, MP and Round have no box here.
    ''' </summary>
    Private ReadOnly Cols() As String = {"ID", "Name", "Note", "Sex", "Job", "UnitType", "Health", "Sally", "LV", "Experience", _
                                         "MaxHP", "MaxMP", "Powor", "MagicPowor", "Guard", "MagicGuard", "Instantaneous", _
                                         "Tecnic", "Reflexes", "Charm", "MovingRange", "MaxRound"}
    ''' <summary>
    ''' Filled in Load, once the controls exist, in the same order as Cols.
    ''' </summary>
    Private Boxes() As Control

    Private Sub C_frmUnit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Boxes = {txtID, txtName, txtNote, cmbSex, cmbJob, cmbUnitType, cmbHealth, txtSally, txtLV, txtExperience, _
                 txtMaxHP, txtMaxMP, txtPowor, txtMagicPowor, txtGuard, txtMagicGuard, txtInstantaneous, _
                 txtTecnic, txtReflexes, txtCharm, txtMovingRange, txtMaxRound}
        InitMasterList(lv_List, "ID", "名前", "説明", "性別", "職業", "タイプ", "状態", "出撃", "LV", "経験値", "最大HP", "最大MP", _
                       "攻撃力", "魔法攻撃力", "防御力", "魔法防御力", "瞬発力", "技巧", "反射神経", "魅力", "移動範囲", "行動回数")
        ' The list is drawn before the four combos are filled. Drawing reads only clsUnitMaster.
        DrowMasterList(lv_List, clsUnitMaster, Cols)
        ' The sex, job, type and status boxes offer the IDs of their masters.
        cmbSex.Items.Clear()
        ' Hashtable.Keys is a non-generic collection, so it is cast to Object before AddRange. The
        ' keys come in the Hashtable's own order.
        cmbSex.Items.AddRange(clsMasterSex.Data.Keys.Cast(Of Object).ToArray())
        cmbJob.Items.Clear()
        cmbJob.Items.AddRange(clsMasterJob.Data.Keys.Cast(Of Object).ToArray())
        cmbUnitType.Items.Clear()
        cmbUnitType.Items.AddRange(clsMasterUnitType.Data.Keys.Cast(Of Object).ToArray())
        cmbHealth.Items.Clear()
        cmbHealth.Items.AddRange(clsMasterStatusAbnormality.Data.Keys.Cast(Of Object).ToArray())
    End Sub

    Private Sub lv_List_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv_List.KeyDown
        Call NoShiftKey(e)
    End Sub

    Private Sub lv_List_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv_List.SelectedIndexChanged
        ShowMasterRow(lv_List, clsUnitMaster, Cols, Boxes)
    End Sub

    ''' <summary>
    ''' The drama part adds to these values, so they must be numbers.
    ''' </summary>
    Private Sub txtStatus_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSally.LostFocus, txtLV.LostFocus, _
        txtExperience.LostFocus, txtMaxHP.LostFocus, txtMaxMP.LostFocus, txtPowor.LostFocus, txtMagicPowor.LostFocus, _
        txtGuard.LostFocus, txtMagicGuard.LostFocus, txtInstantaneous.LostFocus, txtTecnic.LostFocus, txtReflexes.LostFocus, _
        txtCharm.LostFocus, txtMovingRange.LostFocus, txtMaxRound.LostFocus
        ' sender is whichever of the 15 numeric boxes lost focus. ID, name, note and the combos
        ' are not checked.
        Call ChkNum(sender)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Only a non-negative index goes on to the status pass and the second write.
        Dim i As Integer = SaveMasterRow(lv_List, clsUnitMaster, sFile, Cols, Boxes)
        If i >= 0 Then
            ' The unit starts with its HP, MP and rounds full.
            clsUnitMaster.SumStatus1(i)
            ' Writes the file again so the values SumStatus1 sets reach it.
            clsUnitMaster.HashToFile(sFile)
        End If
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' Deletes by the ID typed in txtID, not by the list selection.
        DelMasterRow(lv_List, clsUnitMaster, sFile, Cols, txtID.Text)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub C_frmUnit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by any route shows the menu again.
        C_frmMenu.Show()
    End Sub

End Class
End Namespace
