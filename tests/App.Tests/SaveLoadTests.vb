''' <summary>
''' Checks that a save slot brings back the play state and that the settings screen keeps its
''' limits. A test saves through frmSaveLoad.SaveFiles, changes money, items and the line, then
''' loads through the screen and expects the saved values back. StatusOf reads the first line of a
''' slot's status file, split on tabs.
''' </summary>
<Collection("UI")>
Public Class SaveLoadTests
    Inherits ProgramTest

    Private Function StatusOf(ByVal Slot As Integer) As String()
        Return Split(IO.File.ReadAllLines(aryPATH_FILE_SAVED(Slot) & FILE_SYSTEM_STATUS)(0), vbTab)
    End Function

    <Fact>
    Public Sub ASaveLoadsBackTheMoneyTheItemsAndTheLine()
        Dim Script As String = MakeScriptFileName("DO", "2", "1", "1")
        WriteScript(PATH_DRAMA_SCRIPT & Script, DramaLine("NA", Column.TXT, "one"), DramaLine("NA", Column.TXT, "two"),
                    DramaLine("NA", Column.TXT, "three"), DramaLine("EN"))
        sNextScriptFile = Script
        Forms.frmDrama.FormLoad2(Nothing, "0", False)
        Forms.frmDrama.DrawForm2()
        ' Saved after the first step, with "1" as the line; loading later shows "two", the second
        ' narration line.
        Forms.frmSaveLoad.SaveFiles(aryPATH_FILE_SAVED(1), "DO", sNextScriptFile, "1")
        Dim Money As Long = clsMoneyPlayres.Money
        Dim Amount As String = clsItemCPlayres.Amount(clsItemCPlayres.getIndexFromID("I001"))
        ' Everything changed after the save must be undone by the load.
        Forms.frmDrama.DrawForm2()
        clsMoneyPlayres.Money += 100
        clsItemCPlayres.AddAmount("I001", "5")
        Assert.Equal("three", Forms.frmDrama.lblNarration.Text)

        With Forms.frmSaveLoad
            ' With the save button off, the screen opens for loading, with slot 1 focused.
            .parameterShowBtnSave = False
            .Show()
            Assert.Equal("1", .lv_List.FocusedItem.Text)
            .btnLoad.PerformClick()
        End With
        WaitFor(Function() Forms.frmDrama.WindowState = FormWindowState.Maximized)
        Assert.Equal("two", Forms.frmDrama.lblNarration.Text)
        Assert.Equal(Money, clsMoneyPlayres.Money)
        Assert.Equal(Amount, clsItemCPlayres.Amount(clsItemCPlayres.getIndexFromID("I001")))
    End Sub

    <Fact>
    Public Sub PlayTimeAddsUpAcrossSaves()
        IO.File.WriteAllText(aryPATH_FILE_SAVED(2) & FILE_SYSTEM_STATUS, "01:59:58" & vbTab & vbNewLine)
        ' 01:59:58 stored plus 5 seconds played gives 02:00:03, so the sum must carry across the
        ' hour.
        datetimeStart = Now.AddSeconds(-5)
        Forms.frmSaveLoad.SaveFiles(aryPATH_FILE_SAVED(2), "SE", "x.txt")
        Assert.Equal("02:00:03", StatusOf(2)(0))
        ' Field 4 holds the screen name taken from the terms table, because the save was made from
        ' SE.
        Assert.Equal(clsMasterConvertTerms.Data("frmSaveLoad_Select"), StatusOf(2)(4))
    End Sub

    <Fact>
    Public Sub SettingsSetTheAutoWaitNeverUnderOneSecond()
        With Forms.frmConf
            .Show()
            ' One step up, then ten down, goes far below one second, yet both the timer and the
            ' stored setting stop at one second.
            .btnUp.PerformClick()
            For i As Integer = 1 To 10
                .btnDown.PerformClick()
            Next
            .Close()
        End With
        Assert.Equal(1000, Forms.frmDrama.Timer1.Interval)
        Assert.Equal("1", clsSystemInit.Data("SecondsAuto"))
    End Sub
End Class
