Namespace SimuTukuReru
''' <summary>
''' Edits the skill master that parameterKbn names: 1 skills, 2 attack magic, 3 recovery magic.
''' </summary>
Public Class C_frmMagic

    ''' <summary>
    ''' Load reads this to pick the master, file and title, so it must be set before Show. A value
    ''' outside 1 to 3 matches no case and leaves clsM and sFile unset.
    ''' </summary>
    Public parameterKbn As Integer  '1:技　2:攻撃魔法　3:回復魔法
    ''' <summary>
    ''' Holds one of the three shared masters, not a copy, because a class instance is assigned by
    ''' reference. Saves and deletes through the helpers therefore change the master that the rest
    ''' of the program reads.
    ''' </summary>
    Private clsM As clsMagic2
    Private sFile As String
    ''' <summary>
    ''' Matched by position with Boxes: ID goes to txtID, Name to txtName and Note to txtNote. The
    ''' two arrays are always passed to the helpers together.
    ''' </summary>
    Private ReadOnly Cols() As String = {"ID", "Name", "Note"}
    ''' <summary>
    ''' Filled in Load rather than at declaration, once the form's controls exist.
    ''' </summary>
    Private Boxes() As Control

    Private Sub C_frmMagic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case parameterKbn
            Case 1
                clsM = clsMatterAttackMaster
                sFile = PATH_MASTER & "MatterAttackMaster.txt"
                Me.Text = "技作成"
            Case 2
                clsM = clsMagicAttackMaster
                sFile = PATH_MASTER & "MagicAttackMaster.txt"
                Me.Text = "攻撃魔法作成"
            Case 3
                clsM = clsMagicRecoveryMaster
                sFile = PATH_MASTER & "MagicRecoveryMaster.txt"
                Me.Text = "回復魔法作成"
        End Select
        Boxes = {txtID, txtName, txtNote}
        InitMasterList(lv_List, "ID", "名前", "説明")
        DrowMasterList(lv_List, clsM, Cols)
    End Sub

    Private Sub lv_List_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv_List.KeyDown
        Call NoShiftKey(e)
    End Sub

    Private Sub lv_List_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv_List.SelectedIndexChanged
        ShowMasterRow(lv_List, clsM, Cols, Boxes)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        SaveMasterRow(lv_List, clsM, sFile, Cols, Boxes)
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' Deletes by the ID typed in txtID, which may differ from the row selected in the list.
        DelMasterRow(lv_List, clsM, sFile, Cols, txtID.Text)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub C_frmMagic_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        C_frmMenu.Show()
    End Sub

End Class
End Namespace
