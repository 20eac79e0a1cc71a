''' <summary>
''' The master editors of the creator's menu: each adds, changes and deletes a row through its own
''' buttons, and the master's file holds the result at once. Each test puts its file back.
''' </summary>
<Collection("UI")>
Public Class MasterEditorTests
    Inherits ProgramTest

    <Fact>
    Public Sub MasterEditsTheChosenKeyValueMaster()
        ' Each test keeps this master file unchanged on disk once it ends.
        Dim Path As String = PATH_MASTER & "MasterJob.txt"
        Keeping(Path, Sub()
                       With Forms.C_frmMaster
                           .Show()
                           ' Index 1 of the master list is the one backed by MasterJob.txt, the
                           ' file checked below.
                           .cmbMaster.SelectedIndex = 1
                           .txtID.Text = "9"
                           .txtData.Text = "Knight"
                           .btnAdd.PerformClick()
                           ' A fresh clsMaster rereads the file, so each check shows what reached
                           ' the disk and not what the editor holds.
                           Assert.Equal("Knight", New clsMaster(Path).Data("9"))
                           .txtData.Text = "Paladin"
                           ' Adding with an ID that already exists replaces that row's data.
                           .btnAdd.PerformClick()
                           Assert.Equal("Paladin", New clsMaster(Path).Data("9"))
                           .btnDel.PerformClick()
                           Assert.False(New clsMaster(Path).Data.Contains("9"))
                           ' Deleting leaves the other rows, such as 1, in place.
                           Assert.Equal("Fighter", New clsMaster(Path).Data("1"))
                           .Close()
                       End With
                   End Sub)
    End Sub

    <Fact>
    Public Sub ItemCRowIsAddedChosenFromTheListChangedAndDeleted()
        Dim Path As String = PATH_MASTER & "ItemConsumableMaster.txt"
        Keeping(Path, Sub()
                       With Forms.C_frmItemC
                           .Show()
                           .txtID.Text = "I900"
                           .txtName.Text = "Elixir"
                           .txtPrice.Text = "500"
                           .btnAdd.PerformClick()
                           Dim Items As New clsItemC(Path)
                           ' Rows are found by ID through getIndexFromID, and their fields are
                           ' read by that index.
                           Assert.Equal("500", Items.Price(Items.getIndexFromID("I900")))
                           ' Choosing the row in the list fills the boxes.
                           .txtPrice.Text = ""
                           Dim Row As ListViewItem = .lv_List.FindItemWithText("I900")
                           ' Focus and selection are both set, as a click does, before the boxes
                           ' refill.
                           Row.Focused = True
                           Row.Selected = True
                           Assert.Equal("500", .txtPrice.Text)
                           .txtName.Text = "Megalixir"
                           ' The same ID is still in the box, so Add updates the row in place.
                           .btnAdd.PerformClick()
                           Items = New clsItemC(Path)
                           Assert.Equal("Megalixir", Items.Name(Items.getIndexFromID("I900")))
                           .btnDel.PerformClick()
                           Items = New clsItemC(Path)
                           ' getIndexFromID gives −1 for an ID that is no longer in the file.
                           Assert.Equal(-1, Items.getIndexFromID("I900"))
                           ' The rows around the deleted one survive, such as Ether at I002.
                           Assert.Equal("Ether", Items.Name(Items.getIndexFromID("I002")))
                           .Close()
                       End With
                   End Sub)
    End Sub

    <Fact>
    Public Sub ItemEKeepsTheEquipmentPlace()
        Dim Path As String = PATH_MASTER & "ItemEquipmentMaster.txt"
        Keeping(Path, Sub()
                       With Forms.C_frmItemE
                           .Show()
                           .txtID.Text = "E900"
                           .txtName.Text = "Boots"
                           ' The equipment place is taken from the combo's text, not from its
                           ' selected index.
                           .cmbEquipmentPlace.Text = "Foot"
                           .btnAdd.PerformClick()
                           Dim Items As New clsItemE(Path)
                           Assert.Equal("Foot", Items.EquipmentPlace(Items.getIndexFromID("E900")))
                           .cmbEquipmentPlace.Text = "Head"
                           .btnAdd.PerformClick()
                           Items = New clsItemE(Path)
                           Assert.Equal("Head", Items.EquipmentPlace(Items.getIndexFromID("E900")))
                           .btnDel.PerformClick()
                           Assert.Equal(-1, New clsItemE(Path).getIndexFromID("E900"))
                           .Close()
                       End With
                   End Sub)
    End Sub

    <Fact>
    Public Sub MagicEditsTheMasterItsKindNames()
        Dim Path As String = PATH_MASTER & "MagicRecoveryMaster.txt"
        Keeping(Path, Sub()
                       With Forms.C_frmMagic
                           ' Kind 3 makes the form edit MagicRecoveryMaster.txt, the file that
                           ' clsMagic2 reads below.
                           .parameterKbn = 3
                           .Show()
                           .txtID.Text = "R900"
                           .txtName.Text = "Cure"
                           .btnAdd.PerformClick()
                           Dim Magic As New clsMagic2(Path)
                           Assert.Equal("Cure", Magic.Name(Magic.getIndexFromID("R900")))
                           .txtName.Text = "Cura"
                           ' The ID is unchanged, so this Add renames the R900 row rather than
                           ' adding one.
                           .btnAdd.PerformClick()
                           Magic = New clsMagic2(Path)
                           Assert.Equal("Cura", Magic.Name(Magic.getIndexFromID("R900")))
                           .btnDel.PerformClick()
                           Assert.Equal(-1, New clsMagic2(Path).getIndexFromID("R900"))
                           .Close()
                       End With
                   End Sub)
    End Sub

    <Fact>
    Public Sub UnitDeletedFromTheMiddleLeavesTheUnitsAfterIt()
        Dim Path As String = PATH_MASTER & "UnitMaster.txt"
        Keeping(Path, Sub()
                       With Forms.C_frmUnit
                           .Show()
                           ' Both units go to the end of the file, at indices 2 and 3 if the
                           ' master holds two units before the test.
                           For Each ID As String In {"U900", "U901"}
                               .txtID.Text = ID
                               .txtName.Text = "Carol"
                               .txtMaxHP.Text = "40"
                               .btnAdd.PerformClick()
                           Next
                           Dim Units As New clsUnit2(Path)
                           ' A new unit starts with full HP.
                           Assert.Equal("40", Units.HP(Units.getIndexFromID("U901")))
                           .txtID.Text = "U900"
                           .txtName.Text = "Dave"
                           ' With U900 in the box, Add updates it, and Delete below removes U900.
                           .btnAdd.PerformClick()
                           Units = New clsUnit2(Path)
                           Assert.Equal("Dave", Units.Name(Units.getIndexFromID("U900")))
                           .btnDel.PerformClick()
                           Units = New clsUnit2(Path)
                           ' With U900 gone, U901 moves up from index 3 to 2 and keeps its own
                           ' fields, such as MaxHP 40.
                           Assert.Equal(2, Units.getLastIndex())
                           Assert.Equal("U901", Units.ID(2))
                           Assert.Equal("40", Units.MaxHP(2))
                           .Close()
                       End With
                   End Sub)
    End Sub
End Class
