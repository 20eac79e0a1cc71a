' Plays a tab-separated drama script one line per step on a maximised form. FormLoad2 picks or
' loads the script and draws its first line. DrawForm2 then reads the line at oScriptFile.inx,
' advances inx, applies that line's sound, party, skill, item and money changes, and shows a
' background, speech, narration or scene-only view according to the kind column. Steps come from
' clicks or Space/Enter in manual mode and from Timer1 ticks in auto mode, where a click only
' stops auto play. An "EN" line marks the script as read and either reloads this form with the
' next script or passes control to another screen, while the two preview flags, isPrevDrama and
' isPrevFukidasi, disable the menu labels.
Namespace SimuTukuReru
Public Class frmDrama
    ''' <summary>
    ''' True while lines advance on Timer1 ticks; DrawForm2 and FormLoad2 turn the timer off while
    ''' they work and back on at the end only when this is True.
    ''' </summary>
    Public isAuto As Boolean

    ''' <summary>
    ''' Script shown before the current one, kept only so the history view can show both; it is
    ''' Nothing after a load with Loaded set to True.
    ''' </summary>
    Dim oScriptFilePrev As clsDramaScriptFile
    Dim oScriptFile As clsDramaScriptFile
    ''' <summary>
    ''' Fades in a new background; created at form load with the value 10 and used by DrawForm2 only
    ''' when the background name changes outside preview mode.
    ''' </summary>
    Dim FadeForm As clsFadeInOut

    ''' <summary>
    ''' Set by PrevFukidasi and cleared only by FormLoad2; while True, DrawForm2 returns at once and
    ''' every menu label handler exits.
    ''' </summary>
    Dim isPrevFukidasi As Boolean
    ''' <summary>
    ''' True when FormLoad2 is given a ready script instead of loading one by name; it routes BGM to
    ''' PlayBGMPrev, skips the background fade and disables the menu labels.
    ''' </summary>
    Dim isPrevDrama As Boolean
    ''' <summary>
    ''' Background name of the last fully drawn line, compared with the next line so that the fade
    ''' runs only when the name changes.
    ''' </summary>
    Dim BGIPrev As String

    ''' <summary>
    ''' Menu text colour read once at load and given to every menu label.
    ''' </summary>
    Dim FCol As Color

    ''' <param name="StartIndex">開始行番号</param>
    Public Sub FormLoad2(ByRef oSF As clsDramaScriptFile, Optional ByVal StartIndex As String = "0", Optional ByVal Loaded As Boolean = False)
        Application.DoEvents()
        ' The timer stays off while the script is set up, so a tick cannot draw from a
        ' half-prepared script; it is turned back on at the end if auto mode is on.
        If isAuto = True Then
            Timer1.Enabled = False
        End If
        Me.WindowState = FormWindowState.Maximized

        ' The skip label shows only when this script name is already in the read list, which
        ' DrawForm2 fills when a script reaches its "EN" line.
        If clsReadedScriptFileList.Data.Contains(sNextScriptFile) = True Then
            lblGoNext.Visible = True
        Else
            lblGoNext.Visible = False
        End If


        '設定系
        If oSF Is Nothing = True Then
            ' When Loaded is True the previous script is dropped instead of the current one being
            ' pushed into oScriptFilePrev, so history then covers only the new script.
            If Loaded = True Then
                oScriptFilePrev = Nothing
            Else
                oScriptFilePrev = oScriptFile
            End If
            oScriptFile = New clsDramaScriptFile(PATH_DRAMA_SCRIPT & sNextScriptFile, MAX_LINE_ON_DRAMA_SCRIPT_FILE)
            isPrevDrama = False
            oScriptFile.inx = toNum(StartIndex)
        Else
            oScriptFile = oSF
            isPrevDrama = True
        End If

        isPrevFukidasi = False

        ' DrawForm2 draws the line at inx and moves inx one forward, so the form opens on the
        ' requested start line.
        Call DrawForm2()
        '頭出し
        Call DrowNextDramaScript(Me.lblNextScriptFile)

        frmLoadingData.CloseFrm()

        Call SetFontAutoManual()
        If isAuto = True Then
            Timer1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Bolds the label of whichever mode, auto or manual, is active, and uses the plain font for
    ''' the other.
    ''' </summary>
    Private Sub SetFontAutoManual()
        If isAuto = True Then
            lblAuto.Font = MenuFontB
            lblManual.Font = MenuFont
        Else
            lblAuto.Font = MenuFont
            lblManual.Font = MenuFontB
        End If

    End Sub

    ''' <summary>
    ''' Space and Enter act exactly like a mouse click: they advance one line in manual mode or stop
    ''' auto mode.
    ''' </summary>
    Private Sub frmDrama_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Space Or e.KeyCode = Keys.Enter Then
            Call Clicked()
        End If
    End Sub
    Private Sub frmDrama_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Bottom anchoring keeps the face, name and speech controls at the same distance from the
        ' bottom edge when the form is maximised.
        picFace.Anchor = AnchorStyles.Bottom
        lblName.Anchor = AnchorStyles.Bottom
        lblForwardName.Anchor = AnchorStyles.Bottom
        lblFukidasi.Anchor = AnchorStyles.Bottom
        lblForwardFukidasi.Anchor = AnchorStyles.Bottom

        Call InitForm(Me)
        Me.Text = "Drama"

        Me.lblNarration.TextAlign = ContentAlignment.TopLeft
        Me.lblNextScriptFile.Font = MenuFontB

        ' All overlay controls are transparent so that the background image drawn on the form
        ' shows through behind them.
        Me.lblFowordImg.BackColor = Color.Transparent
        Me.lblFowordImgL.BackColor = Color.Transparent
        Me.lblFowordImgR.BackColor = Color.Transparent
        Me.lblNarrationBase.BackColor = Color.Transparent
        Me.lblNarration.BackColor = Color.Transparent
        Me.picFace.BackColor = Color.Transparent
        Me.lblFukidasi.BackColor = Color.Transparent
        Me.lblForwardFukidasi.BackColor = Color.Transparent
        Me.lblForwardName.BackColor = Color.Transparent
        Me.lblName.BackColor = Color.Transparent

        Me.lblFowordImg.ImageAlign = ContentAlignment.TopLeft
        Me.lblFowordImgL.ImageAlign = ContentAlignment.TopLeft
        Me.lblFowordImgR.ImageAlign = ContentAlignment.TopLeft


        Me.lblFukidasi.TextAlign = ContentAlignment.MiddleCenter
        Me.lblForwardFukidasi.TextAlign = ContentAlignment.TopLeft

        Me.lblSaveLoad.TextAlign = ContentAlignment.MiddleCenter
        Me.lblConf.TextAlign = ContentAlignment.MiddleCenter

        Call DrowSaveLoad(lblSaveLoad)
        Call DrowConf(lblConf)

        With Me.lblAuto
            .Font = MenuFontB
            .BackColor = Color.Transparent
            .Text = "自動的に読み進む"
            .TextAlign = ContentAlignment.MiddleCenter
        End With

        With Me.lblManual
            .Font = MenuFontB
            .BackColor = Color.Transparent
            .Text = "手動で読み進む"
            .TextAlign = ContentAlignment.MiddleCenter
            ' subManual puts the form in manual mode and bolds the manual label, unless a preview
            ' flag is already set, in which case it does nothing.
            Call subManual()
        End With

        With Me.lblShowDramaText
            .Font = MenuFontB
            .BackColor = Color.Transparent
            .Text = "履歴表示"
            .TextAlign = ContentAlignment.MiddleCenter
        End With


        With Me.lblGoNext
            .Font = MenuFontB
            .BackColor = Color.Transparent
            .Text = "このパートを読まずに次へ"
            .TextAlign = ContentAlignment.MiddleCenter
        End With


        Me.FadeForm = New clsFadeInOut(Me, 10)
        ' The setting is read as a single packed ARGB integer through toNum and Color.FromArgb.
        FCol = Color.FromArgb(toNum(clsSystemInit.Data.Item("MenuTextColor")))

        lblSaveLoad.ForeColor = FCol
        lblAuto.ForeColor = FCol
        lblManual.ForeColor = FCol
        lblConf.ForeColor = FCol
        lblShowDramaText.ForeColor = FCol
        lblGoNext.ForeColor = FCol

    End Sub
    ''' <summary>
    ''' Lays out the speech bubble and name plate from the given image names and string coordinates,
    ''' using a sample face, a test name and filler text, so a voice layout can be checked; it sets
    ''' isPrevFukidasi, which freezes script drawing and the menu labels.
    ''' </summary>
    Public Sub PrevFukidasi(ByRef ImgFukidasi As String, ByRef ImgName As String, ByRef ImgForwardFukidasi As String, ByRef ImgForwardName As String, ByRef LocationFukidasiX As String, ByRef LocationFukidasiY As String, ByRef FukidasiWidth As String, ByRef FukidasiHeight As String, ByRef LocationNameX As String, ByRef LocationNameY As String, ByRef NameWidth As String, ByRef NameHeight As String, ByRef LocationForwardFukidasiX As String, ByRef LocationForwardFukidasiY As String, ByRef ForwardFukidasiWidth As String, ByRef ForwardFukidasiHeight As String, ByRef LocationForwardNameX As String, ByRef LocationForwardNameY As String, ByRef ForwardNameWidth As String, ByRef ForwardNameHeight As String, ByRef TextAlign As String)

        isPrevFukidasi = True
        ' Minimised first, as ChangeFrm leaves a screen, so that maximising brings the drama screen
        ' in front of a screen that another preview maximised.
        Me.WindowState = FormWindowState.Minimized
        Me.WindowState = FormWindowState.Maximized

        Call SetBGI(Me.picFace, PATH_IMG_SYSTEM, "SampleFace01.gif")
        Call SetBGI(Me.lblFukidasi, PATH_FUKIDASI, ImgFukidasi)
        Call SetBGI(Me.lblForwardName, PATH_IMG_NAME, ImgForwardName)
        Call SetBGI(Me.lblForwardFukidasi, PATH_FUKIDASI, ImgForwardFukidasi)
        Call SetBGI(Me.lblName, PATH_IMG_NAME, ImgName)

        Call setLocation(lblForwardFukidasi, LocationForwardFukidasiX, LocationForwardFukidasiY)
        Call setSize(lblForwardFukidasi, ForwardFukidasiWidth, ForwardFukidasiHeight)
        Call setLocation(lblForwardName, LocationForwardNameX, LocationForwardNameY)
        Call setSize(lblForwardName, ForwardNameWidth, ForwardNameHeight)

        Call setLocation(lblFukidasi, LocationFukidasiX, LocationFukidasiY)
        Call setSize(lblFukidasi, FukidasiWidth, FukidasiHeight)
        Call setLocation(lblName, LocationNameX, LocationNameY)
        Call setSize(lblName, NameWidth, NameHeight)

        ' Only "C" centres the name text; any other value, including an empty one, aligns it left.
        If TextAlign = "C" Then
            Me.lblForwardName.TextAlign = ContentAlignment.MiddleCenter
        Else
            Me.lblForwardName.TextAlign = ContentAlignment.MiddleLeft
        End If

        Me.lblForwardName.Text = "テスト名前"
        Me.lblForwardFukidasi.Font = New Font("メイリオ", 15, FontStyle.Regular)
        Me.lblForwardFukidasi.Text = "TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData "

        ' The back bubble label carries only its image, so its text is cleared; the preview text
        ' goes in the front bubble.
        Me.lblFukidasi.Text = ""

        Me.lblForwardFukidasi.Show()
        Me.lblNarration.Hide()
        Me.lblNarrationBase.Hide()
        Me.lblForwardName.Show()
        Me.lblFukidasi.Show()
        Me.lblFowordImg.Show()
        Me.lblFowordImgL.Show()
        Me.lblFowordImgR.Show()
        Me.lblName.Show()
        Me.picFace.Location = FACE_LOCATION
    End Sub

    ''' <summary>描画を指示する関数 <br>
    ''' ファイルを解析して描画用の変数で戻し読み込みする</br></summary>
    Public Sub DrawForm2()
        '画面ちらつき防止のため二重バッファを有効にする
        Me.SuspendLayout()
        ' These styles are set again on every draw; together with SuspendLayout they reduce
        ' flicker while many controls change at once.
        Me.SetStyle(Windows.Forms.ControlStyles.DoubleBuffer, True)
        Me.SetStyle(Windows.Forms.ControlStyles.UserPaint, True)
        Me.SetStyle(Windows.Forms.ControlStyles.AllPaintingInWmPaint, True)

        '自動描画を停止
        If isAuto = True Then
            Timer1.Enabled = False
        End If
        ' Every early exit calls ResumeLayout to balance the SuspendLayout above, and leaves
        ' Timer1 off, so auto play also stops at the end of the file or on a bad line.
        If isPrevFukidasi = True Then
            Me.ResumeLayout()
            Exit Sub
        End If
        If oScriptFile.inx > oScriptFile.LastIndex Then
            '最終行なら終了
            Me.ResumeLayout()
            Exit Sub
        End If
        ' Columns are picked by index constants of clsDramaScriptFile, so each line must carry at
        ' least as many tab-separated fields as the highest index used.
        Dim SplitLine As String() = Split(oScriptFile.Line(oScriptFile.inx), vbTab)
        Dim ImgID As String
        Dim Col As Color
        Dim UnitIndex As Integer
        Dim Index As Integer
        ' inx is moved on before the line is handled, so afterwards it always names the next line
        ' to draw; saving relies on this and stores inx - 1.
        oScriptFile.inx = oScriptFile.inx + 1

        '条件指定の見出し
        If SplitLine(clsDramaScriptFile.KBN) = "EN" Then
            If clsReadedScriptFileList.Data.Contains(sNextScriptFile) = True Then
            Else
                clsReadedScriptFileList.Data.Add(sNextScriptFile, "")
            End If

            ' When EndGame returns True nothing more happens here; otherwise the next script name
            ' is stored and play moves on.
            If EndGame(SplitLine(clsDramaScriptFile.NEXT_FORM), SplitLine(clsDramaScriptFile.NEXT_SCRIPT_FILE), Me) = True Then
                Me.ResumeLayout()
                Exit Sub
            End If
            sNextScriptFile = Trim(SplitLine(clsDramaScriptFile.NEXT_SCRIPT_FILE))

            If Trim(SplitLine(clsDramaScriptFile.NEXT_FORM)) = "DO" And Trim(SplitLine(clsDramaScriptFile.NEXT_ANIME)) = "" Then
                Call FormLoad2(Nothing, "0", False)
            Else
                Call ChangeFrm(SplitLine(clsDramaScriptFile.NEXT_FORM), Me, SplitLine(clsDramaScriptFile.NEXT_ANIME))
            End If
            Me.ResumeLayout()
            Exit Sub

        End If
        '----------------
        '●演出
        '----------------

        'BGM
        If isPrevDrama = True Then
            ' Preview playback uses PlayBGMPrev; normal play uses PlayBGM.
            Lib_frmBGM.PlayBGMPrev(SplitLine(clsDramaScriptFile.BGM))
        Else
            Lib_frmBGM.PlayBGM(SplitLine(clsDramaScriptFile.BGM))
        End If


        'SE
        Call PlaySE(SplitLine(clsDramaScriptFile.SE))
        '音声
        Call PlaySoundVoice(SplitLine(clsDramaScriptFile.SV))

        ' A unit found by its ID has its text fields replaced by the line's columns even when
        ' those columns are empty.
        UnitIndex = clsUnitPlayres.getIndexFromID(SplitLine(clsDramaScriptFile.CHANGE_UNIT_ID))
        If UnitIndex >= 0 Then
            With clsUnitPlayres
                .Job(UnitIndex) = SplitLine(clsDramaScriptFile.CHANGE_JOB)
                .UnitType(UnitIndex) = SplitLine(clsDramaScriptFile.CHANGE_UNIT_TYPE)
                .Name(UnitIndex) = SplitLine(clsDramaScriptFile.CHANGE_NAME)
                .Position(UnitIndex) = SplitLine(clsDramaScriptFile.CHANGE_POSITION)
                .Note(UnitIndex) = SplitLine(clsDramaScriptFile.CHANGE_NOTE)
                .Img(UnitIndex) = SplitLine(clsDramaScriptFile.CHANGE_IMG)
                .Sex(UnitIndex) = SplitLine(clsDramaScriptFile.CHANGE_SEX)
                .ImgPiece(UnitIndex) = SplitLine(clsDramaScriptFile.CHANGE_IMG_PIECE)
                ' Numeric columns are added to the current values rather than replacing them, so a
                ' CHANGE_LV of 2 on a level 5 unit gives level 7; SumStatus1 runs only after every
                ' field has been updated.
                .LV(UnitIndex) += toNum(SplitLine(clsDramaScriptFile.CHANGE_LV))
                .Experience(UnitIndex) += toNum(SplitLine(clsDramaScriptFile.CHANGE_EXPERIENCE))
                .MaxHP(UnitIndex) += toNum(SplitLine(clsDramaScriptFile.CHANGE_MAX_HP))
                .MaxMP(UnitIndex) += toNum(SplitLine(clsDramaScriptFile.CHANGE_MAX_MP))
                .Powor(UnitIndex) += toNum(SplitLine(clsDramaScriptFile.CHANGE_POWOR))
                .MagicPowor(UnitIndex) += toNum(SplitLine(clsDramaScriptFile.CHANGE_MAGIC_POWOR))
                .Guard(UnitIndex) += toNum(SplitLine(clsDramaScriptFile.CHANGE_GUARD))
                .MagicGuard(UnitIndex) += toNum(SplitLine(clsDramaScriptFile.CHANGE_MAGIC_GUARD))
                .Instantaneous(UnitIndex) += toNum(SplitLine(clsDramaScriptFile.CHANGE_INSTANTANEOUS))
                .Tecnic(UnitIndex) += toNum(SplitLine(clsDramaScriptFile.CHANGE_TECNIC))
                .Reflexes(UnitIndex) += toNum(SplitLine(clsDramaScriptFile.CHANGE_REFLEXES))
                .Charm(UnitIndex) += toNum(SplitLine(clsDramaScriptFile.CHANGE_CHARM))
                .MovingRange(UnitIndex) += toNum(SplitLine(clsDramaScriptFile.CHANGE_MOVING_RANGE))
                .MaxRound(UnitIndex) += toNum(SplitLine(clsDramaScriptFile.CHANGE_MAX_ROUND))
                Call .SumStatus1(UnitIndex)
            End With
        End If

        ' Each skill lookup returns a negative index when the ID is not found, and then that
        ' skill's usable flag is left unchanged.
        Index = clsMatterAttack.getIndexFromID(SplitLine(clsDramaScriptFile.MATTER_ATTACK_ID))
        If Index >= 0 Then
            clsMatterAttack.AbleToUse(Index) = SplitLine(clsDramaScriptFile.ABLE_TO_USE__MATTER_ATTACK)
        End If
        Index = clsMagicAttack.getIndexFromID(SplitLine(clsDramaScriptFile.MAGIC_ATTACK_ID))
        If Index >= 0 Then
            clsMagicAttack.AbleToUse(Index) = SplitLine(clsDramaScriptFile.ABLE_TO_USE__MAGIC_ATTACK)
        End If
        Index = clsMagicRecovery.getIndexFromID(SplitLine(clsDramaScriptFile.MAGIC_RECOVERY_ID))
        If Index >= 0 Then
            clsMagicRecovery.AbleToUse(Index) = SplitLine(clsDramaScriptFile.ABLE_TO_USE__MAGIC_RECOVERY)
        End If

        ' Money and the two item kinds change only when their column is non-empty; the item ID and
        ' amount are passed on as strings.
        If SplitLine(clsDramaScriptFile.ADD_MONEY) <> "" Then
            clsMoneyPlayres.Money += toNum(SplitLine(clsDramaScriptFile.ADD_MONEY))
        End If

        If SplitLine(clsDramaScriptFile.ADD_ITEM_C) <> "" Then
            clsItemCPlayres.AddAmount(SplitLine(clsDramaScriptFile.ADD_ITEM_C), SplitLine(clsDramaScriptFile.ADD_ITEM_C_AMOUNT))
        End If

        If SplitLine(clsDramaScriptFile.ADD_ITEM_E) <> "" Then
            clsItemEPlayres.AddAmount(SplitLine(clsDramaScriptFile.ADD_ITEM_E), SplitLine(clsDramaScriptFile.ADD_ITEM_E_AMOUNT))
        End If

        If SplitLine(clsDramaScriptFile.ADD_UNIT) <> "" Then
            clsUnitPlayres.AddRecord(SplitLine(clsDramaScriptFile.ADD_UNIT))
        End If

        '背景画像の描画
        If isPrevDrama = True Then
            ' Preview mode sets the background directly, without the fade.
            Call SetBGI(Me, PATH_BGI, SplitLine(clsDramaScriptFile.BGI))
        Else
            ' With backgrounds "a", "a", "b" on three lines, the fade runs on the first line and
            ' again on the third. Every overlay and menu label is hidden first so that only the
            ' fading background shows, and the code below shows them again after FadeIn returns.
            If BGIPrev <> SplitLine(clsDramaScriptFile.BGI) Then
                lblFowordImg.Hide()
                lblFowordImgL.Hide()
                lblFowordImgR.Hide()
                lblForwardFukidasi.Hide()
                picFace.Hide()
                lblNarration.Hide()
                lblNarrationBase.Hide()
                lblForwardName.Hide()
                lblFukidasi.Hide()
                lblName.Hide()

                lblSaveLoad.Hide()
                lblAuto.Hide()
                lblManual.Hide()
                lblConf.Hide()
                lblShowDramaText.Hide()
                lblGoNext.Hide()

                FadeForm.FadeIn(PATH_BGI, SplitLine(clsDramaScriptFile.BGI))
            End If
        End If

        '文字色
        Col = GetColor(SplitLine(clsDramaScriptFile.TEXT_COLOR))
        lblForwardFukidasi.ForeColor = Col
        lblName.ForeColor = Col
        lblNarration.ForeColor = Col

        '分岐別設定
        Select Case SplitLine(clsDramaScriptFile.KBN)
            ' "TI" shows only the background and foreground images: all speech, face and narration
            ' controls are hidden.
            Case "TI"
                '情景は最初だけ
                lblForwardFukidasi.Hide()
                picFace.Hide()
                lblNarration.Hide()
                lblNarrationBase.Hide()
                lblForwardName.Hide()
                lblFukidasi.Hide()
                lblName.Hide()
            Case "VO"
                '顔画像表示
                If SplitLine(clsDramaScriptFile.FACE) = "" Then
                    picFace.Hide()
                Else
                    picFace.Show()
                    Call SetBGI(Me.picFace, PATH_FACE, SplitLine(clsDramaScriptFile.FACE))
                End If
                With clsMasterConfVoice
                    ImgID = SplitLine(clsDramaScriptFile.CONF_VOICE_ID)
                    ' An ID missing from the voice settings leaves the bubble and name images and
                    ' positions from the previous line in place.
                    If .ID.Contains(ImgID) Then
                        Call SetBGI(Me.lblFukidasi, PATH_FUKIDASI, .ImgFukidasi.Item(ImgID))
                        Call SetBGI(Me.lblName, PATH_IMG_NAME, .ImgName.Item(ImgID))
                        Call SetBGI(Me.lblForwardName, PATH_IMG_NAME, .ImgForwardName.Item(ImgID))
                        Call SetBGI(Me.lblForwardFukidasi, PATH_FUKIDASI, .ImgForwardFukidasi.Item(ImgID))

                        Call setLocation(Me.lblForwardFukidasi, .LocationForwardFukidasiX.Item(ImgID), .LocationForwardFukidasiY.Item(ImgID))
                        Call setSize(Me.lblForwardFukidasi, .ForwardFukidasiWidth.Item(ImgID), .ForwardFukidasiHeight.Item(ImgID))
                        Call setLocation(Me.lblForwardName, .LocationForwardNameX.Item(ImgID), .LocationForwardNameY.Item(ImgID))
                        Call setSize(Me.lblForwardName, .ForwardNameWidth.Item(ImgID), .ForwardNameHeight.Item(ImgID))

                        Call setLocation(Me.lblFukidasi, .LocationFukidasiX.Item(ImgID), .LocationFukidasiY.Item(ImgID))
                        Call setSize(Me.lblFukidasi, .FukidasiWidth.Item(ImgID), .FukidasiHeight.Item(ImgID))
                        Call setLocation(Me.lblName, .LocationNameX.Item(ImgID), .LocationNameY.Item(ImgID))
                        Call setSize(Me.lblName, .NameWidth.Item(ImgID), .NameHeight.Item(ImgID))
                    End If
                    If .TextAlign.Item(ImgID) = "C" Then
                        Me.lblForwardName.TextAlign = ContentAlignment.MiddleCenter
                    Else
                        Me.lblForwardName.TextAlign = ContentAlignment.MiddleLeft
                    End If
                End With

                Me.lblForwardName.Text = SplitLine(clsDramaScriptFile.NAME)
                ' Only "MC" (after trimming) centres the speech text; anything else aligns it
                ' top-left.
                If Trim(SplitLine(clsDramaScriptFile.TEXT_ALIGN)) = "MC" Then
                    Me.lblForwardFukidasi.TextAlign = ContentAlignment.MiddleCenter
                Else
                    Me.lblForwardFukidasi.TextAlign = ContentAlignment.TopLeft
                End If


                '以下に字体の処理
                Me.lblForwardFukidasi.Font = getFont(SplitLine(clsDramaScriptFile.FONT_SIZE))
                ' Each KAIGYO_CODE marker in the script text becomes a real line break.
                Me.lblForwardFukidasi.Text = Replace(SplitLine(clsDramaScriptFile.TXT), KAIGYO_CODE, vbCrLf)


                Me.lblNarration.Hide()
                Me.lblNarrationBase.Hide()

                Me.lblFukidasi.Show()
                Me.lblForwardFukidasi.Show()
                Me.lblName.Show()
                Me.lblForwardName.Show()
            Case "NA"

                ' Narration text that is empty or only spaces hides the narration box but still
                ' hides the speech controls below.
                If Trim(SplitLine(clsDramaScriptFile.TXT)) = "" Then
                    'ナレーション描画なし
                    Me.lblNarration.Hide()
                    Me.lblNarrationBase.Hide()
                Else
                    ' ナレーションを描画
                    Me.lblNarration.Font = getFont(SplitLine(clsDramaScriptFile.FONT_SIZE))
                    Me.lblNarration.Text = Replace(SplitLine(clsDramaScriptFile.TXT), KAIGYO_CODE, vbCrLf)
                    With clsMasterConfNarration
                        ImgID = SplitLine(clsDramaScriptFile.CONF_NOTE_ID)
                        If .ID.Contains(ImgID) Then
                            Call SetBGI(Me.lblNarration, PATH_NARRATION, .ImgForward.Item(ImgID))
                            Call SetBGI(Me.lblNarrationBase, PATH_NARRATION, .Img.Item(ImgID))
                            Call setLocation(Me.lblNarration, .LocationX.Item(ImgID), .LocationY.Item(ImgID))
                            Call setSize(Me.lblNarration, .Width.Item(ImgID), .Height.Item(ImgID))
                        End If
                    End With

                    ' The backing label takes the height of its image so that the panel fits the
                    ' picture; without an image its height is kept.
                    If Me.lblNarrationBase.Image Is Nothing = False Then
                        Me.lblNarrationBase.Height = Me.lblNarrationBase.Image.Height
                    End If
                    Me.lblNarration.Show()
                    Me.lblNarrationBase.Show()

                End If
                Me.lblForwardFukidasi.Hide()
                Me.picFace.Hide()
                Me.lblForwardName.Hide()
                Me.lblFukidasi.Hide()
                Me.lblName.Hide()
            ' An unknown kind reports an error with the script name and stops before the
            ' foreground images, menus and BGIPrev are updated.
            Case Else
                Call ErrMsg("division in ScriptFile is wrong. division：" & SplitLine(clsDramaScriptFile.KBN), sNextScriptFile)
                Me.ResumeLayout()
                Exit Sub
        End Select

        '前景表示
        Me.lblFowordImg.Show()
        Me.lblFowordImgL.Show()
        Me.lblFowordImgR.Show()

        '前景表示
        Call SetBGI(Me.lblFowordImg, PATH_FOWORD_IMG, SplitLine(clsDramaScriptFile.FOWORD_IMG))
        Call SetBGI(Me.lblFowordImgL, PATH_FOWORD_IMG, SplitLine(clsDramaScriptFile.FOWORD_IMG_L))
        Call SetBGI(Me.lblFowordImgR, PATH_FOWORD_IMG, SplitLine(clsDramaScriptFile.FOWORD_IMG_R))

        ' "C" places the left and right foreground images further in, at x 115 and 565 (450
        ' apart); any other value places them at x 9 and 669 (660 apart), all at y 26.
        If SplitLine(clsDramaScriptFile.FOWORD_IMG_LR_ALIGN) = "C" Then
            lblFowordImgL.Location = New Point(115, 26)
            lblFowordImgR.Location = New Point(565, 26)
        Else
            lblFowordImgL.Location = New Point(9, 26)
            lblFowordImgR.Location = New Point(669, 26)
        End If


        ' The history and settings windows close on every drawn line, so neither stays open while
        ' the story moves on.
        frmDramaText.Close()
        frmConf.Close()

        'ON、OFFの設定

        Me.lblSaveLoad.Show()
        Me.lblAuto.Show()
        Me.lblManual.Show()
        Me.lblConf.Show()
        Me.lblShowDramaText.Show()
        '前にした試しがあれば表示
        If clsReadedScriptFileList.Data.Contains(sNextScriptFile) = True Then
            lblGoNext.Visible = True
        Else
            lblGoNext.Visible = False
        End If

        ' Updated only after a successful draw, so a line that fails with an unknown kind does not
        ' change which background counts as current.
        BGIPrev = SplitLine(clsDramaScriptFile.BGI)

        '顔画像を最新表示
        picFace.Location = FACE_LOCATION

        Me.ResumeLayout()

        If isAuto = True Then
            Timer1.Enabled = True
        End If
        If SplitLine(clsDramaScriptFile.KBN) = "EN" Then
            Timer1.Enabled = False
        End If

    End Sub
    ''' <summary>テキストが空のコントロールを隠す関数</summary>
    Private Sub _Hide(ByRef oCon As Control)
        If oCon.Text = "" Then
            oCon.Hide()
        End If
    End Sub
    ''' <summary>
    ''' In auto mode a click only switches to manual mode and does not advance; in manual mode it
    ''' draws the next line.
    ''' </summary>
    Private Sub Clicked()

        If isAuto = True Then
            '自動描画の停止
            Call subManual()
        Else
            Call DrawForm2()
        End If

    End Sub
    Private Sub frmDrama_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick

        Call Clicked()

    End Sub

    ''' <summary>ナレーション描画エリアをクリックした時の処理</summary>
    Private Sub lblNarration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNarration.Click
        Call Clicked()
    End Sub

    ''' <summary>台詞描画エリアをクリックした時の処理</summary>
    Private Sub lblVoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblForwardFukidasi.Click
        Call Clicked()
    End Sub

    ''' <summary>顔描画エリアをクリックした時の処理</summary>
    Private Sub picFace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFace.Click
        Call Clicked()
    End Sub

    ''' <summary>名前描画エリアをクリックした時の処理</summary>
    Private Sub lblName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblForwardName.Click
        Call Clicked()
    End Sub
    ''' <summary>吹き出し描画エリアをクリックした時の処理</summary>
    Private Sub lblFukidasi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFukidasi.Click
        Call Clicked()
    End Sub

    Private Sub lblFowordImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFowordImg.Click
        Call Clicked()
    End Sub

    Private Sub lblFowordImgL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFowordImgL.Click
        Call Clicked()
    End Sub

    Private Sub lblFowordImgR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblFowordImgR.Click
        Call Clicked()
    End Sub

    Private Sub lblNarrationBase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNarrationBase.Click
        Call Clicked()
    End Sub

    Private Sub lblNameBase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblName.Click
        Call Clicked()
    End Sub

    Private Sub lblNextScriptFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNextScriptFile.Click
        Call Clicked()
    End Sub

    Private Sub btnShowFrmDebug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'デバック
        frmDebug.Show()
    End Sub

    ''' <summary>
    ''' Saving is available only in normal play; the switch to manual stops the timer so the story
    ''' does not move on behind the save screen.
    ''' </summary>
    Private Sub lblSaveLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSaveLoad.Click
        If isPrevFukidasi Then
            Exit Sub
        End If

        If isPrevDrama Then
            Exit Sub
        End If
        Call subManual()

        frmSaveLoad.parameterShowBtnSave = True
        ' "DO" is the same value that DrawForm2 uses to stay in this drama form.
        frmSaveLoad.parameterNextForm = "DO"

        frmSaveLoad.parameterStartIndex = oScriptFile.inx - 1
        frmSaveLoad.Show()

    End Sub

    ''' <summary>
    ''' Turning the timer on here makes each following tick draw one line through DrawForm2.
    ''' </summary>
    Private Sub lblAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAuto.Click
        If isPrevFukidasi = True Then
            '前倒しの時は操作無効
            Exit Sub
        End If
        If isPrevDrama Then
            Exit Sub
        End If

        isAuto = True

        Timer1.Enabled = True
        Call SetFontAutoManual()
    End Sub

    Private Sub subManual()
        If isPrevFukidasi = True Then
            '前倒しの時は操作無効
            Exit Sub
        End If
        If isPrevDrama Then
            Exit Sub
        End If
        isAuto = False
        Timer1.Enabled = False
        Call SetFontAutoManual()
    End Sub

    ''' <summary>
    ''' Each tick draws one line, at the interval that MDIParent1 and the settings screen set.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Call DrawForm2()
    End Sub

    Private Sub lblManual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblManual.Click
        If isPrevFukidasi = True Then
            '前倒しの時は操作無効
            Exit Sub
        End If
        If isPrevDrama Then
            Exit Sub
        End If
        Call subManual()
    End Sub

    Private Sub lblShowDramaText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblShowDramaText.Click
        If isPrevFukidasi = True Then
            '前倒しの時は操作無効
            Exit Sub
        End If
        If isPrevDrama Then
            Exit Sub
        End If

        Call subManual()
        ' The history view gets both the previous and the current script, and the previous one may
        ' be Nothing.
        Call frmDramaText.Show2(oScriptFilePrev, oScriptFile)

    End Sub

    Private Sub lblGoNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblGoNext.Click
        If isPrevFukidasi = True Then
            '前倒しの時は操作無効
            Exit Sub
        End If

        If isPrevDrama Then
            Exit Sub
        End If

        ' Moving inx to LastIndex makes DrawForm2 draw only the final line and skip everything
        ' before it.
        oScriptFile.inx = oScriptFile.LastIndex
        Call DrawForm2()
    End Sub

    Private Sub lblConf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblConf.Click
        If isPrevFukidasi Then
            Exit Sub
        End If
        If isPrevDrama Then
            Exit Sub
        End If
        ' Manual mode is set before the settings screen opens so that no tick advances the story
        ' while it is open; the next drawn line closes it anyway.
        Call subManual()
        frmConf.Show()

    End Sub

End Class
End Namespace
