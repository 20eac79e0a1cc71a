Imports F = SimuTukuReru.clsDramaScriptFile

<Collection("UI")>
Public Class PlayTests
    Inherits ProgramTest

    Private Function Drama(ByVal No As String) As String
        Return MakeScriptFileName("DO", "1", "1", No)
    End Function

    <Fact>
    Public Sub NewGamePlaysTheFirstPartAndItsEffectsChangeThePlayersData()
        WriteScript(PATH_DRAMA_SCRIPT & Drama("1"),
                    DramaLine("VO", F.NAME, "Alice", F.CONF_VOICE_ID, "001", F.TXT, "Hello<BR>there", F.ADD_MONEY, "500",
                              F.ADD_ITEM_C, "I001", F.ADD_ITEM_C_AMOUNT, "2", F.ADD_UNIT, "U002"),
                    DramaLine("NA", F.CONF_NOTE_ID, "001", F.TXT, "Narration"),
                    DramaLine("EN"))
        Dim Money As Long = clsMoneyPlayres.Money
        Dim Amount As Integer = clsItemCPlayres.Amount(clsItemCPlayres.getIndexFromID("I001"))
        Forms.frmTitle.btnNewGame.PerformClick()
        With Forms.frmDrama
            WaitFor(Function() .WindowState = FormWindowState.Maximized)
            Assert.Equal("Alice", .lblForwardName.Text)
            Assert.Equal("Hello" & vbCrLf & "there", .lblForwardFukidasi.Text)
            Assert.Equal(Money + 500, clsMoneyPlayres.Money)
            Assert.Equal(CStr(Amount + 2), clsItemCPlayres.Amount(clsItemCPlayres.getIndexFromID("I001")))
            Assert.True(clsUnitPlayres.getIndexFromID("U002") > 0)
            .DrawForm2()
            Assert.Equal("Narration", .lblNarration.Text)
            ' The EN line names no next part: back to the title, the part marked as read.
            .DrawForm2()
            Assert.Equal(FormWindowState.Maximized, Forms.frmTitle.WindowState)
            Assert.True(clsReadedScriptFileList.Data.Contains(Drama("1")))
        End With
    End Sub

    <Fact>
    Public Sub SelectButtonAndMovieLeadToTheNextPart()
        Dim SelectFile As String = MakeScriptFileName("SE", "1", "1", "2")
        WriteScript(PATH_DRAMA_SCRIPT & Drama("1"), DramaLine("EN", F.NEXT_FORM, "SE", F.NEXT_SCRIPT_FILE, SelectFile))
        WriteScript(PATH_SELECT_SCRIPT & SelectFile,
                    "FO" & vbTab & vbTab & vbTab,
                    String.Join(vbTab, "BU", "", "", "", "", "", "", "", "", "To the movie", "DO", Drama("3"), "movie.avi"))
        WriteScript(PATH_DRAMA_SCRIPT & Drama("3"), DramaLine("TI"), DramaLine("EN"))
        Forms.frmTitle.btnNewGame.PerformClick()
        WaitFor(Function() Forms.frmSelect.WindowState = FormWindowState.Maximized)
        Assert.Equal("To the movie", Forms.frmSelect.btn0.Text)
        Assert.False(Forms.frmSelect.btn1.Visible)
        Forms.frmSelect.btn0.PerformClick()
        WaitFor(Function() Forms.frmVideo2.WindowState = FormWindowState.Maximized)
        Forms.frmVideo2.GetType().GetMethod("lblSkipMovie_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(Forms.frmVideo2, {Nothing, EventArgs.Empty})
        WaitFor(Function() Forms.frmDrama.WindowState = FormWindowState.Maximized)
        Assert.Equal(Drama("3"), sNextScriptFile)
        Forms.frmDrama.DrawForm2()
        Forms.frmDrama.DrawForm2()
        Assert.Equal(FormWindowState.Maximized, Forms.frmTitle.WindowState)
    End Sub

    <Fact>
    Public Sub AddAmountClampsAtZeroAndRefusesAnUnknownID()
        Dim Items As New clsItemC(PATH_FILE_INIT & FILE_ITEM_C_PLAYRES)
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
        Assert.Equal(1, Units.getLastIndex())
        Assert.Equal("Bob", Units.Name(Units.getIndexFromID("U002")))
    End Sub
End Class
