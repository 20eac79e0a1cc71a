' Drives the detail pane of the drama script editor. DrowDetail loads one tab-separated line of
' oScriptFile into labels and text boxes. The update and bulk BGM handlers write the controls back
' into the same array through MakeLine. Many small buttons set, clear or pick single field values;
' the master and color pickers receive their target labels through shared fields on other forms
' before being shown. The row index is kept as text in lblUpdLine, txtInsLine and lblDelLine, and
' that text links the selected row to update, insert and delete. A timer tick sends a one-line
' copy of the current edit to frmDrama for preview.
Option Explicit On

Namespace SimuTukuReru
Partial Public Class C_frmDrama

    '******************************************************************************
    '機能：選択された一覧項目から、各項目へ表示する
    '引数：LvInx                 ：一覧インデックス
    '戻値：なし
    '******************************************************************************
    Private Sub DrowDetail(ByRef LvInx As Integer)

        ' Splits line LvInx of oScriptFile on tabs and copies each piece into its control, picked
        ' by the column constants on clsDramaScriptFile, so the column order is set only by those
        ' constants. Every constant used must be below the number of pieces the split returns, or
        ' the array index throws. For example, a line with 10 tab-separated pieces has indices 0
        ' to 9 only.
        Dim dataSplit() As String

        '選択されたデータをタブで分割し、配列へ格納する。
        dataSplit = Split(oScriptFile.Line(LvInx), vbTab)

        '各項目へ表示する
        lblKbn.Text = dataSplit(clsDramaScriptFile.KBN)
        lblBGI.Text = dataSplit(clsDramaScriptFile.BGI)
        lblFowordImg.Text = dataSplit(clsDramaScriptFile.FOWORD_IMG)
        lblBGM.Text = dataSplit(clsDramaScriptFile.BGM)
        lblSE.Text = dataSplit(clsDramaScriptFile.SE)
        lblSV.Text = dataSplit(clsDramaScriptFile.SV)
        lblFace.Text = dataSplit(clsDramaScriptFile.FACE)
        txtName.Text = dataSplit(clsDramaScriptFile.NAME)
        lblConfVoiceID.Text = dataSplit(clsDramaScriptFile.CONF_VOICE_ID)
        lblConfNoteID.Text = dataSplit(clsDramaScriptFile.CONF_NOTE_ID)
        txtFontSize.Text = dataSplit(clsDramaScriptFile.FONT_SIZE)
        lblTextAlign.Text = dataSplit(clsDramaScriptFile.TEXT_ALIGN)
        ' Only the text and the change-note fields get this step: the KAIGYO_CODE marker in the
        ' stored line is turned back into CRLF so the multi-line text boxes show real line breaks.
        ' Every other field shows its piece exactly as stored.
        txtTxt.Text = Replace(dataSplit(clsDramaScriptFile.TXT), KAIGYO_CODE, vbCrLf)
        lblNextAnime.Text = dataSplit(clsDramaScriptFile.NEXT_ANIME)
        lblChangeUnitID.Text = dataSplit(clsDramaScriptFile.CHANGE_UNIT_ID)
        txtChangeName.Text = dataSplit(clsDramaScriptFile.CHANGE_NAME)
        txtChangePosition.Text = dataSplit(clsDramaScriptFile.CHANGE_POSITION)
        txtChangeNote.Text = Replace(dataSplit(clsDramaScriptFile.CHANGE_NOTE), KAIGYO_CODE, vbCrLf)
        lblChangeImg.Text = dataSplit(clsDramaScriptFile.CHANGE_IMG)
        lblChangeSexID.Text = dataSplit(clsDramaScriptFile.CHANGE_SEX)
        lblChangeJobID.Text = dataSplit(clsDramaScriptFile.CHANGE_JOB)
        lblChangeHealthID.Text = dataSplit(clsDramaScriptFile.CHANGE_HEALTH)
        txtChangeLV.Text = dataSplit(clsDramaScriptFile.CHANGE_LV)
        txtChangeExperience.Text = dataSplit(clsDramaScriptFile.CHANGE_EXPERIENCE)
        txtChangeMaxHP.Text = dataSplit(clsDramaScriptFile.CHANGE_MAX_HP)
        txtChangeMaxMP.Text = dataSplit(clsDramaScriptFile.CHANGE_MAX_MP)
        txtChangePowor.Text = dataSplit(clsDramaScriptFile.CHANGE_POWOR)
        txtChangeMagicPowor.Text = dataSplit(clsDramaScriptFile.CHANGE_MAGIC_POWOR)
        txtChangeGuard.Text = dataSplit(clsDramaScriptFile.CHANGE_GUARD)
        txtChangeMagicGuard.Text = dataSplit(clsDramaScriptFile.CHANGE_MAGIC_GUARD)
        txtChangeInstantaneous.Text = dataSplit(clsDramaScriptFile.CHANGE_INSTANTANEOUS)
        txtChangeTecnic.Text = dataSplit(clsDramaScriptFile.CHANGE_TECNIC)
        txtChangeReflexes.Text = dataSplit(clsDramaScriptFile.CHANGE_REFLEXES)
        txtChangeCharm.Text = dataSplit(clsDramaScriptFile.CHANGE_CHARM)
        txtChangeMovingRange.Text = dataSplit(clsDramaScriptFile.CHANGE_MOVING_RANGE)
        txtChangeMaxRound.Text = dataSplit(clsDramaScriptFile.CHANGE_MAX_ROUND)
        lblChangeUnitTypeID.Text = dataSplit(clsDramaScriptFile.CHANGE_UNIT_TYPE)
        lblChangeImgPiece.Text = dataSplit(clsDramaScriptFile.CHANGE_IMG_PIECE)
        lblMatterAttackID.Text = dataSplit(clsDramaScriptFile.MATTER_ATTACK_ID)
        lblAbleToUse_MatterAttack.Text = dataSplit(clsDramaScriptFile.ABLE_TO_USE__MATTER_ATTACK)
        lblMagicAttackID.Text = dataSplit(clsDramaScriptFile.MAGIC_ATTACK_ID)
        lblAbleToUse_MagicAttack.Text = dataSplit(clsDramaScriptFile.ABLE_TO_USE__MAGIC_ATTACK)
        lblMagicRecoveryID.Text = dataSplit(clsDramaScriptFile.MAGIC_RECOVERY_ID)
        lblAbleToUse_MagicRecovery.Text = dataSplit(clsDramaScriptFile.ABLE_TO_USE__MAGIC_RECOVERY)
        txtAddMoney.Text = dataSplit(clsDramaScriptFile.ADD_MONEY)
        lblAddItemCID.Text = dataSplit(clsDramaScriptFile.ADD_ITEM_C)
        txtAddItemCAmount.Text = dataSplit(clsDramaScriptFile.ADD_ITEM_C_AMOUNT)
        lblAddItemEID.Text = dataSplit(clsDramaScriptFile.ADD_ITEM_E)
        txtAddItemEAmount.Text = dataSplit(clsDramaScriptFile.ADD_ITEM_E_AMOUNT)
        lblAddUnitID.Text = dataSplit(clsDramaScriptFile.ADD_UNIT)
        lblTextColor.Text = dataSplit(clsDramaScriptFile.TEXT_COLOR)
        lblFowordImgL.Text = dataSplit(clsDramaScriptFile.FOWORD_IMG_L)
        lblFowordImgR.Text = dataSplit(clsDramaScriptFile.FOWORD_IMG_R)
        lblFowordImgLRAlign.Text = dataSplit(clsDramaScriptFile.FOWORD_IMG_LR_ALIGN)

        '管理項目へも表示
        txtInsLine.Text = LvInx
        ' The same index goes into the insert, delete and update targets, so btnUpd_Click writes
        ' back to the row that is shown. These controls hold the index as text, and an empty value
        ' means no row has been picked.
        lblDelLine.Text = LvInx
        lblUpdLine.Text = LvInx

        'プレビュー画面更新
        subPrev()

    End Sub

    '******************************************************************************
    '機能：イベント処理（更新）
    '引数：sender                  ：通知元
    '　　：e                       ：引数
    '戻値：なし
    '******************************************************************************
    Private Sub btnUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpd.Click

        ' An empty update target means DrowDetail has not loaded a row yet, and the user is told
        ' so. A value that toNum reads as negative leaves without any message.
        If lblUpdLine.Text = "" Then
            MsgBox("更新対象を一覧で選択してください。")
            Exit Sub
        Else
            If toNum(lblUpdLine.Text) < 0 Then
                Exit Sub
            End If
        End If

        '一覧項目を更新
        oScriptFile.Line(CInt(lblUpdLine.Text)) = MakeLine()

        '一覧データ表示
        DrowList()
        lv_List.EnsureVisible(CInt(lblUpdLine.Text))
        ' The insert and delete targets are cleared but the update target is kept, so the same row
        ' can be edited and updated again without selecting it a second time.
        txtInsLine.Text = ""
        lblDelLine.Text = ""

    End Sub

    '******************************************************************************
    '機能：イベント処理（テキスト入力中にキーが押下された場合）
    '引数：sender                  ：通知元
    '　　：e                       ：引数
    '戻値：なし
    '******************************************************************************
    Private Sub txtTxt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        ' This handler has no Handles clause and nothing attaches it, so it never runs. The same is
        ' true of txtChangeNote_KeyDown.
        CtrlA(txtTxt, e)

    End Sub

    '******************************************************************************
    '機能：イベント処理（テキスト入力中にキーが押下された場合）
    '引数：sender                  ：通知元
    '　　：e                       ：引数
    '戻値：なし
    '******************************************************************************
    Private Sub txtChangeNote_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        CtrlA(txtChangeNote, e)

    End Sub

    '******************************************************************************
    '機能：イベント処理（インポートボタン押下された場合）
    '引数：sender                  ：通知元
    '　　：e                       ：引数
    '戻値：なし
    '******************************************************************************
    Private Sub btnImportBGI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportBGI.Click

        ' Each import button passes the menu form's fbd, the folder constant for its kind of file
        ' and this form to ImportFile. The matching select buttons below use the same folder
        ' constants, so importing and selecting for one field work on one folder.
        ImportFile(C_frmMenu.fbd, PATH_BGI, Me)

    End Sub
    Private Sub btnImportFowordImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportFowordImg.Click

        ImportFile(C_frmMenu.fbd, PATH_FOWORD_IMG, Me)

    End Sub
    Private Sub btnImportBGM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportBGM.Click

        ImportFile(C_frmMenu.fbd, PATH_BGM, Me)

    End Sub
    Private Sub btnImportSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportSE.Click

        ImportFile(C_frmMenu.fbd, PATH_SE, Me)

    End Sub
    Private Sub btnImportSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportSV.Click

        ImportFile(C_frmMenu.fbd, PATH_SOUND_VOICE, Me)

    End Sub
    Private Sub btnImportFace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportFace.Click

        ImportFile(C_frmMenu.fbd, PATH_FACE, Me)

    End Sub

    '******************************************************************************
    '機能：イベント処理（ファイル選択ボタン押下された場合）
    '引数：sender                  ：通知元
    '　　：e                       ：引数
    '戻値：なし
    '******************************************************************************
    Private Sub btnBGI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBGI.Click

        ' SelectFile gets the folder to choose from and the label that shows the chosen name. That
        ' label text is what DrowDetail loads from the line and what the update writes back.
        SelectFile(PATH_BGI, lblBGI)

    End Sub
    Private Sub btnFowordImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFowordImg.Click

        SelectFile(PATH_FOWORD_IMG, lblFowordImg)

    End Sub
    Private Sub btnBGM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBGM.Click

        SelectFile(PATH_BGM, lblBGM)

    End Sub
    Private Sub btnSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSE.Click

        SelectFile(PATH_SE, lblSE)

    End Sub
    Private Sub btnSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSV.Click

        SelectFile(PATH_SOUND_VOICE, lblSV)

    End Sub
    Private Sub btnFace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFace.Click

        SelectFile(PATH_FACE, lblFace)

    End Sub

    '******************************************************************************
    '機能：イベント処理（マスタ選択ボタン押下された場合）
    '引数：sender                  ：通知元
    '　　：e                       ：引数
    '戻値：なし
    '******************************************************************************
    Private Sub btnConfVoiceID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfVoiceID.Click

        ' The picker form receives, through its shared fields, the master to list, the label for
        ' the ID and the label for the name. These must be set before Show. Show does not wait, so
        ' this handler returns before any choice is made.
        C_frmMasterList.parameterClsMaster = clsMasterConfVoice
        C_frmMasterList.parameterObjID = lblConfVoiceID
        C_frmMasterList.parameterObjData = lblConfVoiceIDName
        C_frmMasterList.Show()

    End Sub
    Private Sub btnConfNoteID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfNoteID.Click

        ' Same pattern as the voice picker, but aimed at the narration master and the note ID and
        ' name labels.
        C_frmMasterList.parameterClsMaster = clsMasterConfNarration
        C_frmMasterList.parameterObjID = lblConfNoteID
        C_frmMasterList.parameterObjData = lblConfNoteIDName
        C_frmMasterList.Show()

    End Sub

    '******************************************************************************
    '機能：イベント処理（変更箇所にて、クリアを押下された場合）
    '引数：sender                  ：通知元
    '　　：e                       ：引数
    '戻値：なし
    '******************************************************************************
    Private Sub btnClearBGI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearBGI.Click

        ' Clearing a file field empties only its label, so an empty piece goes into the line on
        ' the next update.
        lblBGI.Text = ""

    End Sub
    Private Sub btnClearFowordImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearFowordImg.Click

        lblFowordImg.Text = ""

    End Sub
    Private Sub btnClearBGM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearBGM.Click

        lblBGM.Text = ""

    End Sub
    Private Sub btnClearSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearSE.Click

        lblSE.Text = ""

    End Sub
    Private Sub btnClearSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearSV.Click

        lblSV.Text = ""

    End Sub
    Private Sub btnClearFace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearFace.Click

        lblFace.Text = ""

    End Sub
    Private Sub btnClearConfVoiceID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearConfVoiceID.Click

        ' For master-backed fields, both the ID label and its name label are emptied, so no stale
        ' name is left beside a blank ID.
        lblConfVoiceID.Text = ""
        lblConfVoiceIDName.Text = ""

    End Sub
    Private Sub btnClearConfNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearConfNote.Click

        lblConfNoteID.Text = ""
        lblConfNoteIDName.Text = ""

    End Sub
    Private Sub btnTextAlignTL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextAlignTL.Click

        ' TL and MC are the only two values these buttons write into the alignment field.
        lblTextAlign.Text = "TL"

    End Sub
    Private Sub btnTextAlignMC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextAlignMC.Click

        lblTextAlign.Text = "MC"

    End Sub
    Private Sub btnBGMStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBGMStop.Click

        ' BGM gets the literal text "stop" instead of a file name. In btnSetBGM_Click, "stop" is
        ' not empty, so it is carried into the following empty rows like any file name.
        lblBGM.Text = "stop"

    End Sub
    Private Sub btnChangeUnitID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeUnitID.Click

        ' Uses the same unit master as btnAddUnit_Click, but the result is aimed at the
        ' change-unit labels.
        C_frmMasterList.parameterClsMaster = clsUnitMaster
        C_frmMasterList.parameterObjID = lblChangeUnitID
        C_frmMasterList.parameterObjData = lblChangeUnitName
        C_frmMasterList.Show()

    End Sub
    Private Sub btnChangeImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeImg.Click

        ' The changed image is picked from the same face folder as lblFace, and
        ' btnImportChangeImg_Click imports into that folder too.
        SelectFile(PATH_FACE, lblChangeImg)

    End Sub
    Private Sub btnChangeSex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeSex.Click

        C_frmMasterList.parameterClsMaster = clsMasterSex
        C_frmMasterList.parameterObjID = lblChangeSexID
        C_frmMasterList.parameterObjData = lblChangeSexData
        C_frmMasterList.Show()

    End Sub
    Private Sub btnChangeJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeJob.Click

        C_frmMasterList.parameterClsMaster = clsMasterJob
        C_frmMasterList.parameterObjID = lblChangeJobID
        C_frmMasterList.parameterObjData = lblChangeJobData
        C_frmMasterList.Show()

    End Sub
    Private Sub btnChangeHealth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeHealth.Click

        C_frmMasterList.parameterClsMaster = clsMasterStatusAbnormality
        C_frmMasterList.parameterObjID = lblChangeHealthID
        C_frmMasterList.parameterObjData = lblChangeHealthData
        C_frmMasterList.Show()

    End Sub
    Private Sub btnChangeUnitType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeUnitType.Click

        C_frmMasterList.parameterClsMaster = clsMasterUnitType
        C_frmMasterList.parameterObjID = lblChangeUnitTypeID
        C_frmMasterList.parameterObjData = lblChangeUnitTypeData
        C_frmMasterList.Show()

    End Sub
    Private Sub btnChangeImgPiece_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeImgPiece.Click

        ' The piece image uses its own folder constant for both select and import.
        SelectFile(PATH_PIECE, lblChangeImgPiece)

    End Sub
    Private Sub btnImportChangeImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportChangeImg.Click

        ImportFile(C_frmMenu.fbd, PATH_FACE, Me)

    End Sub
    Private Sub btnImportChangeImgPiece_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportChangeImgPiece.Click

        ImportFile(C_frmMenu.fbd, PATH_PIECE, Me)

    End Sub
    Private Sub btnClearChangeUnitID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearChangeUnitID.Click

        lblChangeUnitID.Text = ""
        lblChangeUnitName.Text = ""

    End Sub
    Private Sub btnClearChangeImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearChangeImg.Click

        lblChangeImg.Text = ""

    End Sub
    Private Sub btnClearChangeSex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearChangeSex.Click

        lblChangeSexID.Text = ""
        lblChangeSexData.Text = ""

    End Sub
    Private Sub btnClearChangeJob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearChangeJob.Click

        lblChangeJobID.Text = ""
        lblChangeJobData.Text = ""

    End Sub
    Private Sub btnClearChangeHealth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearChangeHealth.Click

        lblChangeHealthID.Text = ""
        lblChangeHealthData.Text = ""

    End Sub
    Private Sub btnClearChangeUnitType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearChangeUnitType.Click

        lblChangeUnitTypeID.Text = ""
        lblChangeUnitTypeData.Text = ""

    End Sub
    Private Sub btnClearChangeImgPiece_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearChangeImgPiece.Click

        lblChangeImgPiece.Text = ""

    End Sub
    Private Sub btnMatterAttackID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMatterAttackID.Click

        C_frmMasterList.parameterClsMaster = clsMatterAttackMaster
        C_frmMasterList.parameterObjID = lblMatterAttackID
        C_frmMasterList.parameterObjData = lblMatterAttackName
        C_frmMasterList.Show()

    End Sub
    Private Sub btnMagicAttackID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMagicAttackID.Click

        C_frmMasterList.parameterClsMaster = clsMagicAttackMaster
        C_frmMasterList.parameterObjID = lblMagicAttackID
        C_frmMasterList.parameterObjData = lblMagicAttackName
        C_frmMasterList.Show()

    End Sub
    Private Sub btnMagicRecoveryID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMagicRecoveryID.Click

        C_frmMasterList.parameterClsMaster = clsMagicRecoveryMaster
        C_frmMasterList.parameterObjID = lblMagicRecoveryID
        C_frmMasterList.parameterObjData = lblMagicRecoveryName
        C_frmMasterList.Show()

    End Sub
    Private Sub btnAddItemC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddItemC.Click

        C_frmMasterList.parameterClsMaster = clsItemConsumableMaster
        C_frmMasterList.parameterObjID = lblAddItemCID
        C_frmMasterList.parameterObjData = lblAddItemCName
        C_frmMasterList.Show()

    End Sub
    Private Sub btnAddItemE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddItemE.Click

        C_frmMasterList.parameterClsMaster = clsItemEquipmentMaster
        C_frmMasterList.parameterObjID = lblAddItemEID
        C_frmMasterList.parameterObjData = lblAddItemEName
        C_frmMasterList.Show()

    End Sub
    Private Sub btnAddUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddUnit.Click

        C_frmMasterList.parameterClsMaster = clsUnitMaster
        C_frmMasterList.parameterObjID = lblAddUnitID
        C_frmMasterList.parameterObjData = lblAddUnitName
        C_frmMasterList.Show()

    End Sub
    Private Sub btnClearMatterAttackID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearMatterAttackID.Click

        lblMatterAttackID.Text = ""
        lblMatterAttackName.Text = ""

    End Sub
    Private Sub btnClearMagicAttackID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearMagicAttackID.Click

        lblMagicAttackID.Text = ""
        lblMagicAttackName.Text = ""

    End Sub
    Private Sub btnClearMagicRecoveryID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearMagicRecoveryID.Click

        lblMagicRecoveryID.Text = ""
        lblMagicRecoveryName.Text = ""

    End Sub
    Private Sub btnClearAddItemC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAddItemC.Click

        lblAddItemCID.Text = ""
        lblAddItemCName.Text = ""

    End Sub
    Private Sub btnClearAddItemE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAddItemE.Click

        lblAddItemEID.Text = ""
        lblAddItemEName.Text = ""

    End Sub
    Private Sub btnClearAddUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAddUnit.Click

        lblAddUnitID.Text = ""
        lblAddUnitName.Text = ""

    End Sub
    Private Sub btnAbleToUse_MatterAttack1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbleToUse_MatterAttack1.Click

        ' The able-to-use fields hold "1" or "0" as text. These paired buttons set them, and
        ' DrowDetail loads them from the line.
        lblAbleToUse_MatterAttack.Text = "1"

    End Sub
    Private Sub btnAbleToUse_MatterAttack0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbleToUse_MatterAttack0.Click

        lblAbleToUse_MatterAttack.Text = "0"

    End Sub
    Private Sub btnAbleToUse_MagicAttack1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbleToUse_MagicAttack1.Click

        lblAbleToUse_MagicAttack.Text = "1"

    End Sub
    Private Sub btnAbleToUse_MagicAttack0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbleToUse_MagicAttack0.Click

        lblAbleToUse_MagicAttack.Text = "0"

    End Sub
    Private Sub btnAbleToUse_MagicRecovery1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbleToUse_MagicRecovery1.Click

        lblAbleToUse_MagicRecovery.Text = "1"

    End Sub
    Private Sub btnAbleToUse_MagicRecovery0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbleToUse_MagicRecovery0.Click

        lblAbleToUse_MagicRecovery.Text = "0"

    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

    Private Sub chkGoOther_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGoOther.CheckedChanged

        ' Checking this box unchecks chkEndGame. If that value changes, chkEndGame's handler runs
        ' and sets the panel from chkGoOther, which is already True, so the panel ends enabled and
        ' the two boxes are never both checked.
        If chkGoOther.Checked Then
            PanelGoOther.Enabled = True
            chkEndGame.Checked = False
        Else
            PanelGoOther.Enabled = False
        End If

    End Sub
    Private Sub chkEndGame_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEndGame.CheckedChanged

        If chkEndGame.Checked Then
            ' Unchecking chkGoOther here runs its handler, which disables the panel. The next line
            ' disables it again, so the final state is the same either way.
            chkGoOther.Checked = False
            PanelGoOther.Enabled = False
        Else
            ' The panel follows "go to other", which may be unchecked as well.
            PanelGoOther.Enabled = chkGoOther.Checked
        End If

    End Sub

    Private Sub txtGoOtherScenario_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGoOtherScenario.LostFocus

        ' The value is checked only when focus leaves the box. Values put in by code, such as
        ' those set at load, are not checked until the user visits the box.
        ChkNum(txtGoOtherScenario)

    End Sub
    Private Sub txtGoOtherEpisode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGoOtherEpisode.LostFocus

        ChkNum(txtGoOtherEpisode)

    End Sub
    Private Sub txtFontSize_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFontSize.LostFocus

        ChkNum(txtFontSize)

    End Sub
    Private Sub txtChangeLV_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChangeLV.LostFocus

        ChkNum(txtChangeLV)

    End Sub
    Private Sub txtChangeExperience_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChangeExperience.LostFocus

        ChkNum(txtChangeExperience)

    End Sub
    Private Sub txtChangeMaxHP_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChangeMaxHP.LostFocus

        ChkNum(txtChangeMaxHP)

    End Sub
    Private Sub txtChangeMaxMP_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChangeMaxMP.LostFocus

        ChkNum(txtChangeMaxMP)

    End Sub
    Private Sub txtChangePowor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChangePowor.LostFocus

        ChkNum(txtChangePowor)

    End Sub
    Private Sub txtChangeMagicPowor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChangeMagicPowor.LostFocus

        ChkNum(txtChangeMagicPowor)

    End Sub
    Private Sub txtChangeGuard_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChangeGuard.LostFocus

        ChkNum(txtChangeGuard)

    End Sub
    Private Sub txtChangeMagicGuard_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChangeMagicGuard.LostFocus

        ChkNum(txtChangeMagicGuard)

    End Sub
    Private Sub txtChangeInstantaneous_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChangeInstantaneous.LostFocus

        ChkNum(txtChangeInstantaneous)

    End Sub
    Private Sub txtChangeTecnic_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChangeTecnic.LostFocus

        ChkNum(txtChangeTecnic)

    End Sub
    Private Sub txtChangeReflexes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChangeReflexes.LostFocus

        ChkNum(txtChangeReflexes)

    End Sub
    Private Sub txtChangeCharm_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChangeCharm.LostFocus

        ChkNum(txtChangeCharm)

    End Sub
    Private Sub txtChangeMovingRange_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChangeMovingRange.LostFocus

        ChkNum(txtChangeMovingRange)

    End Sub
    Private Sub txtChangeMaxRound_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChangeMaxRound.LostFocus

        ChkNum(txtChangeMaxRound)

    End Sub
    Private Sub txtAddMoney_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddMoney.LostFocus

        ChkNum(txtAddMoney)

    End Sub
    Private Sub txtAddItemCAmount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddItemCAmount.LostFocus

        ChkNum(txtAddItemCAmount)

    End Sub
    Private Sub txtAddItemEAmount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddItemEAmount.LostFocus

        ChkNum(txtAddItemEAmount)

    End Sub

    Private Sub TabControl1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabControl1.MouseClick

        ' When SIMU_TAK_NOVEL is set, any click on the tab strip disables the four group boxes.
        ' This handler never enables them again; each click just sets them disabled once more.
        If SIMU_TAK_NOVEL Then
            GroupBox1.Enabled = False
            GroupBox2.Enabled = False
            GroupBox3.Enabled = False
            GroupBox4.Enabled = False
        End If

    End Sub

    Private Sub btnClearTextColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearTextColor.Click

        lblTextColor.Text = ""

    End Sub
    Private Sub btnTextColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextColor.Click

        ' The color form gets its target label through a shared field before Show, like the master
        ' pickers. btnClearTextColor_Click empties the same label.
        C_frmColor.parameterObj = lblTextColor
        C_frmColor.Show()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The timer is stopped on its first tick, so each time it is enabled it produces one
        ' preview.
        Timer1.Enabled = False

        ' A separate script holding only the current edit is built and handed to the drama screen.
        ' The preview therefore shows fields that have not been saved, while oScriptFile is left
        ' untouched.
        Dim FileLine As New clsDramaScriptFile

        '画面表示のため、仮にシナリオを作成し、１行をシナリオへ設定（シナリオファイルはコピー）
        FileLine.inx = 0
        FileLine.LastIndex = 0
        ' An upper bound of 1 makes two slots. With inx and LastIndex both 0, only slot 0 is used,
        ' and slot 1 stays Nothing.
        FileLine.Line = New String(1) {}
        FileLine.Line(0) = MakeLine()

        ' The screen in front is restored and the drama screen made the active one first, so that
        ' FormLoad2's maximising sizes the drama screen at once, before the line is drawn, whichever
        ' screen a bubble, note or title preview left in front.
        MDIParent1.ActiveMdiChild.WindowState = FormWindowState.Normal
        frmDrama.Activate()
        frmDrama.FormLoad2(FileLine, "0", False)

    End Sub

    Private Sub btnSetBGM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetBGM.Click

        Dim oldBGM As String = ""

        ' Row 0 is only loaded, not written back, so it supplies the first BGM. Each later row
        ' takes the previous row's value when its own BGM is empty and is then stored through
        ' MakeLine. For example, a BGM column of "a", "", "b", "" becomes "a", "a", "b", "b". A
        ' leading empty row stays empty until a named row appears.
        If MsgBox("すべてのBGMに一括でファイル名を設定します。※BGMが空の場合は1つ前のBGMと同じBGMファイルが設定されます。", MsgBoxStyle.OkCancel) = vbOK Then
            ' The loop runs over the list view's item count but indexes oScriptFile.Line with the
            ' same number, so the list must show one item per line. Each DrowDetail call also
            ' redraws the preview. The loop ends with the last row loaded and its index in the
            ' three targets.
            For lvInx As Integer = 0 To lv_List.Items.Count - 1
                If lvInx <= 0 Then
                    oldBGM = ""
                    DrowDetail(lvInx)
                Else
                    ' oldBGM is read before DrowDetail overwrites the label, so it holds the
                    ' previous row's value after that row's own fill. This lets one name run
                    ' through several empty rows in a row.
                    oldBGM = lblBGM.Text
                    DrowDetail(lvInx)
                    If lblBGM.Text = "" Then lblBGM.Text = oldBGM
                    ' The row is stored again only after the label may have been filled in, so the
                    ' carried-over name is part of what MakeLine produces.
                    oScriptFile.Line(lvInx) = MakeLine()
                End If
            Next
        End If

    End Sub

    Private Sub btnImportFowordImgL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportFowordImgL.Click

        ' The left foreground image is imported into the same folder as the main foreground image.
        ImportFile(C_frmMenu.fbd, PATH_FOWORD_IMG, Me)

    End Sub

End Class
End Namespace
