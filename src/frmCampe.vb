' Runs the camp screen between story steps, built from a tab-separated camp script. FormLoad2
' optionally autosaves, loads the script named by sNextScriptFile, and hands it to DrawForm.
' DrawForm reads every script line and styles this form plus the frmUnit, frmShop and frmEquipment
' forms, and records sound effects, shop item files, sortie rules and the next destination in
' fields. The button handlers later read those fields to open the unit, shop, save/load or
' settings screens. btnGoNext checks the sortie rules before moving on to the form and script that
' the Campe_NE line named.
Namespace SimuTukuReru
Public Class frmCampe

    ''' <summary>
    ''' Created in FormLoad2 before DrawForm runs; DrawForm also uses its inx property as the loop
    ''' counter.
    ''' </summary>
    Dim oScriptFile As clsDramaScriptFile

    ''' <summary>
    ''' Destination taken from the Campe_NE script line; btnGoNext uses it only after every sortie
    ''' check passes.
    ''' </summary>
    Private Structure strctur_go_next
        Dim NextForm As String
        Dim NextScriptFile As String
        Dim NextAnime As String
    End Structure
    Dim GoNext As strctur_go_next

    ''' <summary>
    ''' Sound effect names taken from the SE column of each button's script line and played when
    ''' that button is clicked.
    ''' </summary>
    Dim sSE_GO_NEXT As String
    Dim sSE_UNIT As String
    Dim sSE_SHOP_C_BUY As String
    Dim sSE_SHOP_E_BUY As String
    Dim sSE_SHOP_C_SELL As String
    Dim sSE_SHOP_E_SELL As String
    Dim sSE_SAVE_LOAD As String
    Dim sSE_SHUT_DOWN As String
    ''' <summary>
    ''' Item file names from the NEXT_SCRIPT_FILE column of the shop buy lines; DrawForm joins them
    ''' to PATH_SHOP_ITEM after its loop.
    ''' </summary>
    Dim sShopC_NextFile As String
    Dim sShopE_NextFile As String

    ''' <summary>
    ''' Class-level holder for the current script line; Split in DrawForm replaces it, so its final
    ''' size comes from the line, not from this declaration, and set_btn reads it directly.
    ''' </summary>
    Dim Line(13) As String

    ''' <summary>
    ''' Column positions in a tab-separated script line. Every line's kind name is in column KBN,
    ''' and each kind reads only the columns it needs, so a line must have at least as many fields
    ''' as the highest column its kind reads.
    ''' </summary>
    Const KBN As Integer = 0
    Const BGI As Integer = 1
    Const BGM As Integer = 2
    Const SE As Integer = 3
    Const UNIT_ABLE_TO_SALLY As Integer = 4
    Const MAX_UNIT_ABLE_TO_SALLY As Integer = 5
    Const UNIT_COMPULSORY_SALLY As Integer = 6
    Const FONT_SIZE As Integer = 7
    Const CONF_NOTE_ID As Integer = 8
    Const TXT As Integer = 9
    Const NEXT_FORM As Integer = 10
    Const NEXT_SCRIPT_FILE As Integer = 11
    Const NEXT_ANIME As Integer = 12

    ''' <summary>
    ''' Sortie rules from the Campe_CH line. An empty value turns the matching check in btnGoNext
    ''' off. Unit IDs are separated by spaces.
    ''' </summary>
    Dim sUnitAbleToSally As String
    Public sMaxUnitAbleToSally As String
    Dim sUnitCompulsorySally As String

    Dim clsShopItemC As clsItemC
    Dim clsShopItemE As clsItemE


    ''' <summary>
    ''' Entry point for showing the camp. The script must be loaded before DrawForm, which reads it
    ''' line by line. The loading screen closes only after drawing is done. When SaveAuto is True,
    ''' the current script name is saved to the autosave file with the "CA" form code before
    ''' anything is drawn.
    ''' </summary>
    Public Sub FormLoad2(ByRef SaveAuto As Boolean)
        Application.DoEvents()
        Me.WindowState = FormWindowState.Maximized

        If SaveAuto = True Then
            frmSaveLoad.SaveFiles(PATH_FILE_SAVED_AUTO, "CA", sNextScriptFile, "")
        End If
        oScriptFile = New clsDramaScriptFile(PATH_CAMPE_SCRIPT & sNextScriptFile, MAX_LINE_ON_CAMPE_SCRIPT_FILE)

        DrawForm()
        DrowNextDramaScript(lblNextScriptFile)

        frmLoadingData.CloseFrm()

    End Sub


    Private Sub frmCampe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Bottom anchoring keeps the note labels fixed to the lower edge when the form is
        ' maximized; DrawForm relies on this when it grows lblNoteBase upward.
        lblNoteBase.Anchor = AnchorStyles.Bottom
        lblNote.Anchor = AnchorStyles.Bottom

        InitForm(Me)

        Me.Text = "Campe"
        lblNote.TextAlign = ContentAlignment.TopLeft

        lblNote.BackColor = Color.Transparent
        lblNoteBase.BackColor = Color.Transparent

        ' AutoSize lets each button fit the caption and font that DrawForm later reads from the
        ' script.
        btnGoNext.AutoSize = True
        btnSaveLoad.AutoSize = True
        btnShopCBuy.AutoSize = True
        btnShopEBuy.AutoSize = True
        btnShopCSell.AutoSize = True
        btnShopESell.AutoSize = True
        btnShutDown.AutoSize = True
        btnUnit.AutoSize = True

        DrowConf(lblConf)

        lblNote.TextAlign = ContentAlignment.TopLeft

        ' The setting is read as a number and used as an ARGB value.
        lblConf.ForeColor = Color.FromArgb(toNum(clsSystemInit.Data.Item("MenuTextColor")))

    End Sub

    ''' <summary>
    ''' One pass over the script styles four forms. Every line goes through all four If chains, and
    ''' the prefix in the KBN column ("Campe_", "Unit_", "Shop_", "Equipment_") decides which chain
    ''' acts on it. A line whose kind matches no branch is ignored. Layout is suspended for the
    ''' whole pass and resumed at the end.
    ''' </summary>
    Private Sub DrawForm()
        Me.SuspendLayout()

        ' Double buffering with full user painting cuts flicker while the background images are
        ' drawn.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        Dim sConfNoteID As String
        Dim sNameId As String

        Dim NewFont As Font

        sConfNoteID = ""

        ' The loop counter is the script object's own inx property, so after this loop inx points
        ' past the last line.
        For oScriptFile.inx = 0 To oScriptFile.LastIndex
            Line = Split(oScriptFile.Line(oScriptFile.inx), vbTab)

            sNameId = Trim(Line(KBN))
            '----------------------------Camp
            If sNameId = "EN" Then
                sNextScriptFile = Trim(Line(NEXT_SCRIPT_FILE))
                ChangeFrm(Line(NEXT_FORM), Me, "")
            ElseIf sNameId = "Campe_FO" Then
                Lib_frmBGM.PlayBGM(Line(BGM))
                SetBGI(Me, PATH_BGI, Line(BGI))
                PlaySE(Line(SE))
            ElseIf sNameId = "Campe_NO" Then
                ' The note is shown if the line has text or a background image. Otherwise lblNote
                ' is hidden and the note settings are skipped.
                If Trim(Line(TXT)) <> "" Or Trim(Line(BGI)) <> "" Then
                    lblNote.Font = getFont(Line(FONT_SIZE))

                    ' KAIGYO_CODE in the script text marks a line break and becomes CR LF here.
                    lblNote.Text = Replace(Line(TXT), KAIGYO_CODE, vbCrLf)

                    With clsMasterConfNote
                        sConfNoteID = Line(CONF_NOTE_ID)

                        ' Image, position and size come from the note master only if the
                        ' CONF_NOTE_ID is listed there. An unknown ID leaves the label's current
                        ' layout unchanged.
                        If .ID.Contains(sConfNoteID) Then
                            SetBGI(lblNote, PATH_NOTE, .ImgForward.Item(sConfNoteID))

                            SetBGI(lblNoteBase, PATH_NOTE, .Img.Item(sConfNoteID))

                            setLocation(lblNote, .LocationX(sConfNoteID), .LocationY(sConfNoteID))
                            setSize(lblNote, .Width(sConfNoteID), .Height(sConfNoteID))
                        End If

                    End With

                    ' Grows the base label upward to fit a taller image, so that with its bottom
                    ' anchor the lower edge stays put. For example, Height 100 with an image 160
                    ' high moves Top up by 60 and sets Height to 160. A shorter image leaves the
                    ' label as it is.
                    If lblNoteBase.Image IsNot Nothing Then
                        If lblNoteBase.Height < lblNoteBase.Image.Height Then
                            lblNoteBase.Top -= (lblNoteBase.Image.Height - lblNoteBase.Height)
                            lblNoteBase.Height = lblNoteBase.Image.Height
                        End If
                    End If
                Else
                    lblNote.Hide()
                End If

            ElseIf sNameId = "Campe_NE" Then
                ' Only stored here; ChangeFrm is called with these values when btnGoNext passes
                ' its checks.
                GoNext.NextForm = Trim(Line(NEXT_FORM))
                GoNext.NextScriptFile = Trim(Line(NEXT_SCRIPT_FILE))
                GoNext.NextAnime = Trim(Line(NEXT_ANIME))
                set_btn(btnGoNext)
                sSE_GO_NEXT = Trim(Line(SE))
                btnGoNext.Font = getFont(Line(FONT_SIZE))
            ElseIf sNameId = "Campe_UN" Then
                set_btn(btnUnit)
                sSE_UNIT = Trim(Line(SE))
                btnUnit.Font = getFont(Line(FONT_SIZE))
            ElseIf sNameId = "Campe_ShopCBuy" Then
                set_btn(btnShopCBuy)
                sSE_SHOP_C_BUY = Trim(Line(SE))
                sShopC_NextFile = Trim(Line(NEXT_SCRIPT_FILE))
                btnShopCBuy.Font = getFont(Line(FONT_SIZE))
            ElseIf sNameId = "Campe_ShopEBuy" Then
                set_btn(btnShopEBuy)
                sSE_SHOP_E_BUY = Trim(Line(SE))
                sShopE_NextFile = Trim(Line(NEXT_SCRIPT_FILE))
                btnShopEBuy.Font = getFont(Line(FONT_SIZE))

            ElseIf sNameId = "Campe_ShopCSell" Then
                set_btn(btnShopCSell)
                sSE_SHOP_C_SELL = Trim(Line(SE))
                btnShopCSell.Font = getFont(Line(FONT_SIZE))
            ElseIf sNameId = "Campe_ShopESell" Then
                set_btn(btnShopESell)
                sSE_SHOP_E_SELL = Trim(Line(SE))
                btnShopESell.Font = getFont(Line(FONT_SIZE))
            ElseIf sNameId = "Campe_SL" Then
                set_btn(btnSaveLoad)
                sSE_SAVE_LOAD = Trim(Line(SE))
                btnSaveLoad.Font = getFont(Line(FONT_SIZE))
            ElseIf sNameId = "Campe_SD" Then
                set_btn(btnShutDown)
                sSE_SHUT_DOWN = Trim(Line(SE))
                btnShutDown.Font = getFont(Line(FONT_SIZE))
            ElseIf sNameId = "Campe_CH" Then
                ' Kept as raw strings. btnGoNext splits or pads them when it checks the sortie
                ' rules.
                sUnitAbleToSally = Trim(Line(UNIT_ABLE_TO_SALLY))
                sMaxUnitAbleToSally = Trim(Line(MAX_UNIT_ABLE_TO_SALLY))
                sUnitCompulsorySally = Trim(Line(UNIT_COMPULSORY_SALLY))


            End If
            '--------------------------------Unit----------------------

            With frmUnit
                ' sNameId is read again from the same column, so it holds the same value as in the
                ' Campe chain above.
                sNameId = Trim(Line(KBN))
                If sNameId = "Unit_FO" Then
                    SetBGI(frmUnit, PATH_BGI, Line(BGI))
                ElseIf sNameId = "Unit_LI" Then
                    SetBGI(.lv_UnitList, PATH_BGI, Line(BGI))
                    .sUnitListSE = Line(SE)

                    .lv_UnitList.Font = getFont(Line(FONT_SIZE))

                ElseIf sNameId = "Unit_ST" Then
                    ' Every status label of the unit form shares one background image and, below,
                    ' one font from this single line.
                    SetBGI(.lblName, PATH_BGI, Line(BGI))
                    SetBGI(.lblPosition, PATH_BGI, Line(BGI))
                    SetBGI(.lblImg, PATH_BGI, Line(BGI))
                    SetBGI(.lblNote, PATH_BGI, Line(BGI))
                    SetBGI(.lblJob, PATH_BGI, Line(BGI))
                    SetBGI(.lblSex, PATH_BGI, Line(BGI))
                    SetBGI(.lblUnitType, PATH_BGI, Line(BGI))
                    SetBGI(.lblEquipmentRight, PATH_BGI, Line(BGI))
                    SetBGI(.lblEquipmentLeft, PATH_BGI, Line(BGI))
                    SetBGI(.lblEquipmentHead, PATH_BGI, Line(BGI))
                    SetBGI(.lblEquipmentBody, PATH_BGI, Line(BGI))
                    SetBGI(.lblEquipmentFoot, PATH_BGI, Line(BGI))
                    SetBGI(.lblEquipmentAccessories, PATH_BGI, Line(BGI))
                    SetBGI(.lblLV, PATH_BGI, Line(BGI))
                    SetBGI(.lblMovingRange, PATH_BGI, Line(BGI))
                    SetBGI(.lblRound, PATH_BGI, Line(BGI))

                    SetBGI(.lblSumUnit, PATH_BGI, Line(BGI))
                    SetBGI(.lblUnitID, PATH_BGI, Line(BGI))

                    NewFont = getFont(Line(FONT_SIZE))

                    .lblName.Font = NewFont
                    .lblPosition.Font = NewFont
                    .lblImg.Font = NewFont
                    .lblNote.Font = NewFont
                    .lblJob.Font = NewFont
                    .lblSex.Font = NewFont
                    .lblUnitType.Font = NewFont
                    .lblEquipmentRight.Font = NewFont
                    .lblEquipmentLeft.Font = NewFont
                    .lblEquipmentHead.Font = NewFont
                    .lblEquipmentBody.Font = NewFont
                    .lblEquipmentFoot.Font = NewFont
                    .lblEquipmentAccessories.Font = NewFont
                    .lblLV.Font = NewFont
                    .lblMovingRange.Font = NewFont
                    .lblRound.Font = NewFont
                    .lblSumUnit.Font = NewFont

                ElseIf sNameId = "Unit_STDetail" Then
                    SetBGI(.lblStatus2, PATH_BGI, Line(BGI))

                    .lblStatus2.Font = getFont(Line(FONT_SIZE))


                ElseIf sNameId = "Unit_BU" Then
                    ' The six equipment buttons share one script line. Each call returns the same
                    ' SE column, so SEChangeEquipment ends up with that line's sound effect.
                    .SEChangeEquipment = funcButton(.btnEquipmentRight, Line)
                    .SEChangeEquipment = funcButton(.btnEquipmentLeft, Line)
                    .SEChangeEquipment = funcButton(.btnEquipmentHead, Line)
                    .SEChangeEquipment = funcButton(.btnEquipmentBody, Line)
                    .SEChangeEquipment = funcButton(.btnEquipmentFoot, Line)
                    .SEChangeEquipment = funcButton(.btnEquipmentAccessories, Line)

                ElseIf sNameId = "Unit_BtnMatterAttack" Then
                    .SEMatterAttack = funcButton(.btnMatterAttack, Line)
                ElseIf sNameId = "Unit_BtnMagicAttack" Then
                    .SEMagicAttack = funcButton(.btnMagicAttack, Line)
                ElseIf sNameId = "Unit_BtnMagicRecovery" Then
                    .SEMagicRecovery = funcButton(.btnMagicRecovery, Line)

                ElseIf sNameId = "Unit_BtnClose" Then
                    .SE_BTN_ClOSE = funcButton(.btnClose, Line)
                ElseIf sNameId = "Unit_MagicList" Then
                    SetBGI(.lv_Magic, PATH_BGI, Line(BGI))
                    .lv_Magic.Font = getFont(Line(FONT_SIZE))
                End If
            End With

            With frmShop
                sNameId = Trim(Line(KBN))
                If sNameId = "Shop_FO" Then
                    SetBGI(frmShop, PATH_BGI, Line(BGI))
                ElseIf sNameId = "Shop_LI" Then
                    SetBGI(.lv_ItemList, PATH_BGI, Line(BGI))
                    .SE_ITEM_LIST = Line(SE)
                    .lv_ItemList.Font = getFont(Line(FONT_SIZE))


                ElseIf sNameId = "Shop_ST" Then
                    SetBGI(.lblName, PATH_BGI, Line(BGI))
                    SetBGI(.lblImg, PATH_BGI, Line(BGI))
                    SetBGI(.lblNote, PATH_BGI, Line(BGI))
                    SetBGI(.lblPrice, PATH_BGI, Line(BGI))
                    SetBGI(.lblMoney, PATH_BGI, Line(BGI))
                    SetBGI(.lblM, PATH_BGI, Line(BGI))
                    SetBGI(.lblItemID, PATH_BGI, Line(BGI))
                    SetBGI(.lblAmount, PATH_BGI, Line(BGI))
                    SetBGI(.lblAttribution, PATH_BGI, Line(BGI))
                    SetBGI(.lblEquAmount, PATH_BGI, Line(BGI))
                    SetBGI(.lblArm, PATH_BGI, Line(BGI))


                    NewFont = getFont(Line(FONT_SIZE))

                    .lblName.Font = NewFont
                    .lblImg.Font = NewFont
                    .lblNote.Font = NewFont
                    .lblPrice.Font = NewFont
                    .lblMoney.Font = NewFont
                    .lblM.Font = NewFont
                    .lblItemID.Font = NewFont
                    .lblAmount.Font = NewFont
                    .lblAttribution.Font = NewFont
                    .lblArm.Font = NewFont


                ElseIf sNameId = "Shop_BtnBuy" Then
                    .SE_BTN_BUY = funcButton(.btnBuy, Line)
                ElseIf sNameId = "Shop_BtnSell" Then
                    .SE_BTN_SELL = funcButton(.btnSell, Line)
                ElseIf sNameId = "Shop_BtnClose" Then
                    .SE_BTN_ClOSE = funcButton(.btnClose, Line)
                ElseIf sNameId = "Shop_ListStatus" Then
                    SetBGI(.lv_Status, PATH_BGI, Line(BGI))
                    .lv_Status.Font = getFont(Line(FONT_SIZE))
                End If
            End With

            With frmEquipment
                sNameId = Trim(Line(KBN))
                If sNameId = "Equipment_FO" Then
                    SetBGI(frmEquipment, PATH_BGI, Line(BGI))
                ElseIf sNameId = "Equipment_LI" Then
                    SetBGI(.lv_ItemList, PATH_BGI, Line(BGI))
                    .SE_ITEM_LIST = Line(SE)
                    .lv_ItemList.Font = getFont(Line(FONT_SIZE))
                ElseIf sNameId = "Equipment_ST" Then

                    SetBGI(.lblName, PATH_BGI, Line(BGI))
                    SetBGI(.lblImg, PATH_BGI, Line(BGI))
                    SetBGI(.lblNote, PATH_BGI, Line(BGI))
                    SetBGI(.lblItemID, PATH_BGI, Line(BGI))
                    SetBGI(.lblAmount, PATH_BGI, Line(BGI))
                    SetBGI(.lblNE, PATH_BGI, Line(BGI))
                    SetBGI(.lblNameEquipped, PATH_BGI, Line(BGI))
                    SetBGI(.lblEquippedItemID, PATH_BGI, Line(BGI))
                    SetBGI(.lblAttribution, PATH_BGI, Line(BGI))
                    SetBGI(.lblEquAmount, PATH_BGI, Line(BGI))
                    SetBGI(.lblArm, PATH_BGI, Line(BGI))

                    NewFont = getFont(Line(FONT_SIZE))

                    .lblName.Font = NewFont
                    .lblImg.Font = NewFont
                    .lblNote.Font = NewFont
                    .lblItemID.Font = NewFont
                    .lblAmount.Font = NewFont
                    .lblNE.Font = NewFont
                    .lblNameEquipped.Font = NewFont
                    .lblEquippedItemID.Font = NewFont
                    .lblAttribution.Font = NewFont
                    .lblArm.Font = NewFont
                ElseIf sNameId = "Equipment_BtnRemove" Then
                    .SE_BTN_REMOVE = funcButton(.btnRemove, Line)
                ElseIf sNameId = "Equipment_BtnChange" Then
                    .SE_BTN_CHANGE = funcButton(.btnChange, Line)
                ElseIf sNameId = "Equipment_BtnClose" Then
                    .SE_BTN_ClOSE = funcButton(.btnClose, Line)
                ElseIf sNameId = "Equipment_ListStatus" Then
                    SetBGI(.lv_Status, PATH_BGI, Line(BGI))
                    .lv_Status.Font = getFont(Line(FONT_SIZE))

                End If
            End With


        Next

        ' Built after the loop because the file names come from the shop buy lines, which may
        ' appear anywhere in the script. With no Campe_ShopCBuy line, only PATH_SHOP_ITEM is
        ' passed for C, and the same holds for E.
        clsShopItemC = New clsItemC(PATH_SHOP_ITEM & sShopC_NextFile)
        clsShopItemE = New clsItemE(PATH_SHOP_ITEM & sShopE_NextFile)


        Me.ResumeLayout()

    End Sub

    ''' <summary>
    ''' Used for the sub-form buttons. The line is passed in, the text is used without turning
    ''' KAIGYO_CODE into line breaks, and the font is set here. It returns the SE column for the
    ''' caller to store.
    ''' </summary>
    Private Function funcButton(ByRef oBtn As Control, ByRef Line() As String) As String
        SetBGI(oBtn, PATH_BUTTON, Line(BGI))
        oBtn.Text = Line(TXT)
        oBtn.Font = getFont(Line(FONT_SIZE))

        funcButton = Line(SE)
    End Function

    ''' <summary>
    ''' Used for the camp buttons. It reads the class-level Line field, so it applies only to the
    ''' line DrawForm has just split, and it turns KAIGYO_CODE into line breaks. Each caller sets
    ''' the font and sound itself.
    ''' </summary>
    Private Sub set_btn(ByRef oBtn As Button)
        SetBGI(oBtn, PATH_BUTTON, Line(BGI))
        oBtn.Text = Replace(Line(TXT), KAIGYO_CODE, vbCrLf)
    End Sub


    ''' <summary>
    ''' Three sortie checks run in order: allowed units, maximum count, then required units. At the
    ''' first failure the message is shown, this form is closed, the unit screen opens, and the
    ''' method returns without moving on. Only when all checks pass do sNextScriptFile and the form
    ''' change follow GoNext.
    ''' </summary>
    Private Sub btnGoNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoNext.Click
        Dim UnitIndex As Integer
        Dim sMsg As String = ""
        Dim sUnitCompulsorySallya() As String
        Dim i As Integer


        PlaySE(sSE_GO_NEXT)

        ' The save/load form is closed before leaving the camp, whichever way this method exits.
        frmSaveLoad.Close()

        '出撃可能ユニット
        If sUnitAbleToSally = "" Then

        Else
            ' Only units with a Sally value of "1" are checked against the allowed list.
            For UnitIndex = 0 To clsUnitPlayres.getLastIndex
                If clsUnitPlayres.Sally(UnitIndex) = "1" Then
                    ' A unit passes if its ID is one of the space-separated allowed IDs.
                    If InStr(" " & sUnitAbleToSally & " ", " " & clsUnitPlayres.ID(UnitIndex) & " ") = 0 Then
                        MsgFrm(clsUnitPlayres.Name(UnitIndex) & clsMasterConvertTerms.Data.Item("frmCampe_Msg_CantSally"), Me)
                        CloseFrm(Me)
                        ' The unit screen opens at the unit that failed, so the player can change
                        ' its sortie setting.
                        frmUnit.FormLoad9(clsUnitPlayres.ID(UnitIndex), True)
                        Exit Sub
                    End If
                End If
            Next
        End If

        '出撃できる最大ユニット数
        If sMaxUnitAbleToSally = "" Then

        Else
            ' CountSallyUnit is compared with the string read from the script, so Visual Basic
            ' converts between the two types before comparing.
            If clsUnitPlayres.CountSallyUnit() > sMaxUnitAbleToSally Then
                MsgFrm(clsMasterConvertTerms.Data.Item("frmCampe_Msg_ToManyUnit"), Me)
                CloseFrm(Me)
                ' No one unit fails this check, so the unit screen opens at the first unit.
                frmUnit.FormLoad9(clsUnitPlayres.ID(0), True)
                Exit Sub
            End If
        End If

        '出撃する必須ユニット
        If sUnitCompulsorySally = "" Then

        Else
            ' IDs are split on single spaces. Each one is looked up in the player's units.
            sUnitCompulsorySallya = Split(sUnitCompulsorySally, " ")
            For i = 0 To UBound(sUnitCompulsorySallya)

                UnitIndex = clsUnitPlayres.getIndexFromID(sUnitCompulsorySallya(i))

                ' An ID that is not among the player's units is reported as a script error and
                ' skipped, so it never blocks the sortie.
                If UnitIndex < 0 Then
                    ErrMsg("wrong UnitID at UnitCompulsorySally in CampeScriptFile. UNIT_COMPULSORY_SALLY:" & sUnitCompulsorySally, sNextScriptFile)
                    Continue For
                End If

                ' The first required unit that is not set to sortie stops the checks, and the unit
                ' screen opens at that unit.
                If clsUnitPlayres.Sally(UnitIndex) <> "1" Then
                    MsgFrm(clsUnitPlayres.Name(UnitIndex) & clsMasterConvertTerms.Data.Item("frmCampe_Msg_MustSally"), Me)
                    CloseFrm(Me)
                    frmUnit.FormLoad9(clsUnitPlayres.ID(UnitIndex), True)
                    Exit Sub
                End If
            Next i
        End If

        ' sNextScriptFile is updated before ChangeFrm, so the next form finds the script it should
        ' load.
        sNextScriptFile = GoNext.NextScriptFile
        ChangeFrm(GoNext.NextForm, Me, GoNext.NextAnime)

    End Sub

    Private Sub btnShutDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShutDown.Click
        PlaySE(sSE_SHUT_DOWN)
        ' Closing the MDI parent ends the whole application, not just this form.
        MDIParent1.Close()
    End Sub

    Private Sub btnSaveLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveLoad.Click
        PlaySE(sSE_SAVE_LOAD)
        ' Opens save/load with saving allowed and "CA" as the form code, the same code FormLoad2
        ' uses for the autosave.
        frmSaveLoad.parameterShowBtnSave = True
        frmSaveLoad.parameterNextForm = "CA"
        frmSaveLoad.Show()
    End Sub


    Private Sub btnShowFrmDebug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowFrmDebug.Click
        frmDebug.Show()
    End Sub

    Private Sub btnUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnit.Click

        PlaySE(sSE_UNIT)
        ' Closes the camp before opening the unit screen with an empty unit ID, so no unit is
        ' picked in advance. The unit screen opened by btnGoNext gets a specific ID instead.
        CloseFrm(Me)
        frmUnit.FormLoad9("", True)

    End Sub


    ''' <summary>
    ''' Buy mode: Buy is enabled and Sell disabled before the shop opens. The shop's item list from
    ''' DrawForm is passed as the first argument and the player's C items as the second.
    ''' </summary>
    Private Sub btnShopCBuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShopCBuy.Click
        PlaySE(sSE_SHOP_C_BUY)
        frmShop.btnBuy.Enabled = True
        frmShop.btnSell.Enabled = False
        CloseFrm(Me)
        frmShop.FormLoad9(clsShopItemC, clsItemCPlayres)
    End Sub

    Private Sub btnShopEBuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShopEBuy.Click
        PlaySE(sSE_SHOP_E_BUY)
        frmShop.btnBuy.Enabled = True
        frmShop.btnSell.Enabled = False
        CloseFrm(Me)
        frmShop.FormLoad9(clsShopItemE, clsItemEPlayres)
    End Sub


    ''' <summary>
    ''' Sell mode: the player's own C items are passed as both arguments, so the shop lists what the
    ''' player holds. Only Sell is enabled.
    ''' </summary>
    Private Sub btnShopCSell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShopCSell.Click
        PlaySE(sSE_SHOP_C_SELL)
        frmShop.btnBuy.Enabled = False
        frmShop.btnSell.Enabled = True
        CloseFrm(Me)
        frmShop.FormLoad9(clsItemCPlayres, clsItemCPlayres)
    End Sub

    ''' <summary>
    ''' Same as the C sell handler, but for E items.
    ''' </summary>
    Private Sub btnShopESell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShopESell.Click
        PlaySE(sSE_SHOP_E_SELL)
        frmShop.btnBuy.Enabled = False
        frmShop.btnSell.Enabled = True
        CloseFrm(Me)
        frmShop.FormLoad9(clsItemEPlayres, clsItemEPlayres)
    End Sub


    Private Sub lblConf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblConf.Click
        frmConf.Show()
    End Sub

End Class
End Namespace
