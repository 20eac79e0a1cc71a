Namespace SimuTukuReru
''' <summary>
''' The equipment screen, opened from the unit screen for one unit and one place: the item worn
''' there and the player's equipment items for that place. frmCampe styles it from the camp script.
''' </summary>
Public Class frmEquipment

    Public SE_ITEM_LIST As String
    Public SE_BTN_REMOVE As String
    Public SE_BTN_CHANGE As String
    Public SE_BTN_ClOSE As String

    Dim parameterUnitID As String
    ''' <summary>
    ''' Right, Left, Head, Body, Foot or Accessories: the unit's field is "Equipment" and this.
    ''' </summary>
    Dim parameterPlace As String

    Public Sub FormLoad9(ByVal UnitID As String, ByVal Place As String)
        Application.DoEvents()

        parameterUnitID = UnitID
        parameterPlace = Place

        Me.WindowState = FormWindowState.Maximized

        DrawForm()

        frmLoadingData.CloseFrm()
    End Sub

    Private Sub frmEquipment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitForm(Me)

        Me.Text = "Equipment"

        lv_ItemList.View = View.Details
        lv_ItemList.FullRowSelect = True
        lv_ItemList.HideSelection = False
        lv_ItemList.MultiSelect = False
        lv_ItemList.Columns.Add("Name", 300, HorizontalAlignment.Left)
        lv_ItemList.Columns.Add("Amount", 100, HorizontalAlignment.Right)

        lv_Status.View = View.Details
        lv_Status.Columns.Add("Status", 200, HorizontalAlignment.Left)
        lv_Status.Columns.Add("", 200, HorizontalAlignment.Right)

        lblNote.TextAlign = ContentAlignment.TopLeft
    End Sub

    ''' <summary>
    ''' The unit's equipment array for the place; an element set in it is set in the unit.
    ''' </summary>
    Private Function EquipmentOfPlace() As String()
        Return GetType(clsUnit2).GetField("Equipment" & parameterPlace).GetValue(clsUnitPlayres)
    End Function

    Private Sub DrawForm()
        Dim iUnit As Integer = clsUnitPlayres.getIndexFromID(parameterUnitID)
        Dim sEquipped As String = EquipmentOfPlace()(iUnit) & ""
        Dim i As Integer
        Dim oItem As ListViewItem

        lblArm.Text = parameterPlace
        lblNE.Text = clsUnitPlayres.Name(iUnit)
        lblEquippedItemID.Text = sEquipped
        lblNameEquipped.Text = frmUnit.ItemName(sEquipped)

        ' The player's items for this place, of which at least one is not worn.
        lv_ItemList.Items.Clear()
        With clsItemEPlayres
            For i = 0 To .getLastIndex
                If .ID(i) Is Nothing Then Exit For
                If Trim(.EquipmentPlace(i)) = parameterPlace And toNum(.Amount(i)) > 0 Then
                    oItem = lv_ItemList.Items.Add(Trim(.ID(i)), .Name(i), "")
                    oItem.SubItems.Add(.Amount(i))
                End If
            Next
        End With

        DrowItem(-1)
    End Sub

    ''' <summary>
    ''' Shows the player's equipment row i; -1 clears the labels.
    ''' </summary>
    Private Sub DrowItem(ByVal i As Integer)
        lv_Status.Items.Clear()
        If i < 0 Then
            lblItemID.Text = ""
            lblName.Text = ""
            lblImg.Text = ""
            lblNote.Text = ""
            lblAmount.Text = ""
            lblEquAmount.Text = ""
            lblAttribution.Text = ""
            Exit Sub
        End If
        With clsItemEPlayres
            lblItemID.Text = .ID(i)
            lblName.Text = .Name(i)
            lblImg.Text = .Img(i)
            lblNote.Text = Replace(.Note(i), KAIGYO_CODE, vbCrLf)
            lblAmount.Text = "Amount " & .Amount(i)
            lblEquAmount.Text = "Equipped " & frmShop.AmountOf(clsItemEquippedPlayres, .ID(i))
            lblAttribution.Text = .EquipmentPlace(i)
        End With
        frmShop.DrowStatus(lv_Status, clsItemEPlayres, i)
    End Sub

    ''' <summary>
    ''' Puts ItemID on the unit at the place ("" takes the worn one off): the worn item moves back to
    ''' the player's equipment items, the new one moves from them to the equipped items.
    ''' </summary>
    Private Sub Equip(ByVal ItemID As String)
        Dim Equipment() As String = EquipmentOfPlace()
        Dim iUnit As Integer = clsUnitPlayres.getIndexFromID(parameterUnitID)
        Dim sOld As String = Trim(Equipment(iUnit) & "")

        If sOld <> "" Then
            clsItemEquippedPlayres.AddAmount(sOld, -1)
            clsItemEPlayres.AddAmount(sOld, 1)
        End If
        If ItemID <> "" Then
            clsItemEPlayres.AddAmount(ItemID, -1)
            clsItemEquippedPlayres.AddAmount(ItemID, 1)
        End If
        Equipment(iUnit) = ItemID
    End Sub

    Private Sub lv_ItemList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv_ItemList.SelectedIndexChanged
        If lv_ItemList.SelectedItems.Count = 0 Then Exit Sub
        PlaySE(SE_ITEM_LIST)
        DrowItem(clsItemEPlayres.getIndexFromID(lv_ItemList.SelectedItems(0).Name))
    End Sub

    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        PlaySE(SE_BTN_CHANGE)
        If lv_ItemList.SelectedItems.Count = 0 Then Exit Sub
        Equip(lv_ItemList.SelectedItems(0).Name)
        DrawForm()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        PlaySE(SE_BTN_REMOVE)
        Equip("")
        DrawForm()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        PlaySE(SE_BTN_ClOSE)
        CloseFrm(Me)
        frmUnit.FormLoad9(parameterUnitID, frmUnit.parameterShowCheckBox)
    End Sub

End Class
End Namespace
