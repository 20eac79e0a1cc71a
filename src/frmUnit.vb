Namespace SimuTukuReru
''' <summary>
''' The unit screen, opened from camp: the player's units, the chosen unit's data, its equipment
''' and the skills the player can use. frmCampe styles it from the camp script.
''' </summary>
Public Class frmUnit

    Public sUnitListSE As String
    Public SEChangeEquipment As String
    Public SEMatterAttack As String
    Public SEMagicAttack As String
    Public SEMagicRecovery As String
    Public SE_BTN_ClOSE As String

    ''' <summary>
    ''' The unit shown first, and whether each unit gets a sally check box. The message dialog
    ''' sets both before it shows this form.
    ''' </summary>
    Public parameterUnitID As String
    Public parameterShowCheckBox As Boolean

    ''' <summary>
    ''' True while the list is filled, so setting Checked there does not count as a tick.
    ''' </summary>
    Dim isDrawing As Boolean

    Public Sub FormLoad9(ByVal UnitID As String, ByVal ShowCheckBox As Boolean)
        Application.DoEvents()

        parameterUnitID = UnitID
        parameterShowCheckBox = ShowCheckBox

        Me.WindowState = FormWindowState.Maximized

        DrawForm()

        frmLoadingData.CloseFrm()
    End Sub

    Private Sub frmUnit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitForm(Me)

        Me.Text = "Unit"

        lv_UnitList.View = View.Details
        lv_UnitList.FullRowSelect = True
        lv_UnitList.HideSelection = False
        lv_UnitList.MultiSelect = False
        lv_UnitList.Columns.Add("Name", 180, HorizontalAlignment.Left)
        lv_UnitList.Columns.Add("LV", 80, HorizontalAlignment.Right)

        lv_Magic.View = View.Details
        lv_Magic.FullRowSelect = True
        lv_Magic.Columns.Add("Name", 200, HorizontalAlignment.Left)
        lv_Magic.Columns.Add("Note", 400, HorizontalAlignment.Left)

        lblNote.TextAlign = ContentAlignment.TopLeft
        lblStatus2.TextAlign = ContentAlignment.TopLeft
    End Sub

    ''' <summary>
    ''' Lists the units (ticked where Sally is "1") and shows parameterUnitID's unit, or the first.
    ''' </summary>
    Private Sub DrawForm()
        Dim i As Integer
        Dim oItem As ListViewItem

        isDrawing = True
        lv_UnitList.Items.Clear()
        lv_UnitList.CheckBoxes = parameterShowCheckBox
        lv_Magic.Items.Clear()

        With clsUnitPlayres
            For i = 0 To .getLastIndex
                If .ID(i) Is Nothing Then Exit For
                oItem = lv_UnitList.Items.Add(.ID(i), .Name(i), "")
                oItem.SubItems.Add(.LV(i))
                oItem.Checked = (.Sally(i) = "1")
            Next
        End With
        isDrawing = False

        DrowSumUnit()

        i = clsUnitPlayres.getIndexFromID(parameterUnitID)
        If i < 0 Then i = 0
        If i < lv_UnitList.Items.Count Then
            lv_UnitList.Items(i).Selected = True
            DrowUnit(i)
        End If
    End Sub

    ''' <summary>
    ''' The count of sallying units against the camp's maximum.
    ''' </summary>
    Private Sub DrowSumUnit()
        lblSumUnit.Text = "Sally " & clsUnitPlayres.CountSallyUnit() & " / " & frmCampe.sMaxUnitAbleToSally
    End Sub

    Private Sub DrowUnit(ByVal i As Integer)
        With clsUnitPlayres
            lblUnitID.Text = .ID(i)
            lblName.Text = .Name(i)
            lblPosition.Text = .Position(i)
            lblImg.Text = .Img(i)
            lblNote.Text = Replace(.Note(i), KAIGYO_CODE, vbCrLf)
            lblJob.Text = clsMasterJob.Data(.Job(i) & "")
            lblSex.Text = clsMasterSex.Data(.Sex(i) & "")
            lblUnitType.Text = clsMasterUnitType.Data(.UnitType(i) & "")
            lblLV.Text = "LV " & .LV(i)
            lblMovingRange.Text = "Move " & .MovingRange(i)
            lblRound.Text = "Round " & .Round(i) & " / " & .MaxRound(i)

            lblEquipmentRight.Text = "Right " & ItemName(.EquipmentRight(i))
            lblEquipmentLeft.Text = "Left " & ItemName(.EquipmentLeft(i))
            lblEquipmentHead.Text = "Head " & ItemName(.EquipmentHead(i))
            lblEquipmentBody.Text = "Body " & ItemName(.EquipmentBody(i))
            lblEquipmentFoot.Text = "Foot " & ItemName(.EquipmentFoot(i))
            lblEquipmentAccessories.Text = "Accessories " & ItemName(.EquipmentAccessories(i))

            lblStatus2.Text = "HP " & .HP(i) & " / " & .MaxHP(i) & vbCrLf & _
                              "MP " & .MP(i) & " / " & .MaxMP(i) & vbCrLf & _
                              "Powor " & .Powor(i) & vbCrLf & _
                              "MagicPowor " & .MagicPowor(i) & vbCrLf & _
                              "Guard " & .Guard(i) & vbCrLf & _
                              "MagicGuard " & .MagicGuard(i) & vbCrLf & _
                              "Instantaneous " & .Instantaneous(i) & vbCrLf & _
                              "Tecnic " & .Tecnic(i) & vbCrLf & _
                              "Reflexes " & .Reflexes(i) & vbCrLf & _
                              "Charm " & .Charm(i) & vbCrLf & _
                              "Experience " & .Experience(i)
        End With
    End Sub

    ''' <summary>
    ''' The equipment master's name for an item ID; blank for none. The equipment screen shows
    ''' the worn item's name with it too.
    ''' </summary>
    Friend Shared Function ItemName(ByVal ItemID As String) As String
        Dim i As Integer = clsItemEquipmentMaster.getIndexFromID(ItemID & "")
        If i < 0 Then Return ""
        Return clsItemEquipmentMaster.Name(i)
    End Function

    ''' <summary>
    ''' Lists the skills of one kind that the player can use.
    ''' </summary>
    Private Sub DrowMagic(ByRef oMagic As clsMagic2)
        lv_Magic.Items.Clear()
        For i As Integer = 0 To oMagic.getLastIndex
            If Trim(oMagic.AbleToUse(i)) = "1" Then
                lv_Magic.Items.Add(oMagic.Name(i)).SubItems.Add(oMagic.Note(i))
            End If
        Next
    End Sub

    Private Sub lv_UnitList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv_UnitList.SelectedIndexChanged
        If isDrawing Or lv_UnitList.SelectedItems.Count = 0 Then Exit Sub
        PlaySE(sUnitListSE)
        parameterUnitID = lv_UnitList.SelectedItems(0).Name
        DrowUnit(clsUnitPlayres.getIndexFromID(parameterUnitID))
    End Sub

    ''' <summary>
    ''' A tick sets the unit to sally ("1"), clearing it sets "0".
    ''' </summary>
    Private Sub lv_UnitList_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lv_UnitList.ItemChecked
        If isDrawing Then Exit Sub
        PlaySE(sUnitListSE)
        clsUnitPlayres.Sally(clsUnitPlayres.getIndexFromID(e.Item.Name)) = If(e.Item.Checked, "1", "0")
        DrowSumUnit()
    End Sub

    ''' <summary>
    ''' Opens the equipment screen for the shown unit and one place (Right, Left, Head, Body, Foot,
    ''' Accessories: the names of the unit's Equipment fields and of the items' EquipmentPlace).
    ''' </summary>
    Private Sub OpenEquipment(ByVal Place As String)
        PlaySE(SEChangeEquipment)
        If lblUnitID.Text = "" Then Exit Sub
        CloseFrm(Me)
        frmEquipment.FormLoad9(lblUnitID.Text, Place)
    End Sub

    Private Sub btnEquipmentRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEquipmentRight.Click
        OpenEquipment("Right")
    End Sub

    Private Sub btnEquipmentLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEquipmentLeft.Click
        OpenEquipment("Left")
    End Sub

    Private Sub btnEquipmentHead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEquipmentHead.Click
        OpenEquipment("Head")
    End Sub

    Private Sub btnEquipmentBody_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEquipmentBody.Click
        OpenEquipment("Body")
    End Sub

    Private Sub btnEquipmentFoot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEquipmentFoot.Click
        OpenEquipment("Foot")
    End Sub

    Private Sub btnEquipmentAccessories_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEquipmentAccessories.Click
        OpenEquipment("Accessories")
    End Sub

    Private Sub btnMatterAttack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMatterAttack.Click
        PlaySE(SEMatterAttack)
        DrowMagic(clsMatterAttack)
    End Sub

    Private Sub btnMagicAttack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMagicAttack.Click
        PlaySE(SEMagicAttack)
        DrowMagic(clsMagicAttack)
    End Sub

    Private Sub btnMagicRecovery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMagicRecovery.Click
        PlaySE(SEMagicRecovery)
        DrowMagic(clsMagicRecovery)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        PlaySE(SE_BTN_ClOSE)
        CloseFrm(Me)
        frmCampe.FormLoad2(False)
    End Sub

End Class
End Namespace
