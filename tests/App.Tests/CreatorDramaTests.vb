''' <summary>
''' Exercises the drama-script editor that the scenario screen opens for a part, and checks what it
''' writes to disk when it closes. OpenPart shows the scenario screen for scenario 9, episode 1,
''' selects the first part and clicks Drama. Each test then edits lines, endings or picked IDs and
''' closes the editor, which writes the part's file. Fields splits a written line at tabs so the
''' Column constants pick out its fields. The tests that open the scenario screen close it
''' themselves at the end.
''' </summary>
<Collection("UI")>
Public Class CreatorDramaTests
    Inherits ProgramTest

    ''' <summary>
    ''' This is the full path of part 1's drama file, the file the editor writes for the first row.
    ''' </summary>
    Private ReadOnly Part As String = PATH_DRAMA_SCRIPT & MakeScriptFileName("DO", "9", "1", "1")

    ''' <summary>Opens scenario 9, episode 1, part 1 in the editor, as the scenario screen does.</summary>
    Private Function OpenPart() As C_frmDrama
        With Forms.C_frmScenarioMain
            ' The screen takes four-digit, zero-padded numbers.
            .parameterScenario = "0009"
            .parameterEpisode = "0001"
            .Show()
            .lv_List.Items(0).Selected = True
            .btnDrama.PerformClick()
        End With
        ' DoEvents lets the editor finish showing and loading before the test touches its
        ' controls.
        Application.DoEvents()
        Return Forms.C_frmDrama
    End Function

    Private Function Fields(ByVal Line As String) As String()
        Return Split(Line, vbTab)
    End Function

    <Fact>
    Public Sub TheEditorAddsInsertsUpdatesDeletesAndWritesThePartWithItsEndLineOnClosing()
        ' Deleting the file makes the editor start from an empty part.
        IO.File.Delete(Part)
        With OpenPart()
            .kbnVO.Checked = True
            .txtName.Text = "Alice"
            For Each Txt As String In {"A", "C", "D"}
                .txtTxt.Text = Txt
                .btnAddLast.PerformClick()
            Next
            ' Lines count from 0, and inserting places the new line after the given one: A, C, D
            ' becomes A, B, C, D.
            .txtInsLine.Text = "0"
            .txtTxt.Text = "B"
            .btnInsert.PerformClick()
            .lblUpdLine.Text = "3"
            .kbnNA.Checked = True
            .txtTxt.Text = "N"
            .btnUpd.PerformClick()
            .lblDelLine.Text = "2"
            .btnDel.PerformClick()
            Assert.Equal(3, .lv_List.Items.Count)
            ' The file is written only when the editor closes, and closing appends the end line.
            .Close()
        End With
        Dim Lines() As String = IO.File.ReadAllLines(Part)
        Assert.Equal({"VO A", "VO B", "NA N"}, Lines.Take(3).Select(Function(L) Fields(L)(Column.KBN) & " " & Fields(L)(Column.TXT)))
        Assert.Equal("Alice", Fields(Lines(0))(Column.NAME))
        ' The end line leads to the next part, part 2 in novel mode.
        Assert.Equal(4, Lines.Length)
        ' An end line carries 56 fields, many times more than the edited lines use.
        Assert.Equal(56, Fields(Lines(3)).Length)
        Assert.Equal({"EN", "DO", MakeScriptFileName("DO", "9", "1", "2")}, {Fields(Lines(3))(Column.KBN), Fields(Lines(3))(Column.NEXT_FORM), Fields(Lines(3))(Column.NEXT_SCRIPT_FILE)})
        ' The scenario screen, redrawn on closing, marks the part as made.
        Assert.Equal("○", Forms.C_frmScenarioMain.lv_List.Items(0).SubItems(1).Text)
        Forms.C_frmScenarioMain.Close()
    End Sub

    <Fact>
    Public Sub GoOtherAndEndGameAreWrittenOnClosingAndReadBackOnOpening()
        ' An end line with no next form is read back as End Game.
        WriteScript(Part, DramaLine("TI"), DramaLine("EN"))
        Dim SelectPart As String = MakeScriptFileName("SE", "2", "3", "2")
        With OpenPart()
            Assert.True(.chkEndGame.Checked)
            .chkGoOther.Checked = True
            .txtGoOtherScenario.Text = "2"
            .txtGoOtherEpisode.Text = "3"
            ' The entry starting with SE02 is the select form's part 2, which, with scenario 2 and
            ' episode 3, gives SelectPart.
            .cmbGoOther.SelectedIndex = .cmbGoOther.FindString("SE02")
            .Close()
        End With
        ' With empty fields dropped, the file is the title line, then the end line with form SE
        ' and file SelectPart.
        Assert.Equal({"TI", "EN" & vbTab & "SE" & vbTab & SelectPart}, IO.File.ReadAllLines(Part).Select(Function(L) String.Join(vbTab, Fields(L).Where(Function(s) s <> ""))))
        ' Opened and closed again unchanged, the part keeps its go-other target.
        With OpenPart()
            Assert.True(.chkGoOther.Checked)
            Assert.False(.chkEndGame.Checked)
            .Close()
        End With
        Assert.Equal(SelectPart, Fields(IO.File.ReadAllLines(Part)(1))(Column.NEXT_SCRIPT_FILE))
        With OpenPart()
            .chkEndGame.Checked = True
            Assert.False(.chkGoOther.Checked)
            .Close()
        End With
        Dim EndLine() As String = Fields(IO.File.ReadAllLines(Part)(1))
        ' End Game clears both the next form and the next file of the end line.
        Assert.Equal({"EN", "", ""}, {EndLine(Column.KBN), EndLine(Column.NEXT_FORM), EndLine(Column.NEXT_SCRIPT_FILE)})
        Forms.C_frmScenarioMain.Close()
    End Sub

    <Fact>
    Public Sub ThePickerListsEachMasterTheEditorHandsItAndFillsItsLabels()
        ' A part holding only its end line is enough for the editor to open.
        WriteScript(Part, DramaLine("EN"))
        Dim Editor As C_frmDrama = OpenPart()
        ' A key/value master, bubble layouts, narration layouts, units, skills, consumable and
        ' equipment items (no slot given).
        For Each Picker In {Tuple.Create("btnChangeSex_Click", Editor.lblChangeSexID, Editor.lblChangeSexData),
                           Tuple.Create("btnConfVoiceID_Click", Editor.lblConfVoiceID, Editor.lblConfVoiceIDName),
                           Tuple.Create("btnConfNoteID_Click", Editor.lblConfNoteID, Editor.lblConfNoteIDName),
                           Tuple.Create("btnChangeUnitID_Click", Editor.lblChangeUnitID, Editor.lblChangeUnitName),
                           Tuple.Create("btnMatterAttackID_Click", Editor.lblMatterAttackID, Editor.lblMatterAttackName),
                           Tuple.Create("btnAddItemC_Click", Editor.lblAddItemCID, Editor.lblAddItemCName),
                           Tuple.Create("btnAddItemE_Click", Editor.lblAddItemEID, Editor.lblAddItemEName)}
            ' Most buttons sit on tabs not shown, where PerformClick does nothing: their handlers run.
            GetType(C_frmDrama).GetMethod(Picker.Item1, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                .Invoke(Editor, {Nothing, EventArgs.Empty})
            ' Each handler opens the shared master list, filled from the master that this picker
            ' hands it.
            With Forms.C_frmMasterList
                Assert.NotEqual(0, .lv_List.Items.Count)
                Dim Row As ListViewItem = .lv_List.Items(.lv_List.Items.Count - 1)
                ' The row is focused as well as selected, as a click does both, before Button1
                ' confirms the choice.
                Row.Focused = True
                Row.Selected = True
                .Button1.PerformClick()
                ' The row's ID goes to the picker's first label and its second column to the
                ' second label.
                Assert.Equal(Row.Text, Picker.Item2.Text)
                Assert.Equal(Row.SubItems(1).Text, Picker.Item3.Text)
                Assert.NotEqual("", Picker.Item2.Text)
            End With
        Next
        Assert.Equal("E002", Editor.lblAddItemEID.Text)
        Editor.Close()
        Forms.C_frmScenarioMain.Close()
    End Sub

    <Fact>
    Public Sub TheColourPickerListsTheColoursTheGameKnowsAndWritesTheChosenOne()
        WriteScript(Part, DramaLine("EN"))
        Dim Editor As C_frmDrama = OpenPart()
        Editor.btnTextColor.PerformClick()
        With Forms.C_frmColor
            Dim Names = .lv_List.Items.Cast(Of ListViewItem).Select(Function(Item) Item.Text).ToArray()
            Assert.Equal(11, Names.Length)
            ' Black is left out of the count, so the list may hold a name that GetColor turns into
            ' Black. The remaining names must give ten different colours.
            Assert.Equal(10, Names.Select(Function(Name) GetColor(Name)).Where(Function(C) C <> Drawing.Color.Black).Distinct().Count())
            .lv_List.Items(Array.IndexOf(Names, "Purple")).Selected = True
            .Button1.PerformClick()
            ' Confirming closes the colour form and disposes it.
            Assert.True(.IsDisposed)
        End With
        ' The editor stores the colour's name, not its value.
        Assert.Equal("Purple", Editor.lblTextColor.Text)
        Editor.Close()
        Forms.C_frmScenarioMain.Close()
    End Sub

    <Fact>
    Public Sub SelectFileKeepsTheBareNameOfTheChosenFile()
        ' An empty file is enough for the dialog to accept it.
        IO.File.WriteAllText(PATH_FACE & "face.gif", "")
        Dim Target As New Label
        ' The file dialog is answered as the author would: the file's whole path typed, then Open.
        Dim Answer As New Timer With {.Interval = 300}
        AddHandler Answer.Tick, Sub()
                                    ' The open forms are copied first, because answering the
                                    ' dialog closes it and changes the collection.
                                    For Each Dialog As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                        If Dialog.Modal Then
                                            ' The timer stops before acting so that no second tick
                                            ' answers again while the dialog closes.
                                            Answer.Stop()
                                            Dim All = Dialog.Controls.Cast(Of Control)
                                            ' The file-name box is taken to be the first ComboBox
                                            ' whose text is empty. It gets the full path.
                                            All.Where(Function(C) C.GetType() Is GetType(ComboBox)).First(Function(C) C.Text = "").Text = PATH_FACE & "face.gif"
                                            All.OfType(Of Button).First(Function(B) B.Text = "Open").PerformClick()
                                        End If
                                    Next
                                End Sub
        Answer.Start()
        SelectFile(PATH_FACE, Target)
        ' The label keeps only the file name, without PATH_FACE.
        Assert.Equal("face.gif", Target.Text)
    End Sub
End Class
