''' <summary>
''' Drives the camp screen that sits between drama parts through its own buttons and checks the
''' forms and player data it changes. The constructor loads new-game player data, adds U002 and
''' writes a camp script. Each test then reaches the camp, either by finishing a drama part or
''' through OpenCamp. CampLine builds one tab-separated script row, WriteCamp writes the whole camp
''' script plus a one-item shop file, and GoNextMessage clicks Go Next while a timer answers the
''' message dialog. The tests share the global sNextScriptFile and the player data classes, so
''' OpenCamp must come after any WriteCamp or data change it is meant to see.
''' </summary>
<Collection("UI")>
Public Class CampTests
    Inherits ProgramTest

    ''' <summary>
    ''' The camp is part 2 of scenario 3, episode 1, and NextDrama is part 3, the file that the
    ''' camp's Go Next row names.
    ''' </summary>
    Private ReadOnly Camp As String = MakeScriptFileName("CA", "3", "1", "2")
    Private ReadOnly NextDrama As String = MakeScriptFileName("DO", "3", "1", "3")

    ''' <summary>A camp script row: kind, sally checks, text, next form and file.</summary>
    Private Function CampLine(ByVal Kind As String, Optional ByVal Txt As String = "", Optional ByVal NextFile As String = "",
                              Optional ByVal Checks() As String = Nothing) As String
        ' Three empty check columns stand in when none are given, so the indexing below never
        ' fails.
        If Checks Is Nothing Then Checks = {"", "", ""}
        ' A row has thirteen fields: the kind, three blanks, the checks in fields 4 to 6, two
        ' blanks, the text in field 9, the next form in field 10 (DO only on the Campe_NE row),
        ' the next file in field 11 and a trailing blank.
        Return String.Join(vbTab, {Kind, "", "", "", Checks(0), Checks(1), Checks(2), "", "", Txt,
                                   If(Kind = "Campe_NE", "DO", ""), NextFile, ""})
    End Function

    ''' <summary>The player's data as a new game starts it, with Bob (not sallying) added.</summary>
    Public Sub New()
        ' Every test starts from the initial files, so no player data carries over from an earlier
        ' test.
        clsUnitPlayres.FileToHash(PATH_FILE_INIT & FILE_UNIT_PLAYRES)
        ' The added unit becomes index 1, which the tests address as Bob through
        ' clsUnitPlayres.Sally(1).
        clsUnitPlayres.AddRecord("U002")
        clsItemCPlayres.FileToHash(PATH_FILE_INIT & FILE_ITEM_C_PLAYRES)
        clsItemEPlayres.FileToHash(PATH_FILE_INIT & FILE_ITEM_E_PLAYRES)
        clsItemEquippedPlayres.FileToHash(PATH_FILE_INIT & FILE_ITEM_EQUIPPED_PLAYRES)
        clsMoneyPlayres.FileToHash(PATH_FILE_INIT & FILE_MONEY)
        ' Both units are allowed to sally in the default camp.
        WriteCamp("U001 U002")
    End Sub

    ''' <summary>
    ''' AbleToSally fills the first check column, with "1" and "U001" after it. The tests show these
    ''' as the allowed units, the most units that may sally, and a unit that must sally.
    ''' </summary>
    Private Sub WriteCamp(ByVal AbleToSally As String)
        ' The shop file gets only the second line of ShopItemC.txt, which is why the consumable
        ' shop lists a single item.
        IO.File.WriteAllText(PATH_SHOP_ITEM & "ShopTest.txt", IO.File.ReadAllLines(PATH_SHOP_ITEM & "ShopItemC.txt")(1) & vbNewLine)
        ' Besides the buttons, the script labels the unit screen's Close button and the shop's Buy
        ' button, so loading the camp sets text on those forms too.
        WriteScript(PATH_CAMPE_SCRIPT & Camp,
                    CampLine("Campe_NE", "Go Next", NextDrama), CampLine("Campe_ShopCBuy", "Buy", "ShopTest.txt"), CampLine("Campe_ShopEBuy", "Buy", "ShopItemE.txt"),
                    CampLine("Campe_ShopESell", "Sell", "ShopItemE.txt"), CampLine("Campe_CH", Checks:={AbleToSally, "1", "U001"}),
                    CampLine("Unit_BtnClose", "Close"), CampLine("Shop_BtnBuy", "Buy it"))
    End Sub

    Private Sub OpenCamp()
        ' The camp reads its script from the global name, so this must be set before FormLoad2.
        sNextScriptFile = Camp
        Forms.frmCampe.FormLoad2(False)
    End Sub

    ''' <summary>Clicks Go Next, answers the message dialog if it comes, and returns its message.</summary>
    Private Function GoNextMessage() As String
        Dim Msg As String = ""
        ' A Windows Forms timer ticks only while messages are pumped, so it can answer only while
        ' the click waits in a message loop, such as a modal dialog's. It polls every 50 ms.
        Dim Answerer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler Answerer.Tick, Sub()
                               If Forms.frmCampeMsg.Visible Then
                                   Answerer.Stop()
                                   Msg = Forms.frmCampeMsg.lblMsg.Text
                                   Forms.frmCampeMsg.btnOK.PerformClick()
                               End If
                           End Sub
        Answerer.Start()
        Forms.frmCampe.btnGoNext.PerformClick()
        ' Stopping after the click returns keeps the timer from answering a later dialog. If no
        ' dialog came, Msg stays "".
        Answerer.Stop()
        Return Msg
    End Function

    <Fact>
    Public Sub ADramaEndingInCAShowsTheCampWhoseGoNextOpensTheNextPart()
        datetimeStart = Now
        sNextScriptFile = MakeScriptFileName("DO", "3", "1", "1")
        ' Part 1 is a single end line whose next form is CA and next file is the camp, so
        ' finishing it must open the camp.
        WriteScript(PATH_DRAMA_SCRIPT & sNextScriptFile, DramaLine("EN", Column.NEXT_FORM, "CA", Column.NEXT_SCRIPT_FILE, Camp))
        WriteScript(PATH_DRAMA_SCRIPT & NextDrama, DramaLine("NA", Column.TXT, "after"), DramaLine("EN"))
        Forms.frmDrama.FormLoad2(Nothing, "0", False)
        WaitFor(Function() Forms.frmCampe.WindowState = FormWindowState.Maximized)
        Assert.Equal("Go Next", Forms.frmCampe.btnGoNext.Text)
        ' The unit screen's caption comes from the camp script's Unit_BtnClose row, so loading the
        ' camp has already set it.
        Assert.Equal("Close", Forms.frmUnit.btnClose.Text)
        ' With both units allowed, at most one sallying, U001 required and only Alice sallying,
        ' every check passes and no message appears.
        Assert.Equal("", GoNextMessage())
        WaitFor(Function() Forms.frmDrama.WindowState = FormWindowState.Maximized)
        ' Go Next puts the NE row's file into the global name before the drama loads it.
        Assert.Equal(NextDrama, sNextScriptFile)
        Assert.Equal("after", Forms.frmDrama.lblNarration.Text)
    End Sub

    <Fact>
    Public Sub GoNextStopsAtTheFirstFailedCheckInOrderAndOpensTheUnitScreen()
        ' Bob is neither allowed nor within the maximum: the allowed-units check speaks first.
        WriteCamp("U001")
        ' With Bob sallying too, two units are out against a maximum of 1, and Bob is outside the
        ' allowed list "U001".
        clsUnitPlayres.Sally(1) = "1"
        OpenCamp()
        Assert.Equal("Bob" & clsMasterConvertTerms.Data("frmCampe_Msg_CantSally"), GoNextMessage())
        ' After the message, the unit screen opens on the unit that failed, with sally check boxes
        ' shown.
        Assert.Equal(FormWindowState.Maximized, Forms.frmUnit.WindowState)
        Assert.Equal("U002", Forms.frmUnit.parameterUnitID)
        Assert.True(Forms.frmUnit.parameterShowCheckBox)

        ' Now both units are allowed, so the count check (2 sallying, maximum 1) is the first to
        ' fail. It has no unit of its own and opens on U001.
        WriteCamp("U001 U002")
        OpenCamp()
        Assert.Equal(clsMasterConvertTerms.Data("frmCampe_Msg_ToManyUnit"), GoNextMessage())
        Assert.Equal("U001", Forms.frmUnit.parameterUnitID)

        ' With Alice withdrawn, only Bob sallies: the count is within 1, but U001 must sally.
        clsUnitPlayres.Sally(0) = "0"
        OpenCamp()
        Assert.Equal("Alice" & clsMasterConvertTerms.Data("frmCampe_Msg_MustSally"), GoNextMessage())
        Assert.Equal("U001", Forms.frmUnit.lblUnitID.Text)
    End Sub

    <Fact>
    Public Sub TickingAUnitSetsItsSallyMark()
        OpenCamp()
        Forms.frmCampe.btnUnit.PerformClick()
        With Forms.frmUnit
            Assert.True(.lv_UnitList.CheckBoxes)
            ' Alice starts checked because she sallies in the new-game data.
            Assert.True(.lv_UnitList.Items("U001").Checked)
            ' Checking a box writes the sally mark at once, with no save step.
            .lv_UnitList.Items("U002").Checked = True
            Assert.Equal("1", clsUnitPlayres.Sally(1))
            ' The label counts sallying units against the maximum of 1 from the camp's check row.
            Assert.Equal("Sally 2 / 1", .lblSumUnit.Text)
            .lv_UnitList.Items("U001").Checked = False
            Assert.Equal("0", clsUnitPlayres.Sally(0))
            .btnClose.PerformClick()
        End With
        ' Closing the unit screen returns to the camp.
        Assert.Equal(FormWindowState.Maximized, Forms.frmCampe.WindowState)
    End Sub

    <Fact>
    Public Sub BuyingAndSellingMoveThePriceAndOneItem()
        OpenCamp()
        Forms.frmCampe.btnShopCBuy.PerformClick()
        With Forms.frmShop
            ' The goods are the file the camp script names: Ether alone.
            Assert.Equal(1, .lv_ItemList.Items.Count)
            .lv_ItemList.Items("I002").Selected = True
            .btnBuy.PerformClick()
            ' The money check on 133 shows the player starts with 1000, so Ether's price is 80:
            ' 1000 − 80 = 920.
            Assert.Equal(920, clsMoneyPlayres.Money)
            ' Index 1 of the consumable data is where this test finds Ether's owned count.
            Assert.Equal("1", clsItemCPlayres.Amount(1))
            ' The list's third column shows the owned count and is refreshed right after buying.
            Assert.Equal("1", .lv_ItemList.Items("I002").SubItems(2).Text)
            Assert.Equal("920", .lblMoney.Text)
            .btnClose.PerformClick()
        End With
        Forms.frmCampe.btnShopCSell.PerformClick()
        With Forms.frmShop
            ' In sell mode the Buy button is disabled.
            Assert.False(.btnBuy.Enabled)
            .lv_ItemList.Items("I002").Selected = True
            .btnSell.PerformClick()
            ' Selling returns the full 80, so money is back at 1000 and the count is back at 0.
            Assert.Equal(1000, clsMoneyPlayres.Money)
            Assert.Equal("0", clsItemCPlayres.Amount(1))
        End With
    End Sub

    <Fact>
    Public Sub TheShopRefusesBuyingWithoutTheMoneyAndSellingWhatIsNotOwned()
        OpenCamp()
        Forms.frmCampe.btnShopESell.PerformClick()
        With Forms.frmShop
            .lv_ItemList.Items("E002").Selected = True
            ' Selling an item the player owns none of changes neither money nor count.
            .btnSell.PerformClick()
            Assert.Equal(1000, clsMoneyPlayres.Money)
            Assert.Equal("0", clsItemEPlayres.Amount(1))
            ' Buying is refused before anything changes (the button then shows a message box).
            clsMoneyPlayres.Money = 59
            ' Calling the private Buy with the ID skips the button. Its Boolean result is the
            ' refusal, since 59 is below what E002 costs.
            Assert.False(.GetType().GetMethod("Buy", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                         .Invoke(Forms.frmShop, {"E002"}))
            Assert.Equal(59, clsMoneyPlayres.Money)
            Assert.Equal("0", clsItemEPlayres.Amount(1))
        End With
    End Sub

    <Fact>
    Public Sub ChangingAndRemovingEquipmentMoveTheItemAndShowOnTheUnitScreen()
        ' One E001 in stock is what the equipment list offers.
        clsItemEPlayres.AddAmount("E001", "1")
        OpenCamp()
        Forms.frmCampe.btnUnit.PerformClick()
        ' The right-hand slot of the unit shown (Alice, unit index 0) is edited.
        Forms.frmUnit.btnEquipmentRight.PerformClick()
        With Forms.frmEquipment
            Assert.Equal(FormWindowState.Maximized, .WindowState)
            Assert.Equal(1, .lv_ItemList.Items.Count)
            .lv_ItemList.Items("E001").Selected = True
            ' Changing moves the item from stock (count 0) to equipped (count 1) and records it in
            ' the unit's right-hand slot.
            .btnChange.PerformClick()
            Assert.Equal("E001", clsUnitPlayres.EquipmentRight(0))
            Assert.Equal("0", clsItemEPlayres.Amount(0))
            Assert.Equal("1", clsItemEquippedPlayres.Amount(0))
            Assert.Equal("Sword", .lblNameEquipped.Text)
            .btnClose.PerformClick()
        End With
        ' The unit screen joins the slot caption and the item name.
        Assert.Equal("Right Sword", Forms.frmUnit.lblEquipmentRight.Text)

        Forms.frmUnit.btnEquipmentRight.PerformClick()
        ' Removing reverses each of the three changes.
        Forms.frmEquipment.btnRemove.PerformClick()
        Assert.Equal("", clsUnitPlayres.EquipmentRight(0))
        Assert.Equal("1", clsItemEPlayres.Amount(0))
        Assert.Equal("0", clsItemEquippedPlayres.Amount(0))
    End Sub
End Class
