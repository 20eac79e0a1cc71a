''' <summary>
''' Drives the creator's editors for the title, save/load captions, settings, bubble, note and
''' narration layouts, and the menu. Each test sets their boxes, clicks their buttons and then
''' checks the master text files and the game screens they preview. Answering runs an action while a
''' timer answers the modal dialogs it opens. Line finds a master file's row by its leading key, and
''' Choose selects a list row as a click would. Tests that write a master do their work inside
''' Keeping on that file's path, and a test that changes in-memory settings sets them back itself
''' afterwards.
''' </summary>
<Collection("UI")>
Public Class CreatorTests
    Inherits ProgramTest

    ''' <summary>
    ''' Runs Act while a timer gives every modal dialog it opens (message boxes, the font and
    ''' colour dialogs) the answer, so that none blocks the test.
    ''' </summary>
    Private Sub Answering(ByVal Answer As DialogResult, ByVal Act As Action)
        ' The timer ticks every 300 ms on the UI thread, while the modal dialog's message loop
        ' runs.
        Dim Answerer As New Timer With {.Interval = 300}
        AddHandler Answerer.Tick, Sub()
                               For Each Dialog As Form In Application.OpenForms
                                   ' Setting DialogResult on a modal form closes it, and the
                                   ' blocked call returns. Exit For answers one dialog per tick
                                   ' and stops iterating a collection that the closing form
                                   ' changes.
                                   If Dialog.Modal Then Dialog.DialogResult = Answer : Exit For
                               Next
                           End Sub
        Answerer.Start()
        Try
            Act()
        Finally
            ' The timer is disposed in Finally so it stops even when Act throws, and cannot answer
            ' dialogs from later tests.
            Answerer.Dispose()
        End Try
    End Sub

    Private Function Line(ByVal Path As String, ByVal Key As String) As String
        ' The tab after the key stops "009" from matching a longer key such as "0090". With no
        ' match the result is Nothing, which the delete checks rely on.
        Return IO.File.ReadAllLines(Path).FirstOrDefault(Function(L) L.StartsWith(Key & vbTab))
    End Function

    ''' <summary>Clicks the list's row for the ID, as a user does.</summary>
    Private Sub Choose(ByVal List As ListView, ByVal ID As String)
        ' Row text is trimmed before comparing, so a padded ID still matches.
        Dim Row As ListViewItem = List.Items.Cast(Of ListViewItem).First(Function(R) Trim(R.Text) = ID)
        Row.Focused = True
        Row.Selected = True
    End Sub

    <Fact>
    Public Sub TitleEditorPreviewsAndWritesTheTitleScript()
        Keeping(PATH_MASTER & "TitleScript.txt",
            Sub()
                With Forms.C_frmTitle
                    .Show()
                    ' The box opens with the text already loaded into clsTitleScript.
                    Assert.Equal(clsTitleScript.Data("TextLoad"), .txtTextLoad.Text)
                    .txtTextNewGame.Text = "Start Story"
                    ' Prev pushes the boxes onto the title screen without touching the file.
                    .btnPrev.PerformClick()
                    Assert.Equal("Start Story", Forms.frmTitle.btnNewGame.Text)
                    ' Add writes the boxes to TitleScript.txt. The Load text set after it is
                    ' therefore previewed only.
                    .btnAdd.PerformClick()
                    .txtTextLoad.Text = "Not registered"
                    .btnPrev.PerformClick()
                    .btnClose.PerformClick()
                End With
                Assert.Equal("TextNewGame" & vbTab & "Start Story", Line(PATH_MASTER & "TitleScript.txt", "TextNewGame"))
                ' Closing drops the preview that was not registered.
                Assert.Equal("Load", Forms.frmTitle.btnLoad.Text)
                ' Closing the title editor goes back to the creator's menu.
                Assert.True(Forms.C_frmMenu.Visible)
                ' The in-memory title text is put back and the title screen reloaded, so later
                ' tests see the default captions.
                clsTitleScript.Data("TextNewGame") = "New Game"
                Forms.frmTitle.FormLoad2()
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveLoadEditorWritesTheCaptionAndItsPreviewNeitherSavesNorLoads()
        ' The status's second field is far in the future, which makes slot 3 the newest save.
        Dim Status As String = "00:00:05" & vbTab & "2099/01/01 00:00:00" & vbTab & vbTab & vbTab & "x" & vbTab & "DO" & vbTab & "gone.txt" & vbTab & "0"
        IO.File.WriteAllText(aryPATH_FILE_SAVED(3) & FILE_SYSTEM_STATUS, Status & vbNewLine)
        Keeping(FILE_SAVE_LOAD_SCRIPT,
            Sub()
                With Forms.C_frmSaveLoad
                    .Show()
                    .txtTextButtonClose.Text = "Back"
                    .txtSEButtonLoad.Text = "load.wav"
                    .btnAdd.PerformClick()
                    ' The ButtonClose row keeps its text in field 9, with fields 1 to 8 empty.
                    Assert.Equal(New String() {"ButtonClose", "", "", "", "", "", "", "", "", "Back"},
                                 Split(Line(FILE_SAVE_LOAD_SCRIPT, "ButtonClose"), vbTab))
                    ' The sound for a button sits in field 3 of its row.
                    Assert.Equal("load.wav", Split(Line(FILE_SAVE_LOAD_SCRIPT, "ButtonLoad"), vbTab)(3))
                    .btnPrev.PerformClick()
                    Dim Preview As frmSaveLoad = Forms.frmSaveLoad
                    Assert.Equal("Back", Preview.btnClose.Text)
                    ' The newest slot, 3, is chosen; Load stays on this window and Save writes nothing.
                    Assert.Equal("3", Preview.lv_List.FocusedItem.Text)
                    Preview.btnLoad.PerformClick()
                    Preview.btnSave.PerformClick()
                    Assert.True(Preview.Visible)
                    ' The slot's status line is byte for byte what the test wrote, so the
                    ' preview's Save wrote nothing.
                    Assert.Equal(Status, IO.File.ReadAllLines(aryPATH_FILE_SAVED(3) & FILE_SYSTEM_STATUS)(0))
                    .btnClose.PerformClick()
                    ' Closing the editor disposes the preview it opened.
                    Assert.True(Preview.IsDisposed)
                End With
            End Sub)
        ' The slot file is removed so no later test finds this save.
        IO.File.Delete(aryPATH_FILE_SAVED(3) & FILE_SYSTEM_STATUS)
    End Sub

    <Fact>
    Public Sub SettingsWriteTheFontAndMenuColourToSystemInit()
        ' The default font is remembered so it can be set back at the end.
        Dim FontBefore As Drawing.Font = getDefaulFont()
        Keeping(PATH_MASTER & "SystemInit.txt",
            Sub()
                Dim Chosen As Drawing.Font = Nothing
                With Forms.C_frmConf
                    .Show()
                    ' The colour is preset, so answering OK to the colour dialog returns red.
                    .ColorDialog1.Color = Drawing.Color.Red
                    Answering(DialogResult.OK, Sub() .btnFont.PerformClick())
                    ' The font dialog lives on the menu form, and its Font is what OK chose.
                    Chosen = Forms.C_frmMenu.fd.Font
                    Answering(DialogResult.OK, Sub() .btnColor.PerformClick())
                    .btnClose.PerformClick()
                End With
                Assert.Equal("Font" & vbTab & Chosen.Name, Line(PATH_MASTER & "SystemInit.txt", "Font"))
                Assert.Equal("FontSize" & vbTab & Chosen.Size, Line(PATH_MASTER & "SystemInit.txt", "FontSize"))
                ' The menu colour is stored as its ARGB integer.
                Assert.Equal("MenuTextColor" & vbTab & Drawing.Color.Red.ToArgb(), Line(PATH_MASTER & "SystemInit.txt", "MenuTextColor"))
                ' The screens take the default font from here.
                Assert.Equal(Chosen.Size, getDefaulFont().Size)
                Assert.Equal(Chosen.Name, getDefaulFont().Name)
            End Sub)
        ' After Keeping, the settings are read again from SystemInit.txt and the earlier default
        ' font is set back.
        clsSystemInit = New clsMaster(PATH_MASTER & "SystemInit.txt")
        setDefaulFont(FontBefore.Name, FontBefore.Size)
    End Sub

    <Fact>
    Public Sub BubbleLayoutsAreAddedUpdatedAndDeletedWithTheirPreview()
        Dim Path As String = PATH_MASTER & "MasterConfVoice.txt"
        Keeping(Path,
            Sub()
                With Forms.C_frmFukidasi
                    .Show()
                    ' The ID is typed with a leading space, yet the row is found as "009", so the
                    ' editor trims IDs.
                    .txtID.Text = " 009"
                    .txtLocationFukidasiX.Text = "123"
                    ' Typing an X moves the bubble on the drama screen at once, before anything is
                    ' saved.
                    Assert.Equal(123, Forms.frmDrama.lblFukidasi.Left)
                    .btnAdd.PerformClick()
                    ' Field 5 of a bubble row holds the X position.
                    Assert.Equal("123", Split(Line(Path, "009"), vbTab)(5))
                    .txtLocationFukidasiX.Text = "124"
                    ' Adding an existing ID replaces its row rather than adding a second one, and
                    ' updates the loaded master too.
                    .btnAdd.PerformClick()
                    Assert.Equal("124", Split(Line(Path, "009"), vbTab)(5))
                    Assert.Equal("124", clsMasterConfVoice.LocationFukidasiX("009"))
                    ' Choosing another row and coming back reloads the boxes from the stored row.
                    Choose(.lv_List, "001")
                    Choose(.lv_List, "009")
                    Assert.Equal("124", .txtLocationFukidasiX.Text)
                    .btnDel.PerformClick()
                    Assert.Null(Line(Path, "009"))
                    ' Delete removes only the chosen row.
                    Assert.NotNull(Line(Path, "001"))
                    .btnClose.PerformClick()
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub NoteLayoutsAreWrittenAndPreviewedOnTheSelectScreen()
        Dim Path As String = PATH_MASTER & "MasterConfNote.txt"
        Keeping(Path,
            Sub()
                ' Kind 1 makes the editor work on note layouts, previewed on the select screen.
                Forms.C_frmNoteNarration.parameterKbn = 1
                With Forms.C_frmNoteNarration
                    .Show()
                    .txtID.Text = " 009"
                    .txtLocationX.Text = "77"
                    Assert.Equal(77, Forms.frmSelect.lblNote.Left)
                    .btnAdd.PerformClick()
                    ' The row reads ID, two blanks, X, Y, then 400 and 250. The fields not typed
                    ' keep the boxes' starting values.
                    Assert.Equal("009" & vbTab & vbTab & vbTab & "77" & vbTab & "570" & vbTab & "400" & vbTab & "250", Line(Path, "009"))
                    .txtWidth.Text = "300"
                    .btnAdd.PerformClick()
                    ' Field 5 holds the width.
                    Assert.Equal("300", Split(Line(Path, "009"), vbTab)(5))
                    Choose(.lv_List, "001")
                    Choose(.lv_List, "009")
                    Assert.Equal("300", .txtWidth.Text)
                    .btnDel.PerformClick()
                    Assert.Null(Line(Path, "009"))
                    .Button1.PerformClick()
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub NoteArrowsOnAnEmptyBoxStepFromZero()
        Forms.C_frmNoteNarration.parameterKbn = 1
        With Forms.C_frmNoteNarration
            .Show()
            ' Empty boxes count as 0, so Up takes Y to −1 and Right takes X to 1.
            .txtLocationX.Text = ""
            .txtLocationY.Text = ""
            .btnUp.PerformClick()
            .btnRight.PerformClick()
            Assert.Equal({"1", "-1"}, {.txtLocationX.Text, .txtLocationY.Text})
            .Button1.PerformClick()
        End With
    End Sub

    <Fact>
    Public Sub NarrationLayoutsAreWrittenAndPreviewedOnTheNarrationPreview()
        Dim Path As String = PATH_MASTER & "MasterConfNarration.txt"
        Keeping(Path,
            Sub()
                ' Kind 2 makes the editor work on narration layouts, previewed on C_frmNarration.
                Forms.C_frmNoteNarration.parameterKbn = 2
                With Forms.C_frmNoteNarration
                    .Show()
                    .txtID.Text = "009"
                    .txtLocationY.Text = "88"
                    Assert.Equal(88, Forms.C_frmNarration.lblNarration.Top)
                    .btnAdd.PerformClick()
                    Assert.Equal("009" & vbTab & vbTab & vbTab & "246" & vbTab & "88" & vbTab & "516" & vbTab & "334", Line(Path, "009"))
                    .btnDel.PerformClick()
                    Assert.Null(Line(Path, "009"))
                    .Button1.PerformClick()
                End With
                ' Button1 closes the editor and hides the narration preview with it.
                Assert.False(Forms.C_frmNarration.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub MenuDeletesTheSaveDataAndClearsTheReadRecords()
        ' A slot-4 save and an auto-saved money file give the delete something to remove.
        IO.File.WriteAllText(aryPATH_FILE_SAVED(4) & FILE_SYSTEM_STATUS, "x" & vbNewLine)
        IO.File.WriteAllText(PATH_FILE_SAVED_AUTO & FILE_MONEY, "1" & vbNewLine)
        ' One script is marked as read so the clear has something to empty.
        clsReadedScriptFileList.Data("Scenario0009_0001_01_DramaScript.txt") = ""
        With Forms.C_frmMenu
            .Show()
            Answering(DialogResult.OK, Sub() .btnDelSaveData.PerformClick())
            Answering(DialogResult.OK, Sub() .btnClearReaded.PerformClick())
        End With
        Assert.False(IO.File.Exists(aryPATH_FILE_SAVED(4) & FILE_SYSTEM_STATUS))
        Assert.False(IO.File.Exists(PATH_FILE_SAVED_AUTO & FILE_MONEY))
        Assert.Equal(0, clsReadedScriptFileList.Data.Count)
        ' Clearing empties both the in-memory list and its file.
        Assert.Equal("", IO.File.ReadAllText(PATH_MASTER & "ReadedScriptFileList.txt"))
    End Sub
End Class
