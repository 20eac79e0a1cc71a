Namespace SimuTukuReru
''' <summary>
''' The shop, opened from camp to buy or sell consumables or equipment. frmCampe enables btnBuy or
''' btnSell before FormLoad9 and styles the form from the camp script.
''' </summary>
Public Class frmShop

    Public SE_ITEM_LIST As String
    Public SE_BTN_BUY As String
    Public SE_BTN_SELL As String
    Public SE_BTN_ClOSE As String

    ''' <summary>
    ''' The goods listed, and the player's list the bought and sold items are counted in. When
    ''' selling, both are the player's list.
    ''' </summary>
    Dim oGoods As clsBase01File
    Dim oOwned As clsBase01File

    ''' <summary>
    ''' The columns lv_Status shows for the chosen item.
    ''' </summary>
    Friend Shared ReadOnly STATUS_NAMES() As String = {"MaxHP", "MaxMP", "Powor", "MagicPowor", "Guard", "MagicGuard", _
                                                      "Instantaneous", "Tecnic", "Reflexes", "Charm", "MovingRange", "MaxRound"}

    Public Sub FormLoad9(ByVal Goods As clsBase01File, ByVal Owned As clsBase01File)
        Application.DoEvents()

        oGoods = Goods
        oOwned = Owned

        Me.WindowState = FormWindowState.Maximized

        DrawList("")

        frmLoadingData.CloseFrm()
    End Sub

    Private Sub frmShop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitForm(Me)

        Me.Text = "Shop"

        lv_ItemList.View = View.Details
        lv_ItemList.FullRowSelect = True
        lv_ItemList.HideSelection = False
        lv_ItemList.MultiSelect = False
        lv_ItemList.Columns.Add("Name", 220, HorizontalAlignment.Left)
        lv_ItemList.Columns.Add("Price", 100, HorizontalAlignment.Right)
        lv_ItemList.Columns.Add("Amount", 100, HorizontalAlignment.Right)

        lv_Status.View = View.Details
        lv_Status.Columns.Add("Status", 200, HorizontalAlignment.Left)
        lv_Status.Columns.Add("", 200, HorizontalAlignment.Right)

        lblNote.TextAlign = ContentAlignment.TopLeft
    End Sub

    ''' <summary>
    ''' Lists the goods with price and owned amount, shows the money and selects ItemID's row.
    ''' </summary>
    Private Sub DrawList(ByVal ItemID As String)
        Dim oItem As ListViewItem

        lv_ItemList.Items.Clear()
        For i As Integer = 0 To oGoods.getLastIndex
            If oGoods.ID(i) Is Nothing Then Exit For
            oItem = lv_ItemList.Items.Add(Trim(oGoods.ID(i)), oGoods.Name(i), "")
            oItem.SubItems.Add(oGoods.Price(i))
            oItem.SubItems.Add(AmountOf(oOwned, oGoods.ID(i)))
        Next

        lblM.Text = "Money"
        lblMoney.Text = clsMoneyPlayres.Money

        If lv_ItemList.Items.ContainsKey(ItemID) Then
            lv_ItemList.Items(ItemID).Selected = True
        Else
            DrowItem(-1)
        End If
    End Sub

    ''' <summary>
    ''' The amount of ItemID in a list of items; 0 when the list does not hold it. The equipment
    ''' screen counts the worn items with it too.
    ''' </summary>
    Friend Shared Function AmountOf(ByVal oItems As clsBase01, ByVal ItemID As String) As Integer
        Dim i As Integer = oItems.getIndexFromID(ItemID)
        If i < 0 Then Return 0
        Return toNum(oItems.Amount(i))
    End Function

    ''' <summary>
    ''' Shows the goods' row i; -1 clears the labels.
    ''' </summary>
    Private Sub DrowItem(ByVal i As Integer)
        lv_Status.Items.Clear()
        If i < 0 Then
            lblItemID.Text = ""
            lblName.Text = ""
            lblImg.Text = ""
            lblNote.Text = ""
            lblPrice.Text = ""
            lblAmount.Text = ""
            lblAttribution.Text = ""
            lblEquAmount.Text = ""
            lblArm.Text = ""
            Exit Sub
        End If

        lblItemID.Text = oGoods.ID(i)
        lblName.Text = oGoods.Name(i)
        lblImg.Text = oGoods.Img(i)
        lblNote.Text = Replace(oGoods.Note(i), KAIGYO_CODE, vbCrLf)
        lblPrice.Text = "Price " & oGoods.Price(i)
        lblAmount.Text = "Amount " & AmountOf(oOwned, oGoods.ID(i))
        DrowStatus(lv_Status, oGoods, i)

        ' Equipment also shows where it is worn and how many are worn.
        If TypeOf oGoods Is clsItemE Then
            lblAttribution.Text = CType(oGoods, clsItemE).EquipmentPlace(i)
            lblEquAmount.Text = "Equipped " & AmountOf(clsItemEquippedPlayres, oGoods.ID(i))
        Else
            lblAttribution.Text = ""
            lblEquAmount.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Lists an item's non-blank status columns. The equipment screen shows its items the same way.
    ''' </summary>
    Friend Shared Sub DrowStatus(ByRef lv As ListView, ByRef oItems As clsBase01, ByVal i As Integer)
        Dim sValue As String
        lv.Items.Clear()
        For Each sName As String In STATUS_NAMES
            sValue = GetType(clsBase01).GetField(sName).GetValue(oItems)(i)
            If Trim(sValue) <> "" Then
                lv.Items.Add(sName).SubItems.Add(sValue)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Takes the price from the money and adds one to the owned list. False when the money is
    ''' short; an item the owned list does not hold is not sold.
    ''' </summary>
    Private Function Buy(ByVal ItemID As String) As Boolean
        Dim lPrice As Long = toNum(oGoods.Price(oGoods.getIndexFromID(ItemID)))
        If clsMoneyPlayres.Money < lPrice Then Return False
        If oOwned.AddAmount(ItemID, 1) > 0 Then
            clsMoneyPlayres.Money -= lPrice
        End If
        Return True
    End Function

    ''' <summary>
    ''' Adds the price to the money and takes one from the owned list. False when none is owned.
    ''' </summary>
    Private Function Sell(ByVal ItemID As String) As Boolean
        If AmountOf(oOwned, ItemID) < 1 Then Return False
        oOwned.AddAmount(ItemID, -1)
        clsMoneyPlayres.Money += toNum(oGoods.Price(oGoods.getIndexFromID(ItemID)))
        Return True
    End Function

    Private Sub lv_ItemList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv_ItemList.SelectedIndexChanged
        If lv_ItemList.SelectedItems.Count = 0 Then Exit Sub
        PlaySE(SE_ITEM_LIST)
        DrowItem(oGoods.getIndexFromID(lv_ItemList.SelectedItems(0).Name))
    End Sub

    Private Sub btnBuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuy.Click
        PlaySE(SE_BTN_BUY)
        If lv_ItemList.SelectedItems.Count = 0 Then Exit Sub
        Dim sID As String = lv_ItemList.SelectedItems(0).Name
        If Buy(sID) Then
            DrawList(sID)
        Else
            MsgBox(clsMasterConvertTerms.Data("frmShop_Msg_NotEnoughMoney"))
        End If
    End Sub

    Private Sub btnSell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSell.Click
        PlaySE(SE_BTN_SELL)
        If lv_ItemList.SelectedItems.Count = 0 Then Exit Sub
        Dim sID As String = lv_ItemList.SelectedItems(0).Name
        If Sell(sID) Then
            DrawList(sID)
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        PlaySE(SE_BTN_ClOSE)
        CloseFrm(Me)
        frmCampe.FormLoad2(False)
    End Sub

End Class
End Namespace
