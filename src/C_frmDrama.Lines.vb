' Edits the lines of one drama script file, chosen by scenario, episode and part number, as
' tab-separated lines held by clsDramaScriptFile. Load builds the path, creates the file when it
' is absent, reads it, turns its last line back into the end-of-part controls and then drops that
' line from memory. Add keeps its change in memory, while insert and delete write the file and
' reread it before the list is redrawn. On closing, a fresh end line pointing at the chosen next
' part is appended, the file is written and the scenario main form reloads.
Namespace SimuTukuReru
Partial Public Class C_frmDrama

    ''' <summary>
    ''' Builds the closing "EN" line from three sources and appends it; since Load always drops the
    ''' last line, each open-and-close cycle leaves exactly one end line at the bottom.
    ''' </summary>
    Private Sub C_frmDrama_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim sGoOtherKbn As String
        Dim sGoOtherNo As String
        If cmbGoOther.SelectedIndex >= 0 Then
            ' Items look like "DO01:ドラマパート1", so splitting on ":" and taking characters 0-1 and
            ' 2-3 of "DO01" gives kind "DO" and part "01".
            Dim sWk() As String = Split(cmbGoOther.Items(cmbGoOther.SelectedIndex), ":")
            Dim sOne As String = sWk(0)
            sGoOtherKbn = sOne.Substring(0, 2)
            sGoOtherNo = sOne.Substring(2, 2)
        Else
            ' With no item selected the kind falls back to "DO" and the part to "1".
            sGoOtherKbn = "DO"
            sGoOtherNo = "1"
        End If
        Dim sGoOtherScenario As String
        Dim sGoOtherEpisode As String
        Dim sWork As String = txtGoOtherScenario.Text
        ' Scenario and episode must be numbers from 1 to 99; "abc", "0" or "150" all become "1",
        ' while "7" is kept as typed, without padding.
        If Not isNum(sWork) Then
            sGoOtherScenario = "1"
        Else
            If toNum(sWork) < 1 Or toNum(sWork) > 99 Then
                sGoOtherScenario = "1"
            Else
                sGoOtherScenario = sWork
            End If
        End If
        sWork = txtGoOtherEpisode.Text
        If Not isNum(sWork) Then
            sGoOtherEpisode = "1"
        Else
            If toNum(sWork) < 1 Or toNum(sWork) > 99 Then
                sGoOtherEpisode = "1"
            Else
                sGoOtherEpisode = sWork
            End If
        End If
        With oScriptFile
            Dim sOneScriptLine As String
            sOneScriptLine = ""
            ' Field 0 holds the kind; the twelve tabs that follow leave fields 1-12 empty, so the
            ' next-part kind and file land in fields 13 and 14, the same positions MakeLine leaves
            ' empty for ordinary lines.
            sOneScriptLine = sOneScriptLine & "EN" & vbTab       '処理区分
            sOneScriptLine = sOneScriptLine & vbTab   'BGI
            sOneScriptLine = sOneScriptLine & vbTab   '前景画像
            sOneScriptLine = sOneScriptLine & vbTab   'BGM
            sOneScriptLine = sOneScriptLine & vbTab   'SE
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab   '顔
            sOneScriptLine = sOneScriptLine & vbTab   '名前
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            ' End game wins over go-other: with both boxes ticked, fields 13 and 14 stay empty,
            ' and Load reads an empty field 14 back as end game.
            If chkEndGame.Checked Then
                sOneScriptLine = sOneScriptLine & vbTab
                sOneScriptLine = sOneScriptLine & vbTab
            ElseIf chkGoOther.Checked Then
                sOneScriptLine = sOneScriptLine & sGoOtherKbn & vbTab
                sOneScriptLine = sOneScriptLine & MakeScriptFileName(sGoOtherKbn, sGoOtherScenario, sGoOtherEpisode, sGoOtherNo) & vbTab
            Else
                ' Otherwise the default next part is used, as shown by DrowNext when the form
                ' loaded.
                sOneScriptLine = sOneScriptLine & lblNextForm.Text & vbTab
                sOneScriptLine = sOneScriptLine & lblNextScriptFile.Text & vbTab
            End If
            ' After the animation in field 15, the run of tabs leaves fields 16-51 empty, so the
            ' text color falls in field 52, as in MakeLine.
            sOneScriptLine = sOneScriptLine & lblNextAnime.Text & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & lblTextColor.Text & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & vbTab
            sOneScriptLine = sOneScriptLine & ""
            ' The end line goes after every line still in memory, including those added but never
            ' written.
            .LastIndex = .LastIndex + 1
            .Line(.LastIndex) = sOneScriptLine
        End With
        ' The file is written before the main form reloads, so subLoad sees the new end line.
        oScriptFile.Write(sPathFile)
        C_frmScenarioMain.subLoad()
    End Sub

    ''' <summary>
    ''' Loading order matters: the labels must be set before the path is built, and the file must be
    ''' read before the end-of-part controls, the list and the next-part labels are filled.
    ''' </summary>
    Private Sub C_frmDrama_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblScenario.Text = Pad0(parameterScenario, 4)
        lblEpisode.Text = Pad0(parameterEpisode, 4)
        lblNo.Text = Pad0(parameterNo, 2)
        ' The label texts come from Pad0 with widths 4, 4 and 2, and those same padded texts are
        ' reused by getNext when it builds the default next file name.
        sPathFile = PATH_DRAMA_SCRIPT & "Scenario" & lblScenario.Text & "_" & lblEpisode.Text & "_" & lblNo.Text & "_DramaScript.txt"

        lv_List.View = View.Details
        lv_List.HideSelection = False
        lv_List.FullRowSelect = True
        lv_List.CheckBoxes = False
        lv_List.HeaderStyle = ColumnHeaderStyle.Nonclickable
        lv_List.Columns.Add("行番号", 50, HorizontalAlignment.Left)
        lv_List.Columns.Add("区分", 40, HorizontalAlignment.Left)
        lv_List.Columns.Add("名前", 100, HorizontalAlignment.Left)
        lv_List.Columns.Add("セリフ or ナレーション", 400, HorizontalAlignment.Left)

        ' CA01 is only listed outside novel mode, so an item's position changes with the mode;
        ' that is why the code finds and reads items by their code rather than by their index.
        cmbGoOther.DropDownStyle = ComboBoxStyle.DropDownList
        cmbGoOther.Items.Add("DO01:ドラマパート1")
        cmbGoOther.Items.Add("SE01:シナリオ選択パート1")
        cmbGoOther.Items.Add("DO02:ドラマパート2")
        If SIMU_TAK_NOVEL = False Then
            cmbGoOther.Items.Add("CA01:キャンプパート")
        End If
        cmbGoOther.Items.Add("DO03:ドラマパート3")
        cmbGoOther.Items.Add("SE02:シナリオ選択パート2")
        cmbGoOther.Items.Add("DO04:ドラマパート4")
        cmbGoOther.Items.Add("DO05:ドラマパート5")
        cmbGoOther.Items.Add("SE03:シナリオ選択パート3")
        cmbGoOther.Items.Add("DO06:ドラマパート6")

        ' Dir returns an empty string for a missing path; an empty file is then created so the
        ' file exists before clsDramaScriptFile reads it.
        If Dir(sPathFile) = "" Then
            Dim iFileNo As Integer = FreeFile()
            FileOpen(iFileNo, sPathFile, OpenMode.Output)
            Print(iFileNo, "")
            FileClose(iFileNo)
        End If

        oScriptFile = New clsDramaScriptFile(sPathFile, MAX_LINE_ON_DRAMA_SCRIPT_FILE)
        With oScriptFile
            ' A LastIndex below 0 means no lines were read, so the end-of-part controls keep their
            ' defaults.
            If .LastIndex >= 0 Then
                ' Only the last line is inspected, since it is the end line appended on the
                ' previous close.
                Dim sBuf As String = Split(.Line(.LastIndex), vbTab)(clsDramaScriptFile.NEXT_SCRIPT_FILE)
                If sBuf = "" Then
                    chkEndGame.Checked = True
                End If
                Dim sNextForm As String = ""
                Dim sNextScriptFile As String = ""
                getNext(sNextForm, sNextScriptFile)
                ' An empty field means end game, and a field equal to the default next file means
                ' the default path; anything else is treated as a jump and unpacked into the
                ' go-other controls.
                If sBuf = "" Or sBuf = sNextScriptFile Then
                Else
                    chkGoOther.Checked = True
                    Dim sGoOtherNo As String = GetNoFromScriptFile(sBuf)
                    Dim sGoOtherKbn As String = GetKbnFromScriptFile(sBuf)
                    txtGoOtherScenario.Text = GetScenarioFromScriptFile(sBuf)
                    txtGoOtherEpisode.Text = GetEpisodeFromScriptFile(sBuf)
                    With cmbGoOther
                        For i As Integer = 0 To .Items.Count - 1
                            Dim sWk() As String = Split(.Items(i), ":")
                            Dim sOne As String = sWk(0)
                            ' The kind and part taken from the file name are joined, for example
                            ' "SE" and "02" into "SE02", and compared with the code before ":" in
                            ' each item.
                            If sGoOtherKbn & sGoOtherNo = sOne Then
                                .SelectedIndex = i
                                Exit For
                            End If
                        Next
                        cmbGoOther.Text = ""
                    End With
                End If
                ' Dropping the last line from memory keeps the end line out of the list and out of
                ' edits; FormClosing appends a new one.
                .LastIndex = .LastIndex - 1
            End If
        End With

        ' DrowList has to run after the last line is dropped so that the end line is never shown.
        DrowList()
        lblKbn.Text = "VO"
        kbnVO.Checked = True

        '次情報
        DrowNext()

        tmrFormLoaded.Enabled = True
    End Sub
    '
    Private Sub DrowNext()
        ' Fills the two next-part labels that FormClosing writes out when neither end game nor
        ' go-other is ticked.
        Dim sNextForm As String = ""
        Dim sNextScriptFile As String = ""
        getNext(sNextForm, sNextScriptFile)
        lblNextForm.Text = sNextForm
        lblNextScriptFile.Text = sNextScriptFile
    End Sub
    '
    Private Sub getNext(ByRef outNextForm As String, ByRef outNextScriptFile As String)
        ' Maps the current part to the part that follows it. Outside novel mode this walks the
        ' same order as the combo list: DO01, SE01, DO02, CA01, DO03, SE02, DO04, DO05, SE03,
        ' DO06. In novel mode it goes straight from each DO part to the next one. Part "06" moves
        ' to part "01" of the next episode, so episode "0003" leads to episode 4 padded by Pad0.
        ' Any other part number leaves both outputs as the caller passed them.
        Dim sNo As String = lblNo.Text
        If sNo = "01" Then
            If SIMU_TAK_NOVEL Then
                outNextForm = "DO"
                outNextScriptFile = MakeScriptFileName("DO", lblScenario.Text, lblEpisode.Text, "02")
            Else
                outNextForm = "SE"
                outNextScriptFile = MakeScriptFileName("SE", lblScenario.Text, lblEpisode.Text, "01")
            End If
        ElseIf sNo = "02" Then
            If SIMU_TAK_NOVEL Then
                outNextForm = "DO"
                outNextScriptFile = MakeScriptFileName("DO", lblScenario.Text, lblEpisode.Text, "03")
            Else
                outNextForm = "CA"
                outNextScriptFile = MakeScriptFileName("CA", lblScenario.Text, lblEpisode.Text, "01")
            End If
        ElseIf sNo = "03" Then
            If SIMU_TAK_NOVEL Then
                outNextForm = "DO"
                outNextScriptFile = MakeScriptFileName("DO", lblScenario.Text, lblEpisode.Text, "04")
            Else
                outNextForm = "SE"
                outNextScriptFile = MakeScriptFileName("SE", lblScenario.Text, lblEpisode.Text, "02")
            End If
        ElseIf sNo = "04" Then
            If SIMU_TAK_NOVEL Then
                outNextForm = "DO"
                outNextScriptFile = MakeScriptFileName("DO", lblScenario.Text, lblEpisode.Text, "05")
            Else
                outNextForm = "DO"
                outNextScriptFile = MakeScriptFileName("DO", lblScenario.Text, lblEpisode.Text, "05")
            End If
        ElseIf sNo = "05" Then
            If SIMU_TAK_NOVEL Then
                outNextForm = "DO"
                outNextScriptFile = MakeScriptFileName("DO", lblScenario.Text, lblEpisode.Text, "06")
            Else
                outNextForm = "SE"
                outNextScriptFile = MakeScriptFileName("SE", lblScenario.Text, lblEpisode.Text, "03")
            End If
        ElseIf sNo = "06" Then
            outNextForm = "DO"
            outNextScriptFile = MakeScriptFileName("DO", lblScenario.Text, Pad0(toNum(lblEpisode.Text) + 1, 4), "01")
        End If
    End Sub
    '
    Private Sub DrowList()
        ' Each row's text is its line index, which the delete, insert and detail code later read
        ' back as an index; every line must split into enough fields to reach the KBN, NAME and
        ' TXT indexes.
        With lv_List
            '１行目から表示閉始
            .Items.Clear()

            Dim oOneItem As ListViewItem
            For i As Integer = 0 To oScriptFile.LastIndex
                Dim sWork() As String = Split(oScriptFile.Line(i), vbTab)
                oOneItem = New ListViewItem
                oOneItem.Text = i
                oOneItem.SubItems.Add(sWork(clsDramaScriptFile.KBN))
                oOneItem.SubItems.Add(sWork(clsDramaScriptFile.NAME))
                oOneItem.SubItems.Add(sWork(clsDramaScriptFile.TXT))
                .Items.Add(oOneItem)
            Next
        End With
    End Sub
    '
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        subPrev()
    End Sub
    '
    Private Sub subPrev()
        ' Only starts Timer1; whatever the button does happens in that timer's handler.
        Timer1.Enabled = True
    End Sub

    Private Function isOverMaxLine() As Boolean
        ' Adding stops once the last index reaches one below the MAX_LINE_ON_DRAMA_SCRIPT_FILE
        ' passed when loading. FormClosing still appends its end line after that.
        If oScriptFile.LastIndex >= (MAX_LINE_ON_DRAMA_SCRIPT_FILE - 1) Then
            MsgBox("作成可能な行数を超えました。これ以上作成できません。続きは次のパートに作成してください。")
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Nothing is appended once isOverMaxLine refuses, so the in-memory line count cannot pass the
    ''' limit through this button.
    ''' </summary>
    Private Sub btnAddLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddLast.Click
        With oScriptFile
            If isOverMaxLine() = True Then
                Exit Sub
            End If

            ' The new line is held in memory only; the file is written on closing or by the next
            ' delete or insert.
            .LastIndex = .LastIndex + 1
            .Line(.LastIndex) = MakeLine()
        End With

        DrowList()

        ' The update, insert and delete targets are cleared, so the next such action needs a fresh
        ' choice.
        lblUpdLine.Text = ""
        txtInsLine.Text = ""
        lblDelLine.Text = ""

        ' Scrolls to the new last row.
        lv_List.EnsureVisible(lv_List.Items.Count - 1)
    End Sub
    '
    Private Function MakeLine() As String
        ' Builds one line with the same 56 fields as the end line. Fields 0-5 are common; fields
        ' 6-12 depend on the kind (VO keeps voice ID and alignment, NA keeps note ID, TI leaves
        ' all seven empty); fields 13-15, where the end line keeps next-part data, stay empty;
        ' then come unit changes, items and display settings up to field 55.
        Dim sWork As String = ""

        sWork = sWork & lblKbn.Text & vbTab
        sWork = sWork & lblBGI.Text & vbTab
        sWork = sWork & lblFowordImg.Text & vbTab
        sWork = sWork & lblBGM.Text & vbTab
        sWork = sWork & lblSE.Text & vbTab
        sWork = sWork & lblSV.Text & vbTab
        Select Case lblKbn.Text
            Case "VO"
                sWork = sWork & lblFace.Text & vbTab
                sWork = sWork & txtName.Text & vbTab
                sWork = sWork & lblConfVoiceID.Text & vbTab
                sWork = sWork & vbTab
                sWork = sWork & txtFontSize.Text & vbTab
                sWork = sWork & lblTextAlign.Text & vbTab
                ' Line breaks in the text are replaced by KAIGYO_CODE so that one entry stays on
                ' one physical line of the file.
                sWork = sWork & Replace(txtTxt.Text, vbCrLf, KAIGYO_CODE) & vbTab
            Case "NA"
                sWork = sWork & lblFace.Text & vbTab
                sWork = sWork & txtName.Text & vbTab
                sWork = sWork & vbTab
                sWork = sWork & lblConfNoteID.Text & vbTab
                sWork = sWork & txtFontSize.Text & vbTab
                sWork = sWork & vbTab
                sWork = sWork & Replace(txtTxt.Text, vbCrLf, KAIGYO_CODE) & vbTab
            Case "TI"
                sWork = sWork & vbTab
                sWork = sWork & vbTab
                sWork = sWork & vbTab
                sWork = sWork & vbTab
                sWork = sWork & vbTab
                sWork = sWork & vbTab
                sWork = sWork & vbTab
        End Select
        sWork = sWork & vbTab
        sWork = sWork & vbTab
        sWork = sWork & vbTab
        sWork = sWork & lblChangeUnitID.Text & vbTab
        sWork = sWork & txtChangeName.Text & vbTab
        sWork = sWork & txtChangePosition.Text & vbTab
        sWork = sWork & Replace(txtChangeNote.Text, vbCrLf, KAIGYO_CODE) & vbTab
        sWork = sWork & lblChangeImg.Text & vbTab
        sWork = sWork & lblChangeSexID.Text & vbTab
        sWork = sWork & lblChangeJobID.Text & vbTab
        sWork = sWork & lblChangeHealthID.Text & vbTab
        sWork = sWork & txtChangeLV.Text & vbTab
        sWork = sWork & txtChangeExperience.Text & vbTab
        sWork = sWork & txtChangeMaxHP.Text & vbTab
        sWork = sWork & txtChangeMaxMP.Text & vbTab
        sWork = sWork & txtChangePowor.Text & vbTab
        sWork = sWork & txtChangeMagicPowor.Text & vbTab
        sWork = sWork & txtChangeGuard.Text & vbTab
        sWork = sWork & txtChangeMagicGuard.Text & vbTab
        sWork = sWork & txtChangeInstantaneous.Text & vbTab
        sWork = sWork & txtChangeTecnic.Text & vbTab
        sWork = sWork & txtChangeReflexes.Text & vbTab
        sWork = sWork & txtChangeCharm.Text & vbTab
        sWork = sWork & txtChangeMovingRange.Text & vbTab
        sWork = sWork & txtChangeMaxRound.Text & vbTab
        sWork = sWork & lblChangeUnitTypeID.Text & vbTab
        sWork = sWork & lblChangeImgPiece.Text & vbTab
        sWork = sWork & lblMatterAttackID.Text & vbTab
        sWork = sWork & lblAbleToUse_MatterAttack.Text & vbTab
        sWork = sWork & lblMagicAttackID.Text & vbTab
        sWork = sWork & lblAbleToUse_MagicAttack.Text & vbTab
        sWork = sWork & lblMagicRecoveryID.Text & vbTab
        sWork = sWork & lblAbleToUse_MagicRecovery.Text & vbTab
        sWork = sWork & txtAddMoney.Text & vbTab
        sWork = sWork & lblAddItemCID.Text & vbTab
        sWork = sWork & txtAddItemCAmount.Text & vbTab
        sWork = sWork & lblAddItemEID.Text & vbTab
        sWork = sWork & txtAddItemEAmount.Text & vbTab
        sWork = sWork & lblAddUnitID.Text & vbTab
        sWork = sWork & lblTextColor.Text & vbTab
        sWork = sWork & lblFowordImgL.Text & vbTab
        sWork = sWork & lblFowordImgR.Text & vbTab
        sWork = sWork & lblFowordImgLRAlign.Text
        Return sWork
    End Function

    ''' <summary>
    ''' The chosen row must lie from 0 to LastIndex, or nothing happens.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        With oScriptFile
            If lblDelLine.Text = "" Then
                MsgBox("削除対象を一覧で選択してください。")
                Exit Sub
            End If
            If toNum(lblDelLine.Text) > .LastIndex Then
                Exit Sub
            End If
            If toNum(lblDelLine.Text) < 0 Then
                Exit Sub
            End If
            ' The row is blanked rather than removed in memory; the write and the reread that
            ' follow decide what the list shows afterwards.
            .Line(lblDelLine.Text) = ""
        End With
        'ファイルへ書き込む
        oScriptFile.Write(sPathFile)
        'まずはファイルここまでを読み込む
        oScriptFile = New clsDramaScriptFile(sPathFile, MAX_LINE_ON_DRAMA_SCRIPT_FILE)

        DrowList()

        lblUpdLine.Text = ""
        txtInsLine.Text = ""

        ' Scrolls to the row before the deleted one when it exists: deleting row 5 scrolls to row
        ' 4, and deleting row 0 gives -1, so no scroll happens. lblDelLine is not cleared, so this
        ' check can still read it.
        If lblDelLine.Text - 1 >= 0 And lblDelLine.Text - 1 < lv_List.Items.Count Then
            lv_List.EnsureVisible(lblDelLine.Text - 1)
        End If
    End Sub

    ''' <summary>
    ''' Accepts positions from -1 to LastIndex. The text is compared with numbers only after isNum
    ''' has passed, and Write2 writes the file with the new line at that position.
    ''' </summary>
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        With oScriptFile
            If isOverMaxLine() = True Then
                Exit Sub
            End If

            If Not isNum(txtInsLine.Text) Then
                Exit Sub
            End If
            If txtInsLine.Text > .LastIndex Then
                Exit Sub
            End If
            If txtInsLine.Text < -1 Then
                Exit Sub
            End If

            .Write2(sPathFile, txtInsLine.Text, MakeLine())
        End With

        'まずはファイルここまでを読み込む
        oScriptFile = New clsDramaScriptFile(sPathFile, MAX_LINE_ON_DRAMA_SCRIPT_FILE)

        DrowList()

        ' The string plus 1 is added as a number, so an insert position of "3" scrolls to row 4.
        lv_List.EnsureVisible(txtInsLine.Text + 1)

        lblUpdLine.Text = ""
        lblDelLine.Text = ""
    End Sub

    Private Sub lv_List_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv_List.KeyDown
        ' Key handling for the list is passed to NoShiftKey.
        NoShiftKey(e)
    End Sub

    Private Sub lv_List_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv_List.SelectedIndexChanged
        ' Rebuilding the list clears the selection, which fires this with no focused row.
        If lv_List.FocusedItem Is Nothing Then Exit Sub
        ' The row text is the line index set by DrowList, and it tells DrowDetail which line to
        ' show.
        With lv_List.FocusedItem
            DrowDetail(.Text)
        End With
    End Sub

End Class
End Namespace
