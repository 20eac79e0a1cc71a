''' <summary>
''' Drives the running program through its forms to check play. Buttons are clicked, and DrawForm2
''' is called to step one script line at a time. Each step is checked against labels, the shared
''' player data in clsUnitPlayres, clsMoneyPlayres and clsItemCPlayres, and the global
''' sNextScriptFile. Most tests write their own tab-separated scripts under the script paths, point
''' sNextScriptFile at one, and load it with FormLoad2. The shared "UI" collection keeps these tests
''' from running alongside the other UI tests that use the same started program and global state.
''' </summary>
<Collection("UI")>
Public Class PlayTests
    Inherits ProgramTest

    ''' <summary>
    ''' Builds the name of a DO script whose first two name parts are "1" and "1"; for example,
    ''' Drama("3") names the part that the select test jumps to.
    ''' </summary>
    Private Function Drama(ByVal No As String) As String
        Return MakeScriptFileName("DO", "1", "1", No)
    End Function

    <Fact>
    Public Sub NewGamePlaysTheShippedFirstPartBackToTheTitle()
        Forms.frmTitle.btnNewGame.PerformClick()
        With Forms.frmDrama
            ' A maximized window is the sign that the form has come up, since the click only
            ' starts the switch.
            WaitFor(Function() .WindowState = FormWindowState.Maximized)
            ' Nothing is shown yet: the first DrawForm2 puts the first line on screen, and each
            ' later call moves on by one line.
            Assert.False(.lblForwardFukidasi.Visible)
            .DrawForm2()
            Assert.Equal("Alice", .lblForwardName.Text)
            Assert.StartsWith("Welcome." & vbCrLf, .lblForwardFukidasi.Text)
            Assert.NotNull(.picFace.Image)
            .DrawForm2()
            Assert.Equal("The story begins here.", .lblNarration.Text)
            ' The EN line names no next part: back to the title, the part marked as read.
            .DrawForm2()
            Assert.Equal(FormWindowState.Maximized, Forms.frmTitle.WindowState)
            Assert.True(clsReadedScriptFileList.Data.Contains(Drama("1")))
        End With
    End Sub

    <Fact>
    Public Sub ScriptEffectsChangeThePlayersDataButNoUnitForAnIDThePlayerLacks()
        ' Reloads the player's units from the init file so that the snapshot, the level and the
        ' index checks start from known data.
        clsUnitPlayres.FileToHash(PATH_FILE_INIT & FILE_UNIT_PLAYRES)
        Dim Units As String = IO.Path.GetTempFileName()
        clsUnitPlayres.HashToFile(Units)
        Dim Before As String = IO.File.ReadAllText(Units)
        Dim LV As Decimal = toNum(clsUnitPlayres.LV(0))
        Dim Money As Long = clsMoneyPlayres.Money
        Dim Amount As Integer = clsItemCPlayres.Amount(clsItemCPlayres.getIndexFromID("I001"))
        ' The U999 line targets a unit the player lacks; the U001 line raises the level by 1, adds
        ' 500 money and 2 of I001, and adds unit U002.
        sNextScriptFile = MakeScriptFileName("DO", "4", "1", "1")
        WriteScript(PATH_DRAMA_SCRIPT & sNextScriptFile,
                    DramaLine("NA", Column.CHANGE_UNIT_ID, "U999", Column.CHANGE_LV, "100"),
                    DramaLine("NA", Column.CHANGE_UNIT_ID, "U001", Column.CHANGE_LV, "1", Column.ADD_MONEY, "500",
                              Column.ADD_ITEM_C, "I001", Column.ADD_ITEM_C_AMOUNT, "2", Column.ADD_UNIT, "U002"),
                    DramaLine("EN"))
        ' The written unit file must match the snapshot after loading, so the U999 line changed no
        ' unit.
        Forms.frmDrama.FormLoad2(Nothing, "0", False)
        clsUnitPlayres.HashToFile(Units)
        Assert.Equal(Before, IO.File.ReadAllText(Units))
        IO.File.Delete(Units)
        Forms.frmDrama.DrawForm2()
        ' The amount is kept as a string, hence CStr; U002 lands at index 1 because the init data
        ' holds one unit at index 0.
        Assert.Equal(LV + 1, toNum(clsUnitPlayres.LV(0)))
        Assert.Equal(Money + 500, clsMoneyPlayres.Money)
        Assert.Equal(CStr(Amount + 2), clsItemCPlayres.Amount(clsItemCPlayres.getIndexFromID("I001")))
        Assert.Equal(1, clsUnitPlayres.getIndexFromID("U002"))
        ' Steps onto the EN line so the drama ends before the next test.
        Forms.frmDrama.DrawForm2()
    End Sub

    <Fact>
    Public Sub SelectButtonAndMovieLeadToTheNextPart()
        Dim SelectPart As String = MakeScriptFileName("SE", "1", "1", "2")
        sNextScriptFile = MakeScriptFileName("DO", "5", "1", "1")
        ' The EN line names SE as the next form and the select script as the next file, so ending
        ' the drama opens the select screen.
        WriteScript(PATH_DRAMA_SCRIPT & sNextScriptFile, DramaLine("EN", Column.NEXT_FORM, "SE", Column.NEXT_SCRIPT_FILE, SelectPart))
        ' On the BU line, field 9 is the button text, and fields 10 to 12 are the next form, its
        ' script and the movie to play first.
        WriteScript(PATH_SELECT_SCRIPT & SelectPart,
                    "FO" & vbTab & vbTab & vbTab,
                    String.Join(vbTab, "BU", "", "", "", "", "", "", "", "", "To the movie", "DO", Drama("3"), "movie.avi"))
        WriteScript(PATH_DRAMA_SCRIPT & Drama("3"), DramaLine("TI"), DramaLine("EN"))
        Forms.frmDrama.FormLoad2(Nothing, "0", False)
        WaitFor(Function() Forms.frmSelect.WindowState = FormWindowState.Maximized)
        Assert.Equal("To the movie", Forms.frmSelect.btn0.Text)
        ' Only one BU line was written, so only the first button shows.
        Assert.False(Forms.frmSelect.btn1.Visible)
        Forms.frmSelect.btn0.PerformClick()
        WaitFor(Function() Forms.frmVideo2.WindowState = FormWindowState.Maximized)
        ' The skip handler is private, so it is reached by reflection with no sender.
        Forms.frmVideo2.GetType().GetMethod("lblSkipMovie_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(Forms.frmVideo2, {Nothing, EventArgs.Empty})
        WaitFor(Function() Forms.frmDrama.WindowState = FormWindowState.Maximized)
        Assert.Equal(Drama("3"), sNextScriptFile)
        ' The first step shows the TI line and the second reaches EN, which names no next part and
        ' so returns to the title.
        Forms.frmDrama.DrawForm2()
        Forms.frmDrama.DrawForm2()
        Assert.Equal(FormWindowState.Maximized, Forms.frmTitle.WindowState)
    End Sub

    <Fact>
    Public Sub ANoteAnEarlierSelectScriptHidShowsAgain()
        sNextScriptFile = MakeScriptFileName("SE", "1", "1", "4")
        ' The empty note is loaded first, then "news" on the same form, so the second pass shows
        ' whether a label hidden earlier comes back.
        For Each Txt As String In {"", "news"}
            WriteScript(PATH_SELECT_SCRIPT & sNextScriptFile, String.Join(vbTab, "NO", "", "", "", "", "", "", "", "", Txt))
            Forms.frmSelect.FormLoad2()
            Assert.Equal(Txt <> "", Forms.frmSelect.lblNote.Visible)
        Next
    End Sub

    <Fact>
    Public Sub MusicStoppedPlaysAgainWhenItsTrackIsAskedFor()
        Forms.Lib_frmBGM.PlayBGM("a.mp3")
        Forms.Lib_frmBGM.StopBGM()
        Forms.Lib_frmBGM.PlayBGM("a.mp3")
        ' An enabled BGM timer is the sign that the track is playing again; the stop that follows
        ' keeps the music out of later tests.
        Assert.True(Forms.Lib_frmBGM.tmrBGM.Enabled)
        Forms.Lib_frmBGM.StopBGM()
    End Sub

    <Fact>
    Public Sub DataFilesThatFailToLoadAreClosedAndAnEmptyOneLoadsNothing()
        Dim Path As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(Path, "a" & vbNewLine & "b" & vbNewLine)
        Assert.ThrowsAny(Of Exception)(Function() New clsDramaScriptFile(Path, 0))
        Assert.Equal(1, New clsDramaScriptFile(Path, 1).LastIndex)
        Assert.ThrowsAny(Of Exception)(Function() New clsUnit2(Path))
        IO.File.WriteAllText(Path, "")
        Dim Units As New clsUnit2(Path)
        Assert.Equal(-1, Units.getLastIndex())
        Units.HashToFile(Path)
        Assert.Equal("", IO.File.ReadAllText(Path))
        ' A money file with no number loads no money, the error shown only when debugging.
        IO.File.WriteAllText(Path, "abc")
        modCom.DEBUG = False
        Assert.Equal(0, New clsMoney(Path).Money)
        ' DEBUG is set back so that later tests see errors again.
        modCom.DEBUG = True
        IO.File.Delete(Path)
    End Sub

    <Fact>
    Public Sub AddAmountClampsAtZeroAndRefusesAnUnknownID()
        Dim Items As New clsItemC(PATH_FILE_INIT & FILE_ITEM_C_PLAYRES)
        ' Adding -99 to the stored amount clamps it at zero and returns 1, while an unknown ID
        ' returns -1 and changes nothing.
        Assert.Equal(1, Items.AddAmount("I001", "-99"))
        Assert.Equal("0", Items.Amount(Items.getIndexFromID("I001")))
        Assert.Equal(-1, Items.AddAmount("NONE", "1"))
    End Sub

    <Fact>
    Public Sub AddRecordCopiesAUnitFromTheMasterOnce()
        Dim Units As New clsUnit2(PATH_FILE_INIT & FILE_UNIT_PLAYRES)
        Units.AddRecord("U002")
        Units.AddRecord("U002")
        Units.AddRecord("NONE")
        ' A last index of 1 means two units: the repeated U002 and the unknown ID added none, and
        ' the name comes from the master.
        Assert.Equal(1, Units.getLastIndex())
        Assert.Equal("Bob", Units.Name(Units.getIndexFromID("U002")))
    End Sub
End Class
