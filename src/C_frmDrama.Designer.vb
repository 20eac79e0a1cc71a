Namespace SimuTukuReru
Partial Class C_frmDrama
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblEpisode = New System.Windows.Forms.Label
        Me.lblScenario = New System.Windows.Forms.Label
        Me.btnPrev = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.btnAddLast = New System.Windows.Forms.Button
        Me.lv_List = New System.Windows.Forms.ListView
        Me.btnInsert = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.txtInsLine = New System.Windows.Forms.TextBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblNextForm = New System.Windows.Forms.Label
        Me.lblNextScriptFile = New System.Windows.Forms.Label
        Me.lblNextAnime = New System.Windows.Forms.Label
        Me.btnUpd = New System.Windows.Forms.Button
        Me.lblUpdLine = New System.Windows.Forms.Label
        Me.chkEndGame = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblNo = New System.Windows.Forms.Label
        Me.lblDelLine = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btnFowordImgLRAlignC = New System.Windows.Forms.Button
        Me.btnFowordImgLRAlignS = New System.Windows.Forms.Button
        Me.lblFowordImgLRAlign = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.btnImportFowordImgR = New System.Windows.Forms.Button
        Me.btnClearFowordImgR = New System.Windows.Forms.Button
        Me.lblFowordImgR = New System.Windows.Forms.Label
        Me.btnFowordImgR = New System.Windows.Forms.Button
        Me.Label65 = New System.Windows.Forms.Label
        Me.btnImportFowordImgL = New System.Windows.Forms.Button
        Me.btnClearFowordImgL = New System.Windows.Forms.Button
        Me.lblFowordImgL = New System.Windows.Forms.Label
        Me.btnFowordImgL = New System.Windows.Forms.Button
        Me.Label63 = New System.Windows.Forms.Label
        Me.btnClearTextColor = New System.Windows.Forms.Button
        Me.btnTextColor = New System.Windows.Forms.Button
        Me.lblTextColor = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnClearConfNote = New System.Windows.Forms.Button
        Me.btnConfNoteID = New System.Windows.Forms.Button
        Me.lblConfNoteIDName = New System.Windows.Forms.Label
        Me.lblConfNoteID = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblConfVoiceIDName = New System.Windows.Forms.Label
        Me.btnClearConfVoiceID = New System.Windows.Forms.Button
        Me.btnConfVoiceID = New System.Windows.Forms.Button
        Me.lblConfVoiceID = New System.Windows.Forms.Label
        Me.btnImportFace = New System.Windows.Forms.Button
        Me.btnClearFace = New System.Windows.Forms.Button
        Me.lblFace = New System.Windows.Forms.Label
        Me.btnFace = New System.Windows.Forms.Button
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblFace_ = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnTextAlignMC = New System.Windows.Forms.Button
        Me.btnTextAlignTL = New System.Windows.Forms.Button
        Me.lblTextAlign = New System.Windows.Forms.Label
        Me.txtTxt = New System.Windows.Forms.TextBox
        Me.txtFontSize = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblTextAlign_ = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.btnBGMStop = New System.Windows.Forms.Button
        Me.btnImportSV = New System.Windows.Forms.Button
        Me.btnClearSV = New System.Windows.Forms.Button
        Me.lblSV = New System.Windows.Forms.Label
        Me.btnSV = New System.Windows.Forms.Button
        Me.btnImportSE = New System.Windows.Forms.Button
        Me.btnClearSE = New System.Windows.Forms.Button
        Me.lblSE = New System.Windows.Forms.Label
        Me.btnSE = New System.Windows.Forms.Button
        Me.btnImportBGM = New System.Windows.Forms.Button
        Me.btnClearBGM = New System.Windows.Forms.Button
        Me.lblBGM = New System.Windows.Forms.Label
        Me.btnBGM = New System.Windows.Forms.Button
        Me.btnImportFowordImg = New System.Windows.Forms.Button
        Me.btnClearFowordImg = New System.Windows.Forms.Button
        Me.lblFowordImg = New System.Windows.Forms.Label
        Me.btnFowordImg = New System.Windows.Forms.Button
        Me.btnImportBGI = New System.Windows.Forms.Button
        Me.btnClearBGI = New System.Windows.Forms.Button
        Me.lblBGI = New System.Windows.Forms.Label
        Me.btnBGI = New System.Windows.Forms.Button
        Me.lblKbn = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.kbnNA = New System.Windows.Forms.RadioButton
        Me.kbnVO = New System.Windows.Forms.RadioButton
        Me.kbnTI = New System.Windows.Forms.RadioButton
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnImportChangeImgPiece = New System.Windows.Forms.Button
        Me.btnClearChangeImgPiece = New System.Windows.Forms.Button
        Me.lblChangeImgPiece = New System.Windows.Forms.Label
        Me.btnChangeImgPiece = New System.Windows.Forms.Button
        Me.btnClearChangeUnitType = New System.Windows.Forms.Button
        Me.btnChangeUnitType = New System.Windows.Forms.Button
        Me.lblChangeUnitTypeData = New System.Windows.Forms.Label
        Me.lblChangeUnitTypeID = New System.Windows.Forms.Label
        Me.btnClearChangeHealth = New System.Windows.Forms.Button
        Me.btnChangeHealth = New System.Windows.Forms.Button
        Me.lblChangeHealthData = New System.Windows.Forms.Label
        Me.lblChangeHealthID = New System.Windows.Forms.Label
        Me.btnClearChangeJob = New System.Windows.Forms.Button
        Me.btnChangeJob = New System.Windows.Forms.Button
        Me.lblChangeJobData = New System.Windows.Forms.Label
        Me.lblChangeJobID = New System.Windows.Forms.Label
        Me.btnClearChangeSex = New System.Windows.Forms.Button
        Me.lblChangeSexData = New System.Windows.Forms.Label
        Me.lblChangeSexID = New System.Windows.Forms.Label
        Me.btnChangeSex = New System.Windows.Forms.Button
        Me.btnImportChangeImg = New System.Windows.Forms.Button
        Me.btnClearChangeImg = New System.Windows.Forms.Button
        Me.lblChangeImg = New System.Windows.Forms.Label
        Me.btnChangeImg = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.btnClearChangeUnitID = New System.Windows.Forms.Button
        Me.btnChangeUnitID = New System.Windows.Forms.Button
        Me.lblChangeUnitName = New System.Windows.Forms.Label
        Me.lblChangeUnitID = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtChangeMaxRound = New System.Windows.Forms.TextBox
        Me.txtChangeMovingRange = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtChangeCharm = New System.Windows.Forms.TextBox
        Me.txtChangeReflexes = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtChangeTecnic = New System.Windows.Forms.TextBox
        Me.txtChangeInstantaneous = New System.Windows.Forms.TextBox
        Me.txtChangeMagicGuard = New System.Windows.Forms.TextBox
        Me.txtChangeGuard = New System.Windows.Forms.TextBox
        Me.txtChangeMagicPowor = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtChangeExperience = New System.Windows.Forms.TextBox
        Me.txtChangeLV = New System.Windows.Forms.TextBox
        Me.txtChangeNote = New System.Windows.Forms.TextBox
        Me.txtChangePosition = New System.Windows.Forms.TextBox
        Me.txtChangeName = New System.Windows.Forms.TextBox
        Me.txtChangePowor = New System.Windows.Forms.TextBox
        Me.txtChangeMaxMP = New System.Windows.Forms.TextBox
        Me.txtChangeMaxHP = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnClearAddItemE = New System.Windows.Forms.Button
        Me.btnAddItemE = New System.Windows.Forms.Button
        Me.lblAddItemEName = New System.Windows.Forms.Label
        Me.lblAddItemEID = New System.Windows.Forms.Label
        Me.btnClearAddItemC = New System.Windows.Forms.Button
        Me.btnAddItemC = New System.Windows.Forms.Button
        Me.lblAddItemCName = New System.Windows.Forms.Label
        Me.lblAddItemCID = New System.Windows.Forms.Label
        Me.txtAddItemEAmount = New System.Windows.Forms.TextBox
        Me.txtAddItemCAmount = New System.Windows.Forms.TextBox
        Me.txtAddMoney = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblAbleToUse_MagicRecovery = New System.Windows.Forms.Label
        Me.btnAbleToUse_MagicRecovery0 = New System.Windows.Forms.Button
        Me.btnAbleToUse_MagicRecovery1 = New System.Windows.Forms.Button
        Me.btnClearMagicRecoveryID = New System.Windows.Forms.Button
        Me.lblMagicRecoveryName = New System.Windows.Forms.Label
        Me.lblMagicRecoveryID = New System.Windows.Forms.Label
        Me.btnMagicRecoveryID = New System.Windows.Forms.Button
        Me.Label55 = New System.Windows.Forms.Label
        Me.lblAbleToUse_MagicAttack = New System.Windows.Forms.Label
        Me.btnAbleToUse_MagicAttack0 = New System.Windows.Forms.Button
        Me.btnAbleToUse_MagicAttack1 = New System.Windows.Forms.Button
        Me.btnClearMagicAttackID = New System.Windows.Forms.Button
        Me.lblMagicAttackName = New System.Windows.Forms.Label
        Me.lblMagicAttackID = New System.Windows.Forms.Label
        Me.btnMagicAttackID = New System.Windows.Forms.Button
        Me.lblAbleToUse_MatterAttack = New System.Windows.Forms.Label
        Me.btnAbleToUse_MatterAttack0 = New System.Windows.Forms.Button
        Me.btnAbleToUse_MatterAttack1 = New System.Windows.Forms.Button
        Me.btnClearMatterAttackID = New System.Windows.Forms.Button
        Me.lblMatterAttackName = New System.Windows.Forms.Label
        Me.lblMatterAttackID = New System.Windows.Forms.Label
        Me.btnMatterAttackID = New System.Windows.Forms.Button
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.btnClearAddUnit = New System.Windows.Forms.Button
        Me.btnAddUnit = New System.Windows.Forms.Button
        Me.lblAddUnitName = New System.Windows.Forms.Label
        Me.lblAddUnitID = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.chkGoOther = New System.Windows.Forms.CheckBox
        Me.PanelGoOther = New System.Windows.Forms.Panel
        Me.Label48 = New System.Windows.Forms.Label
        Me.cmbGoOther = New System.Windows.Forms.ComboBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtGoOtherEpisode = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtGoOtherScenario = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnSetBGM = New System.Windows.Forms.Button
        Me.btnSetBGI = New System.Windows.Forms.Button
        Me.tmrFormLoaded = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.PanelGoOther.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(113, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 21)
        Me.Label3.TabIndex = 69
        Me.Label3.Text = "話数"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(13, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 21)
        Me.Label1.TabIndex = 68
        Me.Label1.Text = "シナリオ"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEpisode
        '
        Me.lblEpisode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEpisode.Location = New System.Drawing.Point(157, 9)
        Me.lblEpisode.Name = "lblEpisode"
        Me.lblEpisode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEpisode.Size = New System.Drawing.Size(31, 21)
        Me.lblEpisode.TabIndex = 67
        Me.lblEpisode.Text = "01"
        Me.lblEpisode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblScenario
        '
        Me.lblScenario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScenario.Location = New System.Drawing.Point(76, 9)
        Me.lblScenario.Name = "lblScenario"
        Me.lblScenario.Size = New System.Drawing.Size(31, 21)
        Me.lblScenario.TabIndex = 66
        Me.lblScenario.Text = "01"
        Me.lblScenario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPrev
        '
        Me.btnPrev.Location = New System.Drawing.Point(768, 12)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(109, 29)
        Me.btnPrev.TabIndex = 150
        Me.btnPrev.Text = "プレビュー"
        Me.btnPrev.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(165, 787)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(114, 19)
        Me.Label12.TabIndex = 120
        Me.Label12.Text = "NextScriptFile"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(10, 787)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(114, 19)
        Me.Label13.TabIndex = 119
        Me.Label13.Text = "NextForm"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Location = New System.Drawing.Point(10, 810)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(114, 19)
        Me.Label31.TabIndex = 125
        Me.Label31.Text = "NextAnime"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAddLast
        '
        Me.btnAddLast.Location = New System.Drawing.Point(10, 719)
        Me.btnAddLast.Name = "btnAddLast"
        Me.btnAddLast.Size = New System.Drawing.Size(127, 29)
        Me.btnAddLast.TabIndex = 160
        Me.btnAddLast.Text = "最後に追加"
        Me.btnAddLast.UseVisualStyleBackColor = True
        '
        'lv_List
        '
        Me.lv_List.Location = New System.Drawing.Point(11, 104)
        Me.lv_List.Name = "lv_List"
        Me.lv_List.Size = New System.Drawing.Size(399, 600)
        Me.lv_List.TabIndex = 5
        Me.lv_List.UseCompatibleStateImageBehavior = False
        '
        'btnInsert
        '
        Me.btnInsert.Location = New System.Drawing.Point(403, 720)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(127, 29)
        Me.btnInsert.TabIndex = 185
        Me.btnInsert.Text = "指定した行の次に追加"
        Me.btnInsert.UseVisualStyleBackColor = True
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(597, 720)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(126, 29)
        Me.btnDel.TabIndex = 190
        Me.btnDel.Text = "指定した行を削除"
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'txtInsLine
        '
        Me.txtInsLine.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtInsLine.Location = New System.Drawing.Point(360, 725)
        Me.txtInsLine.Name = "txtInsLine"
        Me.txtInsLine.Size = New System.Drawing.Size(41, 19)
        Me.txtInsLine.TabIndex = 180
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(904, 12)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(90, 29)
        Me.btnClose.TabIndex = 230
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblNextForm
        '
        Me.lblNextForm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNextForm.Location = New System.Drawing.Point(123, 787)
        Me.lblNextForm.Name = "lblNextForm"
        Me.lblNextForm.Size = New System.Drawing.Size(36, 19)
        Me.lblNextForm.TabIndex = 210
        Me.lblNextForm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNextScriptFile
        '
        Me.lblNextScriptFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNextScriptFile.Location = New System.Drawing.Point(278, 787)
        Me.lblNextScriptFile.Name = "lblNextScriptFile"
        Me.lblNextScriptFile.Size = New System.Drawing.Size(220, 19)
        Me.lblNextScriptFile.TabIndex = 210
        Me.lblNextScriptFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNextAnime
        '
        Me.lblNextAnime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNextAnime.Location = New System.Drawing.Point(123, 810)
        Me.lblNextAnime.Name = "lblNextAnime"
        Me.lblNextAnime.Size = New System.Drawing.Size(220, 19)
        Me.lblNextAnime.TabIndex = 443
        Me.lblNextAnime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUpd
        '
        Me.btnUpd.Location = New System.Drawing.Point(209, 719)
        Me.btnUpd.Name = "btnUpd"
        Me.btnUpd.Size = New System.Drawing.Size(127, 29)
        Me.btnUpd.TabIndex = 170
        Me.btnUpd.Text = "更新"
        Me.btnUpd.UseVisualStyleBackColor = True
        '
        'lblUpdLine
        '
        Me.lblUpdLine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUpdLine.Location = New System.Drawing.Point(166, 725)
        Me.lblUpdLine.Name = "lblUpdLine"
        Me.lblUpdLine.Size = New System.Drawing.Size(41, 19)
        Me.lblUpdLine.TabIndex = 448
        '
        'chkEndGame
        '
        Me.chkEndGame.AutoSize = True
        Me.chkEndGame.Location = New System.Drawing.Point(13, 33)
        Me.chkEndGame.Name = "chkEndGame"
        Me.chkEndGame.Size = New System.Drawing.Size(448, 16)
        Me.chkEndGame.TabIndex = 0
        Me.chkEndGame.Text = "ゲーム終了。※チェックをつけるとPlayerがこのドラマパート終了時にタイトル画面に戻ります。"
        Me.chkEndGame.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(194, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 21)
        Me.Label8.TabIndex = 502
        Me.Label8.Text = "No."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNo
        '
        Me.lblNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNo.Location = New System.Drawing.Point(220, 9)
        Me.lblNo.Name = "lblNo"
        Me.lblNo.Size = New System.Drawing.Size(21, 21)
        Me.lblNo.TabIndex = 501
        Me.lblNo.Text = "01"
        Me.lblNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDelLine
        '
        Me.lblDelLine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDelLine.Location = New System.Drawing.Point(554, 725)
        Me.lblDelLine.Name = "lblDelLine"
        Me.lblDelLine.Size = New System.Drawing.Size(41, 19)
        Me.lblDelLine.TabIndex = 505
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(416, 104)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(590, 600)
        Me.TabControl1.TabIndex = 7
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnFowordImgLRAlignC)
        Me.TabPage1.Controls.Add(Me.btnFowordImgLRAlignS)
        Me.TabPage1.Controls.Add(Me.lblFowordImgLRAlign)
        Me.TabPage1.Controls.Add(Me.Label64)
        Me.TabPage1.Controls.Add(Me.btnImportFowordImgR)
        Me.TabPage1.Controls.Add(Me.btnClearFowordImgR)
        Me.TabPage1.Controls.Add(Me.lblFowordImgR)
        Me.TabPage1.Controls.Add(Me.btnFowordImgR)
        Me.TabPage1.Controls.Add(Me.Label65)
        Me.TabPage1.Controls.Add(Me.btnImportFowordImgL)
        Me.TabPage1.Controls.Add(Me.btnClearFowordImgL)
        Me.TabPage1.Controls.Add(Me.lblFowordImgL)
        Me.TabPage1.Controls.Add(Me.btnFowordImgL)
        Me.TabPage1.Controls.Add(Me.Label63)
        Me.TabPage1.Controls.Add(Me.btnClearTextColor)
        Me.TabPage1.Controls.Add(Me.btnTextColor)
        Me.TabPage1.Controls.Add(Me.lblTextColor)
        Me.TabPage1.Controls.Add(Me.Label62)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.btnBGMStop)
        Me.TabPage1.Controls.Add(Me.btnImportSV)
        Me.TabPage1.Controls.Add(Me.btnClearSV)
        Me.TabPage1.Controls.Add(Me.lblSV)
        Me.TabPage1.Controls.Add(Me.btnSV)
        Me.TabPage1.Controls.Add(Me.btnImportSE)
        Me.TabPage1.Controls.Add(Me.btnClearSE)
        Me.TabPage1.Controls.Add(Me.lblSE)
        Me.TabPage1.Controls.Add(Me.btnSE)
        Me.TabPage1.Controls.Add(Me.btnImportBGM)
        Me.TabPage1.Controls.Add(Me.btnClearBGM)
        Me.TabPage1.Controls.Add(Me.lblBGM)
        Me.TabPage1.Controls.Add(Me.btnBGM)
        Me.TabPage1.Controls.Add(Me.btnImportFowordImg)
        Me.TabPage1.Controls.Add(Me.btnClearFowordImg)
        Me.TabPage1.Controls.Add(Me.lblFowordImg)
        Me.TabPage1.Controls.Add(Me.btnFowordImg)
        Me.TabPage1.Controls.Add(Me.btnImportBGI)
        Me.TabPage1.Controls.Add(Me.btnClearBGI)
        Me.TabPage1.Controls.Add(Me.lblBGI)
        Me.TabPage1.Controls.Add(Me.btnBGI)
        Me.TabPage1.Controls.Add(Me.lblKbn)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.kbnNA)
        Me.TabPage1.Controls.Add(Me.kbnVO)
        Me.TabPage1.Controls.Add(Me.kbnTI)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(582, 574)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "通常設定"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnFowordImgLRAlignC
        '
        Me.btnFowordImgLRAlignC.Location = New System.Drawing.Point(278, 141)
        Me.btnFowordImgLRAlignC.Name = "btnFowordImgLRAlignC"
        Me.btnFowordImgLRAlignC.Size = New System.Drawing.Size(78, 20)
        Me.btnFowordImgLRAlignC.TabIndex = 53
        Me.btnFowordImgLRAlignC.Text = "C:中央寄り"
        Me.btnFowordImgLRAlignC.UseVisualStyleBackColor = True
        '
        'btnFowordImgLRAlignS
        '
        Me.btnFowordImgLRAlignS.Location = New System.Drawing.Point(194, 141)
        Me.btnFowordImgLRAlignS.Name = "btnFowordImgLRAlignS"
        Me.btnFowordImgLRAlignS.Size = New System.Drawing.Size(78, 20)
        Me.btnFowordImgLRAlignS.TabIndex = 52
        Me.btnFowordImgLRAlignS.Text = "S:両脇寄り"
        Me.btnFowordImgLRAlignS.UseVisualStyleBackColor = True
        '
        'lblFowordImgLRAlign
        '
        Me.lblFowordImgLRAlign.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFowordImgLRAlign.Location = New System.Drawing.Point(132, 141)
        Me.lblFowordImgLRAlign.Name = "lblFowordImgLRAlign"
        Me.lblFowordImgLRAlign.Size = New System.Drawing.Size(54, 19)
        Me.lblFowordImgLRAlign.TabIndex = 550
        Me.lblFowordImgLRAlign.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label64.Location = New System.Drawing.Point(19, 141)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(114, 19)
        Me.Label64.TabIndex = 549
        Me.Label64.Text = "立ち絵(左右)位置"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnImportFowordImgR
        '
        Me.btnImportFowordImgR.Location = New System.Drawing.Point(309, 115)
        Me.btnImportFowordImgR.Name = "btnImportFowordImgR"
        Me.btnImportFowordImgR.Size = New System.Drawing.Size(95, 19)
        Me.btnImportFowordImgR.TabIndex = 49
        Me.btnImportFowordImgR.Text = "画像取り込み"
        Me.btnImportFowordImgR.UseVisualStyleBackColor = True
        '
        'btnClearFowordImgR
        '
        Me.btnClearFowordImgR.Location = New System.Drawing.Point(517, 114)
        Me.btnClearFowordImgR.Name = "btnClearFowordImgR"
        Me.btnClearFowordImgR.Size = New System.Drawing.Size(41, 20)
        Me.btnClearFowordImgR.TabIndex = 51
        Me.btnClearFowordImgR.Text = "クリア"
        Me.btnClearFowordImgR.UseVisualStyleBackColor = True
        '
        'lblFowordImgR
        '
        Me.lblFowordImgR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFowordImgR.Location = New System.Drawing.Point(132, 116)
        Me.lblFowordImgR.Name = "lblFowordImgR"
        Me.lblFowordImgR.Size = New System.Drawing.Size(169, 19)
        Me.lblFowordImgR.TabIndex = 546
        Me.lblFowordImgR.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnFowordImgR
        '
        Me.btnFowordImgR.Location = New System.Drawing.Point(411, 115)
        Me.btnFowordImgR.Name = "btnFowordImgR"
        Me.btnFowordImgR.Size = New System.Drawing.Size(100, 19)
        Me.btnFowordImgR.TabIndex = 50
        Me.btnFowordImgR.Text = "ファイル選択"
        Me.btnFowordImgR.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Location = New System.Drawing.Point(19, 116)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(114, 19)
        Me.Label65.TabIndex = 545
        Me.Label65.Text = "立ち絵(右)"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnImportFowordImgL
        '
        Me.btnImportFowordImgL.Location = New System.Drawing.Point(309, 90)
        Me.btnImportFowordImgL.Name = "btnImportFowordImgL"
        Me.btnImportFowordImgL.Size = New System.Drawing.Size(95, 19)
        Me.btnImportFowordImgL.TabIndex = 46
        Me.btnImportFowordImgL.Text = "画像取り込み"
        Me.btnImportFowordImgL.UseVisualStyleBackColor = True
        '
        'btnClearFowordImgL
        '
        Me.btnClearFowordImgL.Location = New System.Drawing.Point(517, 89)
        Me.btnClearFowordImgL.Name = "btnClearFowordImgL"
        Me.btnClearFowordImgL.Size = New System.Drawing.Size(41, 20)
        Me.btnClearFowordImgL.TabIndex = 48
        Me.btnClearFowordImgL.Text = "クリア"
        Me.btnClearFowordImgL.UseVisualStyleBackColor = True
        '
        'lblFowordImgL
        '
        Me.lblFowordImgL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFowordImgL.Location = New System.Drawing.Point(132, 91)
        Me.lblFowordImgL.Name = "lblFowordImgL"
        Me.lblFowordImgL.Size = New System.Drawing.Size(169, 19)
        Me.lblFowordImgL.TabIndex = 541
        Me.lblFowordImgL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnFowordImgL
        '
        Me.btnFowordImgL.Location = New System.Drawing.Point(411, 90)
        Me.btnFowordImgL.Name = "btnFowordImgL"
        Me.btnFowordImgL.Size = New System.Drawing.Size(100, 19)
        Me.btnFowordImgL.TabIndex = 47
        Me.btnFowordImgL.Text = "ファイル選択"
        Me.btnFowordImgL.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label63.Location = New System.Drawing.Point(19, 91)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(114, 19)
        Me.Label63.TabIndex = 540
        Me.Label63.Text = "立ち絵(左)"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnClearTextColor
        '
        Me.btnClearTextColor.Location = New System.Drawing.Point(298, 511)
        Me.btnClearTextColor.Name = "btnClearTextColor"
        Me.btnClearTextColor.Size = New System.Drawing.Size(41, 20)
        Me.btnClearTextColor.TabIndex = 122
        Me.btnClearTextColor.Text = "クリア"
        Me.btnClearTextColor.UseVisualStyleBackColor = True
        '
        'btnTextColor
        '
        Me.btnTextColor.Location = New System.Drawing.Point(192, 512)
        Me.btnTextColor.Name = "btnTextColor"
        Me.btnTextColor.Size = New System.Drawing.Size(100, 19)
        Me.btnTextColor.TabIndex = 121
        Me.btnTextColor.Text = "色選択"
        Me.btnTextColor.UseVisualStyleBackColor = True
        '
        'lblTextColor
        '
        Me.lblTextColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTextColor.Location = New System.Drawing.Point(132, 512)
        Me.lblTextColor.Name = "lblTextColor"
        Me.lblTextColor.Size = New System.Drawing.Size(54, 19)
        Me.lblTextColor.TabIndex = 536
        Me.lblTextColor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.Location = New System.Drawing.Point(19, 512)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(114, 19)
        Me.Label62.TabIndex = 535
        Me.Label62.Text = "文字の色"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnClearConfNote)
        Me.Panel2.Controls.Add(Me.btnConfNoteID)
        Me.Panel2.Controls.Add(Me.lblConfNoteIDName)
        Me.Panel2.Controls.Add(Me.lblConfNoteID)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Location = New System.Drawing.Point(9, 318)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(559, 30)
        Me.Panel2.TabIndex = 100
        '
        'btnClearConfNote
        '
        Me.btnClearConfNote.Location = New System.Drawing.Point(508, 4)
        Me.btnClearConfNote.Name = "btnClearConfNote"
        Me.btnClearConfNote.Size = New System.Drawing.Size(41, 20)
        Me.btnClearConfNote.TabIndex = 103
        Me.btnClearConfNote.Text = "クリア"
        Me.btnClearConfNote.UseVisualStyleBackColor = True
        '
        'btnConfNoteID
        '
        Me.btnConfNoteID.Location = New System.Drawing.Point(401, 5)
        Me.btnConfNoteID.Name = "btnConfNoteID"
        Me.btnConfNoteID.Size = New System.Drawing.Size(100, 19)
        Me.btnConfNoteID.TabIndex = 100
        Me.btnConfNoteID.Text = "ID選択"
        Me.btnConfNoteID.UseVisualStyleBackColor = True
        '
        'lblConfNoteIDName
        '
        Me.lblConfNoteIDName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblConfNoteIDName.Location = New System.Drawing.Point(176, 5)
        Me.lblConfNoteIDName.Name = "lblConfNoteIDName"
        Me.lblConfNoteIDName.Size = New System.Drawing.Size(220, 19)
        Me.lblConfNoteIDName.TabIndex = 464
        Me.lblConfNoteIDName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblConfNoteID
        '
        Me.lblConfNoteID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblConfNoteID.Location = New System.Drawing.Point(123, 5)
        Me.lblConfNoteID.Name = "lblConfNoteID"
        Me.lblConfNoteID.Size = New System.Drawing.Size(54, 19)
        Me.lblConfNoteID.TabIndex = 463
        Me.lblConfNoteID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(10, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(114, 19)
        Me.Label17.TabIndex = 462
        Me.Label17.Text = "ナレーション部設定ID"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblConfVoiceIDName)
        Me.Panel1.Controls.Add(Me.btnClearConfVoiceID)
        Me.Panel1.Controls.Add(Me.btnConfVoiceID)
        Me.Panel1.Controls.Add(Me.lblConfVoiceID)
        Me.Panel1.Controls.Add(Me.btnImportFace)
        Me.Panel1.Controls.Add(Me.btnClearFace)
        Me.Panel1.Controls.Add(Me.lblFace)
        Me.Panel1.Controls.Add(Me.btnFace)
        Me.Panel1.Controls.Add(Me.txtName)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.lblFace_)
        Me.Panel1.Location = New System.Drawing.Point(9, 240)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(559, 77)
        Me.Panel1.TabIndex = 80
        '
        'lblConfVoiceIDName
        '
        Me.lblConfVoiceIDName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblConfVoiceIDName.Location = New System.Drawing.Point(176, 53)
        Me.lblConfVoiceIDName.Name = "lblConfVoiceIDName"
        Me.lblConfVoiceIDName.Size = New System.Drawing.Size(220, 19)
        Me.lblConfVoiceIDName.TabIndex = 459
        Me.lblConfVoiceIDName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClearConfVoiceID
        '
        Me.btnClearConfVoiceID.Location = New System.Drawing.Point(508, 52)
        Me.btnClearConfVoiceID.Name = "btnClearConfVoiceID"
        Me.btnClearConfVoiceID.Size = New System.Drawing.Size(41, 20)
        Me.btnClearConfVoiceID.TabIndex = 93
        Me.btnClearConfVoiceID.Text = "クリア"
        Me.btnClearConfVoiceID.UseVisualStyleBackColor = True
        '
        'btnConfVoiceID
        '
        Me.btnConfVoiceID.Location = New System.Drawing.Point(402, 53)
        Me.btnConfVoiceID.Name = "btnConfVoiceID"
        Me.btnConfVoiceID.Size = New System.Drawing.Size(100, 19)
        Me.btnConfVoiceID.TabIndex = 90
        Me.btnConfVoiceID.Text = "ID選択"
        Me.btnConfVoiceID.UseVisualStyleBackColor = True
        '
        'lblConfVoiceID
        '
        Me.lblConfVoiceID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblConfVoiceID.Location = New System.Drawing.Point(123, 53)
        Me.lblConfVoiceID.Name = "lblConfVoiceID"
        Me.lblConfVoiceID.Size = New System.Drawing.Size(54, 19)
        Me.lblConfVoiceID.TabIndex = 456
        Me.lblConfVoiceID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnImportFace
        '
        Me.btnImportFace.Location = New System.Drawing.Point(300, 3)
        Me.btnImportFace.Name = "btnImportFace"
        Me.btnImportFace.Size = New System.Drawing.Size(95, 19)
        Me.btnImportFace.TabIndex = 80
        Me.btnImportFace.Text = "画像取り込み"
        Me.btnImportFace.UseVisualStyleBackColor = True
        '
        'btnClearFace
        '
        Me.btnClearFace.Location = New System.Drawing.Point(508, 2)
        Me.btnClearFace.Name = "btnClearFace"
        Me.btnClearFace.Size = New System.Drawing.Size(41, 20)
        Me.btnClearFace.TabIndex = 86
        Me.btnClearFace.Text = "クリア"
        Me.btnClearFace.UseVisualStyleBackColor = True
        '
        'lblFace
        '
        Me.lblFace.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFace.Location = New System.Drawing.Point(123, 3)
        Me.lblFace.Name = "lblFace"
        Me.lblFace.Size = New System.Drawing.Size(169, 19)
        Me.lblFace.TabIndex = 453
        Me.lblFace.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnFace
        '
        Me.btnFace.Location = New System.Drawing.Point(402, 3)
        Me.btnFace.Name = "btnFace"
        Me.btnFace.Size = New System.Drawing.Size(100, 19)
        Me.btnFace.TabIndex = 83
        Me.btnFace.Text = "ファイル選択"
        Me.btnFace.UseVisualStyleBackColor = True
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(125, 28)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(114, 19)
        Me.txtName.TabIndex = 89
        '
        'Label18
        '
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Location = New System.Drawing.Point(10, 53)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(114, 19)
        Me.Label18.TabIndex = 451
        Me.Label18.Text = "吹き出し設定ID"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(10, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 19)
        Me.Label7.TabIndex = 450
        Me.Label7.Text = "名前"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFace_
        '
        Me.lblFace_.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFace_.Location = New System.Drawing.Point(10, 3)
        Me.lblFace_.Name = "lblFace_"
        Me.lblFace_.Size = New System.Drawing.Size(114, 19)
        Me.lblFace_.TabIndex = 449
        Me.lblFace_.Text = "顔画像"
        Me.lblFace_.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnTextAlignMC)
        Me.Panel3.Controls.Add(Me.btnTextAlignTL)
        Me.Panel3.Controls.Add(Me.lblTextAlign)
        Me.Panel3.Controls.Add(Me.txtTxt)
        Me.Panel3.Controls.Add(Me.txtFontSize)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.lblTextAlign_)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Location = New System.Drawing.Point(9, 349)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(564, 160)
        Me.Panel3.TabIndex = 110
        '
        'btnTextAlignMC
        '
        Me.btnTextAlignMC.Location = New System.Drawing.Point(470, 6)
        Me.btnTextAlignMC.Name = "btnTextAlignMC"
        Me.btnTextAlignMC.Size = New System.Drawing.Size(78, 20)
        Me.btnTextAlignMC.TabIndex = 119
        Me.btnTextAlignMC.Text = "MC:中央"
        Me.btnTextAlignMC.UseVisualStyleBackColor = True
        '
        'btnTextAlignTL
        '
        Me.btnTextAlignTL.Location = New System.Drawing.Point(386, 6)
        Me.btnTextAlignTL.Name = "btnTextAlignTL"
        Me.btnTextAlignTL.Size = New System.Drawing.Size(78, 20)
        Me.btnTextAlignTL.TabIndex = 115
        Me.btnTextAlignTL.Text = "TL:左上"
        Me.btnTextAlignTL.UseVisualStyleBackColor = True
        '
        'lblTextAlign
        '
        Me.lblTextAlign.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTextAlign.Location = New System.Drawing.Point(324, 6)
        Me.lblTextAlign.Name = "lblTextAlign"
        Me.lblTextAlign.Size = New System.Drawing.Size(54, 19)
        Me.lblTextAlign.TabIndex = 452
        Me.lblTextAlign.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTxt
        '
        Me.txtTxt.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTxt.Location = New System.Drawing.Point(125, 32)
        Me.txtTxt.Multiline = True
        Me.txtTxt.Name = "txtTxt"
        Me.txtTxt.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtTxt.Size = New System.Drawing.Size(421, 123)
        Me.txtTxt.TabIndex = 120
        '
        'txtFontSize
        '
        Me.txtFontSize.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFontSize.Location = New System.Drawing.Point(125, 6)
        Me.txtFontSize.Name = "txtFontSize"
        Me.txtFontSize.Size = New System.Drawing.Size(51, 19)
        Me.txtFontSize.TabIndex = 110
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(10, 32)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(114, 19)
        Me.Label14.TabIndex = 439
        Me.Label14.Text = "セリフ or ナレーション"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTextAlign_
        '
        Me.lblTextAlign_.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTextAlign_.Location = New System.Drawing.Point(211, 6)
        Me.lblTextAlign_.Name = "lblTextAlign_"
        Me.lblTextAlign_.Size = New System.Drawing.Size(114, 19)
        Me.lblTextAlign_.TabIndex = 438
        Me.lblTextAlign_.Text = "文字位置"
        Me.lblTextAlign_.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(10, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(114, 19)
        Me.Label16.TabIndex = 437
        Me.Label16.Text = "フォントサイズ"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnBGMStop
        '
        Me.btnBGMStop.Location = New System.Drawing.Point(262, 166)
        Me.btnBGMStop.Name = "btnBGMStop"
        Me.btnBGMStop.Size = New System.Drawing.Size(41, 20)
        Me.btnBGMStop.TabIndex = 54
        Me.btnBGMStop.Text = "Stop"
        Me.btnBGMStop.UseVisualStyleBackColor = True
        '
        'btnImportSV
        '
        Me.btnImportSV.Location = New System.Drawing.Point(309, 217)
        Me.btnImportSV.Name = "btnImportSV"
        Me.btnImportSV.Size = New System.Drawing.Size(95, 19)
        Me.btnImportSV.TabIndex = 70
        Me.btnImportSV.Text = "音声取り込み"
        Me.btnImportSV.UseVisualStyleBackColor = True
        '
        'btnClearSV
        '
        Me.btnClearSV.Location = New System.Drawing.Point(517, 216)
        Me.btnClearSV.Name = "btnClearSV"
        Me.btnClearSV.Size = New System.Drawing.Size(41, 20)
        Me.btnClearSV.TabIndex = 77
        Me.btnClearSV.Text = "クリア"
        Me.btnClearSV.UseVisualStyleBackColor = True
        '
        'lblSV
        '
        Me.lblSV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSV.Location = New System.Drawing.Point(132, 217)
        Me.lblSV.Name = "lblSV"
        Me.lblSV.Size = New System.Drawing.Size(169, 19)
        Me.lblSV.TabIndex = 532
        Me.lblSV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSV
        '
        Me.btnSV.Location = New System.Drawing.Point(411, 217)
        Me.btnSV.Name = "btnSV"
        Me.btnSV.Size = New System.Drawing.Size(100, 19)
        Me.btnSV.TabIndex = 73
        Me.btnSV.Text = "ファイル選択"
        Me.btnSV.UseVisualStyleBackColor = True
        '
        'btnImportSE
        '
        Me.btnImportSE.Location = New System.Drawing.Point(309, 192)
        Me.btnImportSE.Name = "btnImportSE"
        Me.btnImportSE.Size = New System.Drawing.Size(95, 19)
        Me.btnImportSE.TabIndex = 60
        Me.btnImportSE.Text = "音声取り込み"
        Me.btnImportSE.UseVisualStyleBackColor = True
        '
        'btnClearSE
        '
        Me.btnClearSE.Location = New System.Drawing.Point(517, 191)
        Me.btnClearSE.Name = "btnClearSE"
        Me.btnClearSE.Size = New System.Drawing.Size(41, 20)
        Me.btnClearSE.TabIndex = 65
        Me.btnClearSE.Text = "クリア"
        Me.btnClearSE.UseVisualStyleBackColor = True
        '
        'lblSE
        '
        Me.lblSE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSE.Location = New System.Drawing.Point(132, 191)
        Me.lblSE.Name = "lblSE"
        Me.lblSE.Size = New System.Drawing.Size(169, 19)
        Me.lblSE.TabIndex = 528
        Me.lblSE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSE
        '
        Me.btnSE.Location = New System.Drawing.Point(411, 192)
        Me.btnSE.Name = "btnSE"
        Me.btnSE.Size = New System.Drawing.Size(100, 19)
        Me.btnSE.TabIndex = 63
        Me.btnSE.Text = "ファイル選択"
        Me.btnSE.UseVisualStyleBackColor = True
        '
        'btnImportBGM
        '
        Me.btnImportBGM.Location = New System.Drawing.Point(309, 166)
        Me.btnImportBGM.Name = "btnImportBGM"
        Me.btnImportBGM.Size = New System.Drawing.Size(95, 19)
        Me.btnImportBGM.TabIndex = 55
        Me.btnImportBGM.Text = "音声取り込み"
        Me.btnImportBGM.UseVisualStyleBackColor = True
        '
        'btnClearBGM
        '
        Me.btnClearBGM.Location = New System.Drawing.Point(517, 165)
        Me.btnClearBGM.Name = "btnClearBGM"
        Me.btnClearBGM.Size = New System.Drawing.Size(41, 20)
        Me.btnClearBGM.TabIndex = 58
        Me.btnClearBGM.Text = "クリア"
        Me.btnClearBGM.UseVisualStyleBackColor = True
        '
        'lblBGM
        '
        Me.lblBGM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBGM.Location = New System.Drawing.Point(132, 166)
        Me.lblBGM.Name = "lblBGM"
        Me.lblBGM.Size = New System.Drawing.Size(124, 19)
        Me.lblBGM.TabIndex = 524
        Me.lblBGM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnBGM
        '
        Me.btnBGM.Location = New System.Drawing.Point(411, 166)
        Me.btnBGM.Name = "btnBGM"
        Me.btnBGM.Size = New System.Drawing.Size(100, 19)
        Me.btnBGM.TabIndex = 56
        Me.btnBGM.Text = "ファイル選択"
        Me.btnBGM.UseVisualStyleBackColor = True
        '
        'btnImportFowordImg
        '
        Me.btnImportFowordImg.Location = New System.Drawing.Point(309, 66)
        Me.btnImportFowordImg.Name = "btnImportFowordImg"
        Me.btnImportFowordImg.Size = New System.Drawing.Size(95, 19)
        Me.btnImportFowordImg.TabIndex = 40
        Me.btnImportFowordImg.Text = "画像取り込み"
        Me.btnImportFowordImg.UseVisualStyleBackColor = True
        '
        'btnClearFowordImg
        '
        Me.btnClearFowordImg.Location = New System.Drawing.Point(517, 65)
        Me.btnClearFowordImg.Name = "btnClearFowordImg"
        Me.btnClearFowordImg.Size = New System.Drawing.Size(41, 20)
        Me.btnClearFowordImg.TabIndex = 45
        Me.btnClearFowordImg.Text = "クリア"
        Me.btnClearFowordImg.UseVisualStyleBackColor = True
        '
        'lblFowordImg
        '
        Me.lblFowordImg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFowordImg.Location = New System.Drawing.Point(132, 67)
        Me.lblFowordImg.Name = "lblFowordImg"
        Me.lblFowordImg.Size = New System.Drawing.Size(169, 19)
        Me.lblFowordImg.TabIndex = 520
        Me.lblFowordImg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnFowordImg
        '
        Me.btnFowordImg.Location = New System.Drawing.Point(411, 66)
        Me.btnFowordImg.Name = "btnFowordImg"
        Me.btnFowordImg.Size = New System.Drawing.Size(100, 19)
        Me.btnFowordImg.TabIndex = 42
        Me.btnFowordImg.Text = "ファイル選択"
        Me.btnFowordImg.UseVisualStyleBackColor = True
        '
        'btnImportBGI
        '
        Me.btnImportBGI.Location = New System.Drawing.Point(309, 41)
        Me.btnImportBGI.Name = "btnImportBGI"
        Me.btnImportBGI.Size = New System.Drawing.Size(95, 19)
        Me.btnImportBGI.TabIndex = 30
        Me.btnImportBGI.Text = "画像取り込み"
        Me.btnImportBGI.UseVisualStyleBackColor = True
        '
        'btnClearBGI
        '
        Me.btnClearBGI.Location = New System.Drawing.Point(517, 40)
        Me.btnClearBGI.Name = "btnClearBGI"
        Me.btnClearBGI.Size = New System.Drawing.Size(41, 20)
        Me.btnClearBGI.TabIndex = 35
        Me.btnClearBGI.Text = "クリア"
        Me.btnClearBGI.UseVisualStyleBackColor = True
        '
        'lblBGI
        '
        Me.lblBGI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBGI.Location = New System.Drawing.Point(132, 40)
        Me.lblBGI.Name = "lblBGI"
        Me.lblBGI.Size = New System.Drawing.Size(169, 19)
        Me.lblBGI.TabIndex = 516
        Me.lblBGI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnBGI
        '
        Me.btnBGI.Location = New System.Drawing.Point(411, 41)
        Me.btnBGI.Name = "btnBGI"
        Me.btnBGI.Size = New System.Drawing.Size(100, 19)
        Me.btnBGI.TabIndex = 32
        Me.btnBGI.Text = "ファイル選択"
        Me.btnBGI.UseVisualStyleBackColor = True
        '
        'lblKbn
        '
        Me.lblKbn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKbn.Location = New System.Drawing.Point(132, 16)
        Me.lblKbn.Name = "lblKbn"
        Me.lblKbn.Size = New System.Drawing.Size(46, 19)
        Me.lblKbn.TabIndex = 514
        Me.lblKbn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(19, 217)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(114, 19)
        Me.Label9.TabIndex = 513
        Me.Label9.Text = "キャラボイス"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(19, 191)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(114, 19)
        Me.Label10.TabIndex = 512
        Me.Label10.Text = "効果音"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(19, 166)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 19)
        Me.Label5.TabIndex = 511
        Me.Label5.Text = "BGM"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(19, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 19)
        Me.Label6.TabIndex = 510
        Me.Label6.Text = "立ち絵(中央)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(19, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 19)
        Me.Label4.TabIndex = 509
        Me.Label4.Text = "背景画像"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(19, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 19)
        Me.Label2.TabIndex = 508
        Me.Label2.Text = "区分"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'kbnNA
        '
        Me.kbnNA.AutoSize = True
        Me.kbnNA.Location = New System.Drawing.Point(285, 17)
        Me.kbnNA.Name = "kbnNA"
        Me.kbnNA.Size = New System.Drawing.Size(125, 16)
        Me.kbnNA.TabIndex = 8
        Me.kbnNA.Text = "ナレーション表示(NA)"
        Me.kbnNA.UseVisualStyleBackColor = True
        '
        'kbnVO
        '
        Me.kbnVO.AutoSize = True
        Me.kbnVO.Location = New System.Drawing.Point(186, 17)
        Me.kbnVO.Name = "kbnVO"
        Me.kbnVO.Size = New System.Drawing.Size(96, 16)
        Me.kbnVO.TabIndex = 7
        Me.kbnVO.Text = "セリフ表示(VO)"
        Me.kbnVO.UseVisualStyleBackColor = True
        '
        'kbnTI
        '
        Me.kbnTI.AutoSize = True
        Me.kbnTI.Checked = True
        Me.kbnTI.Location = New System.Drawing.Point(410, 17)
        Me.kbnTI.Name = "kbnTI"
        Me.kbnTI.Size = New System.Drawing.Size(155, 16)
        Me.kbnTI.TabIndex = 9
        Me.kbnTI.TabStop = True
        Me.kbnTI.Text = "背景＆立ち絵のみ表示(TI)"
        Me.kbnTI.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(582, 574)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "特殊設定1"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnImportChangeImgPiece)
        Me.GroupBox1.Controls.Add(Me.btnClearChangeImgPiece)
        Me.GroupBox1.Controls.Add(Me.lblChangeImgPiece)
        Me.GroupBox1.Controls.Add(Me.btnChangeImgPiece)
        Me.GroupBox1.Controls.Add(Me.btnClearChangeUnitType)
        Me.GroupBox1.Controls.Add(Me.btnChangeUnitType)
        Me.GroupBox1.Controls.Add(Me.lblChangeUnitTypeData)
        Me.GroupBox1.Controls.Add(Me.lblChangeUnitTypeID)
        Me.GroupBox1.Controls.Add(Me.btnClearChangeHealth)
        Me.GroupBox1.Controls.Add(Me.btnChangeHealth)
        Me.GroupBox1.Controls.Add(Me.lblChangeHealthData)
        Me.GroupBox1.Controls.Add(Me.lblChangeHealthID)
        Me.GroupBox1.Controls.Add(Me.btnClearChangeJob)
        Me.GroupBox1.Controls.Add(Me.btnChangeJob)
        Me.GroupBox1.Controls.Add(Me.lblChangeJobData)
        Me.GroupBox1.Controls.Add(Me.lblChangeJobID)
        Me.GroupBox1.Controls.Add(Me.btnClearChangeSex)
        Me.GroupBox1.Controls.Add(Me.lblChangeSexData)
        Me.GroupBox1.Controls.Add(Me.lblChangeSexID)
        Me.GroupBox1.Controls.Add(Me.btnChangeSex)
        Me.GroupBox1.Controls.Add(Me.btnImportChangeImg)
        Me.GroupBox1.Controls.Add(Me.btnClearChangeImg)
        Me.GroupBox1.Controls.Add(Me.lblChangeImg)
        Me.GroupBox1.Controls.Add(Me.btnChangeImg)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.btnClearChangeUnitID)
        Me.GroupBox1.Controls.Add(Me.btnChangeUnitID)
        Me.GroupBox1.Controls.Add(Me.lblChangeUnitName)
        Me.GroupBox1.Controls.Add(Me.lblChangeUnitID)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.txtChangeMaxRound)
        Me.GroupBox1.Controls.Add(Me.txtChangeMovingRange)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.Label42)
        Me.GroupBox1.Controls.Add(Me.txtChangeCharm)
        Me.GroupBox1.Controls.Add(Me.txtChangeReflexes)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.txtChangeTecnic)
        Me.GroupBox1.Controls.Add(Me.txtChangeInstantaneous)
        Me.GroupBox1.Controls.Add(Me.txtChangeMagicGuard)
        Me.GroupBox1.Controls.Add(Me.txtChangeGuard)
        Me.GroupBox1.Controls.Add(Me.txtChangeMagicPowor)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.txtChangeExperience)
        Me.GroupBox1.Controls.Add(Me.txtChangeLV)
        Me.GroupBox1.Controls.Add(Me.txtChangeNote)
        Me.GroupBox1.Controls.Add(Me.txtChangePosition)
        Me.GroupBox1.Controls.Add(Me.txtChangeName)
        Me.GroupBox1.Controls.Add(Me.txtChangePowor)
        Me.GroupBox1.Controls.Add(Me.txtChangeMaxMP)
        Me.GroupBox1.Controls.Add(Me.txtChangeMaxHP)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(549, 548)
        Me.GroupBox1.TabIndex = 180
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ユニットステータス変更"
        '
        'btnImportChangeImgPiece
        '
        Me.btnImportChangeImgPiece.Location = New System.Drawing.Point(293, 373)
        Me.btnImportChangeImgPiece.Name = "btnImportChangeImgPiece"
        Me.btnImportChangeImgPiece.Size = New System.Drawing.Size(95, 19)
        Me.btnImportChangeImgPiece.TabIndex = 270
        Me.btnImportChangeImgPiece.Text = "画像取り込み"
        Me.btnImportChangeImgPiece.UseVisualStyleBackColor = True
        '
        'btnClearChangeImgPiece
        '
        Me.btnClearChangeImgPiece.Location = New System.Drawing.Point(505, 371)
        Me.btnClearChangeImgPiece.Name = "btnClearChangeImgPiece"
        Me.btnClearChangeImgPiece.Size = New System.Drawing.Size(41, 20)
        Me.btnClearChangeImgPiece.TabIndex = 275
        Me.btnClearChangeImgPiece.Text = "クリア"
        Me.btnClearChangeImgPiece.UseVisualStyleBackColor = True
        '
        'lblChangeImgPiece
        '
        Me.lblChangeImgPiece.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChangeImgPiece.Location = New System.Drawing.Point(118, 373)
        Me.lblChangeImgPiece.Name = "lblChangeImgPiece"
        Me.lblChangeImgPiece.Size = New System.Drawing.Size(169, 19)
        Me.lblChangeImgPiece.TabIndex = 461
        Me.lblChangeImgPiece.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnChangeImgPiece
        '
        Me.btnChangeImgPiece.Location = New System.Drawing.Point(398, 372)
        Me.btnChangeImgPiece.Name = "btnChangeImgPiece"
        Me.btnChangeImgPiece.Size = New System.Drawing.Size(100, 19)
        Me.btnChangeImgPiece.TabIndex = 273
        Me.btnChangeImgPiece.Text = "ファイル選択"
        Me.btnChangeImgPiece.UseVisualStyleBackColor = True
        '
        'btnClearChangeUnitType
        '
        Me.btnClearChangeUnitType.Location = New System.Drawing.Point(505, 347)
        Me.btnClearChangeUnitType.Name = "btnClearChangeUnitType"
        Me.btnClearChangeUnitType.Size = New System.Drawing.Size(41, 20)
        Me.btnClearChangeUnitType.TabIndex = 263
        Me.btnClearChangeUnitType.Text = "クリア"
        Me.btnClearChangeUnitType.UseVisualStyleBackColor = True
        '
        'btnChangeUnitType
        '
        Me.btnChangeUnitType.Location = New System.Drawing.Point(398, 348)
        Me.btnChangeUnitType.Name = "btnChangeUnitType"
        Me.btnChangeUnitType.Size = New System.Drawing.Size(100, 19)
        Me.btnChangeUnitType.TabIndex = 260
        Me.btnChangeUnitType.Text = "ユニットタイプ選択"
        Me.btnChangeUnitType.UseVisualStyleBackColor = True
        '
        'lblChangeUnitTypeData
        '
        Me.lblChangeUnitTypeData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChangeUnitTypeData.Location = New System.Drawing.Point(172, 348)
        Me.lblChangeUnitTypeData.Name = "lblChangeUnitTypeData"
        Me.lblChangeUnitTypeData.Size = New System.Drawing.Size(220, 19)
        Me.lblChangeUnitTypeData.TabIndex = 457
        Me.lblChangeUnitTypeData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblChangeUnitTypeID
        '
        Me.lblChangeUnitTypeID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChangeUnitTypeID.Location = New System.Drawing.Point(119, 348)
        Me.lblChangeUnitTypeID.Name = "lblChangeUnitTypeID"
        Me.lblChangeUnitTypeID.Size = New System.Drawing.Size(54, 19)
        Me.lblChangeUnitTypeID.TabIndex = 456
        Me.lblChangeUnitTypeID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClearChangeHealth
        '
        Me.btnClearChangeHealth.Location = New System.Drawing.Point(505, 322)
        Me.btnClearChangeHealth.Name = "btnClearChangeHealth"
        Me.btnClearChangeHealth.Size = New System.Drawing.Size(41, 20)
        Me.btnClearChangeHealth.TabIndex = 253
        Me.btnClearChangeHealth.Text = "クリア"
        Me.btnClearChangeHealth.UseVisualStyleBackColor = True
        '
        'btnChangeHealth
        '
        Me.btnChangeHealth.Location = New System.Drawing.Point(398, 322)
        Me.btnChangeHealth.Name = "btnChangeHealth"
        Me.btnChangeHealth.Size = New System.Drawing.Size(100, 19)
        Me.btnChangeHealth.TabIndex = 250
        Me.btnChangeHealth.Text = "状態選択"
        Me.btnChangeHealth.UseVisualStyleBackColor = True
        '
        'lblChangeHealthData
        '
        Me.lblChangeHealthData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChangeHealthData.Location = New System.Drawing.Point(172, 322)
        Me.lblChangeHealthData.Name = "lblChangeHealthData"
        Me.lblChangeHealthData.Size = New System.Drawing.Size(220, 19)
        Me.lblChangeHealthData.TabIndex = 453
        Me.lblChangeHealthData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblChangeHealthID
        '
        Me.lblChangeHealthID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChangeHealthID.Location = New System.Drawing.Point(119, 322)
        Me.lblChangeHealthID.Name = "lblChangeHealthID"
        Me.lblChangeHealthID.Size = New System.Drawing.Size(54, 19)
        Me.lblChangeHealthID.TabIndex = 452
        Me.lblChangeHealthID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClearChangeJob
        '
        Me.btnClearChangeJob.Location = New System.Drawing.Point(504, 296)
        Me.btnClearChangeJob.Name = "btnClearChangeJob"
        Me.btnClearChangeJob.Size = New System.Drawing.Size(41, 20)
        Me.btnClearChangeJob.TabIndex = 245
        Me.btnClearChangeJob.Text = "クリア"
        Me.btnClearChangeJob.UseVisualStyleBackColor = True
        '
        'btnChangeJob
        '
        Me.btnChangeJob.Location = New System.Drawing.Point(398, 297)
        Me.btnChangeJob.Name = "btnChangeJob"
        Me.btnChangeJob.Size = New System.Drawing.Size(100, 19)
        Me.btnChangeJob.TabIndex = 240
        Me.btnChangeJob.Text = "兵種選択"
        Me.btnChangeJob.UseVisualStyleBackColor = True
        '
        'lblChangeJobData
        '
        Me.lblChangeJobData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChangeJobData.Location = New System.Drawing.Point(172, 297)
        Me.lblChangeJobData.Name = "lblChangeJobData"
        Me.lblChangeJobData.Size = New System.Drawing.Size(220, 19)
        Me.lblChangeJobData.TabIndex = 449
        '
        'lblChangeJobID
        '
        Me.lblChangeJobID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChangeJobID.Location = New System.Drawing.Point(119, 297)
        Me.lblChangeJobID.Name = "lblChangeJobID"
        Me.lblChangeJobID.Size = New System.Drawing.Size(54, 19)
        Me.lblChangeJobID.TabIndex = 448
        Me.lblChangeJobID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClearChangeSex
        '
        Me.btnClearChangeSex.Location = New System.Drawing.Point(505, 272)
        Me.btnClearChangeSex.Name = "btnClearChangeSex"
        Me.btnClearChangeSex.Size = New System.Drawing.Size(41, 20)
        Me.btnClearChangeSex.TabIndex = 226
        Me.btnClearChangeSex.Text = "クリア"
        Me.btnClearChangeSex.UseVisualStyleBackColor = True
        '
        'lblChangeSexData
        '
        Me.lblChangeSexData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChangeSexData.Location = New System.Drawing.Point(172, 272)
        Me.lblChangeSexData.Name = "lblChangeSexData"
        Me.lblChangeSexData.Size = New System.Drawing.Size(220, 19)
        Me.lblChangeSexData.TabIndex = 446
        Me.lblChangeSexData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblChangeSexID
        '
        Me.lblChangeSexID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChangeSexID.Location = New System.Drawing.Point(119, 272)
        Me.lblChangeSexID.Name = "lblChangeSexID"
        Me.lblChangeSexID.Size = New System.Drawing.Size(54, 19)
        Me.lblChangeSexID.TabIndex = 445
        Me.lblChangeSexID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnChangeSex
        '
        Me.btnChangeSex.Location = New System.Drawing.Point(398, 272)
        Me.btnChangeSex.Name = "btnChangeSex"
        Me.btnChangeSex.Size = New System.Drawing.Size(100, 19)
        Me.btnChangeSex.TabIndex = 220
        Me.btnChangeSex.Text = "性別選択"
        Me.btnChangeSex.UseVisualStyleBackColor = True
        '
        'btnImportChangeImg
        '
        Me.btnImportChangeImg.Location = New System.Drawing.Point(296, 247)
        Me.btnImportChangeImg.Name = "btnImportChangeImg"
        Me.btnImportChangeImg.Size = New System.Drawing.Size(95, 19)
        Me.btnImportChangeImg.TabIndex = 215
        Me.btnImportChangeImg.Text = "画像取り込み"
        Me.btnImportChangeImg.UseVisualStyleBackColor = True
        '
        'btnClearChangeImg
        '
        Me.btnClearChangeImg.Location = New System.Drawing.Point(504, 246)
        Me.btnClearChangeImg.Name = "btnClearChangeImg"
        Me.btnClearChangeImg.Size = New System.Drawing.Size(41, 20)
        Me.btnClearChangeImg.TabIndex = 219
        Me.btnClearChangeImg.Text = "クリア"
        Me.btnClearChangeImg.UseVisualStyleBackColor = True
        '
        'lblChangeImg
        '
        Me.lblChangeImg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChangeImg.Location = New System.Drawing.Point(119, 247)
        Me.lblChangeImg.Name = "lblChangeImg"
        Me.lblChangeImg.Size = New System.Drawing.Size(169, 19)
        Me.lblChangeImg.TabIndex = 441
        Me.lblChangeImg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnChangeImg
        '
        Me.btnChangeImg.Location = New System.Drawing.Point(398, 247)
        Me.btnChangeImg.Name = "btnChangeImg"
        Me.btnChangeImg.Size = New System.Drawing.Size(100, 19)
        Me.btnChangeImg.TabIndex = 217
        Me.btnChangeImg.Text = "ファイル選択"
        Me.btnChangeImg.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 19)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(323, 12)
        Me.Label11.TabIndex = 439
        Me.Label11.Text = "ここで設定した値にユニットのステータスが変更(または増減)されます。"
        '
        'btnClearChangeUnitID
        '
        Me.btnClearChangeUnitID.Location = New System.Drawing.Point(503, 42)
        Me.btnClearChangeUnitID.Name = "btnClearChangeUnitID"
        Me.btnClearChangeUnitID.Size = New System.Drawing.Size(41, 20)
        Me.btnClearChangeUnitID.TabIndex = 183
        Me.btnClearChangeUnitID.Text = "クリア"
        Me.btnClearChangeUnitID.UseVisualStyleBackColor = True
        '
        'btnChangeUnitID
        '
        Me.btnChangeUnitID.Location = New System.Drawing.Point(397, 42)
        Me.btnChangeUnitID.Name = "btnChangeUnitID"
        Me.btnChangeUnitID.Size = New System.Drawing.Size(100, 19)
        Me.btnChangeUnitID.TabIndex = 180
        Me.btnChangeUnitID.Text = "ユニット選択"
        Me.btnChangeUnitID.UseVisualStyleBackColor = True
        '
        'lblChangeUnitName
        '
        Me.lblChangeUnitName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChangeUnitName.Location = New System.Drawing.Point(170, 42)
        Me.lblChangeUnitName.Name = "lblChangeUnitName"
        Me.lblChangeUnitName.Size = New System.Drawing.Size(220, 19)
        Me.lblChangeUnitName.TabIndex = 436
        Me.lblChangeUnitName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblChangeUnitID
        '
        Me.lblChangeUnitID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblChangeUnitID.Location = New System.Drawing.Point(117, 42)
        Me.lblChangeUnitID.Name = "lblChangeUnitID"
        Me.lblChangeUnitID.Size = New System.Drawing.Size(54, 19)
        Me.lblChangeUnitID.TabIndex = 435
        Me.lblChangeUnitID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Location = New System.Drawing.Point(4, 42)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(114, 19)
        Me.Label30.TabIndex = 434
        Me.Label30.Text = "変更対象ユニットID"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtChangeMaxRound
        '
        Me.txtChangeMaxRound.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtChangeMaxRound.Location = New System.Drawing.Point(492, 492)
        Me.txtChangeMaxRound.Name = "txtChangeMaxRound"
        Me.txtChangeMaxRound.Size = New System.Drawing.Size(53, 19)
        Me.txtChangeMaxRound.TabIndex = 309
        '
        'txtChangeMovingRange
        '
        Me.txtChangeMovingRange.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtChangeMovingRange.Location = New System.Drawing.Point(492, 467)
        Me.txtChangeMovingRange.Name = "txtChangeMovingRange"
        Me.txtChangeMovingRange.Size = New System.Drawing.Size(53, 19)
        Me.txtChangeMovingRange.TabIndex = 305
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Location = New System.Drawing.Point(6, 373)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(114, 19)
        Me.Label39.TabIndex = 215
        Me.Label39.Text = "駒画像変更"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Location = New System.Drawing.Point(6, 348)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(114, 19)
        Me.Label40.TabIndex = 214
        Me.Label40.Text = "ユニットタイプ変更"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Location = New System.Drawing.Point(378, 492)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(114, 19)
        Me.Label41.TabIndex = 213
        Me.Label41.Text = "装弾数増減"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Location = New System.Drawing.Point(378, 467)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(114, 19)
        Me.Label42.TabIndex = 212
        Me.Label42.Text = "移動可能範囲増減"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtChangeCharm
        '
        Me.txtChangeCharm.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtChangeCharm.Location = New System.Drawing.Point(492, 440)
        Me.txtChangeCharm.Name = "txtChangeCharm"
        Me.txtChangeCharm.Size = New System.Drawing.Size(53, 19)
        Me.txtChangeCharm.TabIndex = 303
        '
        'txtChangeReflexes
        '
        Me.txtChangeReflexes.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtChangeReflexes.Location = New System.Drawing.Point(492, 415)
        Me.txtChangeReflexes.Name = "txtChangeReflexes"
        Me.txtChangeReflexes.Size = New System.Drawing.Size(53, 19)
        Me.txtChangeReflexes.TabIndex = 300
        '
        'Label43
        '
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Location = New System.Drawing.Point(378, 440)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(114, 19)
        Me.Label43.TabIndex = 206
        Me.Label43.Text = "魅力増減"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Location = New System.Drawing.Point(378, 415)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(114, 19)
        Me.Label44.TabIndex = 205
        Me.Label44.Text = "反射神経増減"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtChangeTecnic
        '
        Me.txtChangeTecnic.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtChangeTecnic.Location = New System.Drawing.Point(305, 515)
        Me.txtChangeTecnic.Name = "txtChangeTecnic"
        Me.txtChangeTecnic.Size = New System.Drawing.Size(53, 19)
        Me.txtChangeTecnic.TabIndex = 299
        '
        'txtChangeInstantaneous
        '
        Me.txtChangeInstantaneous.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtChangeInstantaneous.Location = New System.Drawing.Point(305, 490)
        Me.txtChangeInstantaneous.Name = "txtChangeInstantaneous"
        Me.txtChangeInstantaneous.Size = New System.Drawing.Size(53, 19)
        Me.txtChangeInstantaneous.TabIndex = 297
        '
        'txtChangeMagicGuard
        '
        Me.txtChangeMagicGuard.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtChangeMagicGuard.Location = New System.Drawing.Point(305, 465)
        Me.txtChangeMagicGuard.Name = "txtChangeMagicGuard"
        Me.txtChangeMagicGuard.Size = New System.Drawing.Size(53, 19)
        Me.txtChangeMagicGuard.TabIndex = 295
        '
        'txtChangeGuard
        '
        Me.txtChangeGuard.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtChangeGuard.Location = New System.Drawing.Point(305, 440)
        Me.txtChangeGuard.Name = "txtChangeGuard"
        Me.txtChangeGuard.Size = New System.Drawing.Size(53, 19)
        Me.txtChangeGuard.TabIndex = 292
        '
        'txtChangeMagicPowor
        '
        Me.txtChangeMagicPowor.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtChangeMagicPowor.Location = New System.Drawing.Point(305, 415)
        Me.txtChangeMagicPowor.Name = "txtChangeMagicPowor"
        Me.txtChangeMagicPowor.Size = New System.Drawing.Size(53, 19)
        Me.txtChangeMagicPowor.TabIndex = 290
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Location = New System.Drawing.Point(191, 515)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(114, 19)
        Me.Label33.TabIndex = 202
        Me.Label33.Text = "技量増減"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Location = New System.Drawing.Point(191, 490)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(114, 19)
        Me.Label34.TabIndex = 201
        Me.Label34.Text = "瞬発力増減"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Location = New System.Drawing.Point(191, 465)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(114, 19)
        Me.Label35.TabIndex = 200
        Me.Label35.Text = "魔法防御力増減"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Location = New System.Drawing.Point(191, 440)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(114, 19)
        Me.Label36.TabIndex = 199
        Me.Label36.Text = "防御力増減"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Location = New System.Drawing.Point(191, 415)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(114, 19)
        Me.Label37.TabIndex = 198
        Me.Label37.Text = "魔法攻撃力増減"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtChangeExperience
        '
        Me.txtChangeExperience.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtChangeExperience.Location = New System.Drawing.Point(118, 440)
        Me.txtChangeExperience.Name = "txtChangeExperience"
        Me.txtChangeExperience.Size = New System.Drawing.Size(53, 19)
        Me.txtChangeExperience.TabIndex = 283
        '
        'txtChangeLV
        '
        Me.txtChangeLV.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtChangeLV.Location = New System.Drawing.Point(118, 415)
        Me.txtChangeLV.Name = "txtChangeLV"
        Me.txtChangeLV.Size = New System.Drawing.Size(53, 19)
        Me.txtChangeLV.TabIndex = 280
        '
        'txtChangeNote
        '
        Me.txtChangeNote.Location = New System.Drawing.Point(118, 117)
        Me.txtChangeNote.Multiline = True
        Me.txtChangeNote.Name = "txtChangeNote"
        Me.txtChangeNote.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtChangeNote.Size = New System.Drawing.Size(424, 123)
        Me.txtChangeNote.TabIndex = 210
        '
        'txtChangePosition
        '
        Me.txtChangePosition.Location = New System.Drawing.Point(118, 92)
        Me.txtChangePosition.Name = "txtChangePosition"
        Me.txtChangePosition.Size = New System.Drawing.Size(424, 19)
        Me.txtChangePosition.TabIndex = 200
        '
        'txtChangeName
        '
        Me.txtChangeName.Location = New System.Drawing.Point(118, 67)
        Me.txtChangeName.Name = "txtChangeName"
        Me.txtChangeName.Size = New System.Drawing.Size(114, 19)
        Me.txtChangeName.TabIndex = 190
        '
        'txtChangePowor
        '
        Me.txtChangePowor.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtChangePowor.Location = New System.Drawing.Point(118, 513)
        Me.txtChangePowor.Name = "txtChangePowor"
        Me.txtChangePowor.Size = New System.Drawing.Size(53, 19)
        Me.txtChangePowor.TabIndex = 289
        '
        'txtChangeMaxMP
        '
        Me.txtChangeMaxMP.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtChangeMaxMP.Location = New System.Drawing.Point(118, 488)
        Me.txtChangeMaxMP.Name = "txtChangeMaxMP"
        Me.txtChangeMaxMP.Size = New System.Drawing.Size(53, 19)
        Me.txtChangeMaxMP.TabIndex = 288
        '
        'txtChangeMaxHP
        '
        Me.txtChangeMaxHP.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtChangeMaxHP.Location = New System.Drawing.Point(118, 463)
        Me.txtChangeMaxHP.Name = "txtChangeMaxHP"
        Me.txtChangeMaxHP.Size = New System.Drawing.Size(53, 19)
        Me.txtChangeMaxHP.TabIndex = 285
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Location = New System.Drawing.Point(4, 513)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(114, 19)
        Me.Label32.TabIndex = 192
        Me.Label32.Text = "攻撃力増減"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(4, 488)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(114, 19)
        Me.Label19.TabIndex = 191
        Me.Label19.Text = "MaxMP増減"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(4, 463)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(114, 19)
        Me.Label20.TabIndex = 190
        Me.Label20.Text = "MaxHP増減"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(4, 440)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(114, 19)
        Me.Label21.TabIndex = 189
        Me.Label21.Text = "経験値増減"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(4, 415)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(114, 19)
        Me.Label22.TabIndex = 188
        Me.Label22.Text = "LV増減"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(6, 322)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(114, 19)
        Me.Label23.TabIndex = 187
        Me.Label23.Text = "健康状態変更"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Location = New System.Drawing.Point(6, 297)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(114, 19)
        Me.Label24.TabIndex = 186
        Me.Label24.Text = "兵種変更"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Location = New System.Drawing.Point(6, 272)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(114, 19)
        Me.Label25.TabIndex = 185
        Me.Label25.Text = "性別変更"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Location = New System.Drawing.Point(6, 247)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(114, 19)
        Me.Label26.TabIndex = 184
        Me.Label26.Text = "顔画像変更"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Location = New System.Drawing.Point(4, 117)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(114, 19)
        Me.Label27.TabIndex = 183
        Me.Label27.Text = "説明文変更"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Location = New System.Drawing.Point(4, 92)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(114, 19)
        Me.Label28.TabIndex = 182
        Me.Label28.Text = "肩書き変更"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Location = New System.Drawing.Point(4, 67)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(114, 19)
        Me.Label29.TabIndex = 181
        Me.Label29.Text = "名前変更"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(582, 574)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "特殊設定2"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnClearAddItemE)
        Me.GroupBox3.Controls.Add(Me.btnAddItemE)
        Me.GroupBox3.Controls.Add(Me.lblAddItemEName)
        Me.GroupBox3.Controls.Add(Me.lblAddItemEID)
        Me.GroupBox3.Controls.Add(Me.btnClearAddItemC)
        Me.GroupBox3.Controls.Add(Me.btnAddItemC)
        Me.GroupBox3.Controls.Add(Me.lblAddItemCName)
        Me.GroupBox3.Controls.Add(Me.lblAddItemCID)
        Me.GroupBox3.Controls.Add(Me.txtAddItemEAmount)
        Me.GroupBox3.Controls.Add(Me.txtAddItemCAmount)
        Me.GroupBox3.Controls.Add(Me.txtAddMoney)
        Me.GroupBox3.Controls.Add(Me.Label50)
        Me.GroupBox3.Controls.Add(Me.Label51)
        Me.GroupBox3.Controls.Add(Me.Label52)
        Me.GroupBox3.Controls.Add(Me.Label53)
        Me.GroupBox3.Controls.Add(Me.Label54)
        Me.GroupBox3.Location = New System.Drawing.Point(17, 238)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(549, 184)
        Me.GroupBox3.TabIndex = 470
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "所持金・アイテム増減"
        '
        'btnClearAddItemE
        '
        Me.btnClearAddItemE.Location = New System.Drawing.Point(503, 117)
        Me.btnClearAddItemE.Name = "btnClearAddItemE"
        Me.btnClearAddItemE.Size = New System.Drawing.Size(41, 20)
        Me.btnClearAddItemE.TabIndex = 503
        Me.btnClearAddItemE.Text = "クリア"
        Me.btnClearAddItemE.UseVisualStyleBackColor = True
        '
        'btnAddItemE
        '
        Me.btnAddItemE.Location = New System.Drawing.Point(397, 118)
        Me.btnAddItemE.Name = "btnAddItemE"
        Me.btnAddItemE.Size = New System.Drawing.Size(100, 19)
        Me.btnAddItemE.TabIndex = 500
        Me.btnAddItemE.Text = "アイテム選択"
        Me.btnAddItemE.UseVisualStyleBackColor = True
        '
        'lblAddItemEName
        '
        Me.lblAddItemEName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAddItemEName.Location = New System.Drawing.Point(171, 119)
        Me.lblAddItemEName.Name = "lblAddItemEName"
        Me.lblAddItemEName.Size = New System.Drawing.Size(220, 19)
        Me.lblAddItemEName.TabIndex = 207
        Me.lblAddItemEName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAddItemEID
        '
        Me.lblAddItemEID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAddItemEID.Location = New System.Drawing.Point(119, 119)
        Me.lblAddItemEID.Name = "lblAddItemEID"
        Me.lblAddItemEID.Size = New System.Drawing.Size(54, 19)
        Me.lblAddItemEID.TabIndex = 206
        Me.lblAddItemEID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClearAddItemC
        '
        Me.btnClearAddItemC.Location = New System.Drawing.Point(504, 50)
        Me.btnClearAddItemC.Name = "btnClearAddItemC"
        Me.btnClearAddItemC.Size = New System.Drawing.Size(41, 20)
        Me.btnClearAddItemC.TabIndex = 483
        Me.btnClearAddItemC.Text = "クリア"
        Me.btnClearAddItemC.UseVisualStyleBackColor = True
        '
        'btnAddItemC
        '
        Me.btnAddItemC.Location = New System.Drawing.Point(398, 51)
        Me.btnAddItemC.Name = "btnAddItemC"
        Me.btnAddItemC.Size = New System.Drawing.Size(100, 19)
        Me.btnAddItemC.TabIndex = 480
        Me.btnAddItemC.Text = "アイテム選択"
        Me.btnAddItemC.UseVisualStyleBackColor = True
        '
        'lblAddItemCName
        '
        Me.lblAddItemCName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAddItemCName.Location = New System.Drawing.Point(172, 52)
        Me.lblAddItemCName.Name = "lblAddItemCName"
        Me.lblAddItemCName.Size = New System.Drawing.Size(220, 19)
        Me.lblAddItemCName.TabIndex = 203
        Me.lblAddItemCName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAddItemCID
        '
        Me.lblAddItemCID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAddItemCID.Location = New System.Drawing.Point(120, 52)
        Me.lblAddItemCID.Name = "lblAddItemCID"
        Me.lblAddItemCID.Size = New System.Drawing.Size(54, 19)
        Me.lblAddItemCID.TabIndex = 202
        Me.lblAddItemCID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddItemEAmount
        '
        Me.txtAddItemEAmount.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtAddItemEAmount.Location = New System.Drawing.Point(120, 144)
        Me.txtAddItemEAmount.Name = "txtAddItemEAmount"
        Me.txtAddItemEAmount.Size = New System.Drawing.Size(114, 19)
        Me.txtAddItemEAmount.TabIndex = 510
        '
        'txtAddItemCAmount
        '
        Me.txtAddItemCAmount.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtAddItemCAmount.Location = New System.Drawing.Point(121, 77)
        Me.txtAddItemCAmount.Name = "txtAddItemCAmount"
        Me.txtAddItemCAmount.Size = New System.Drawing.Size(114, 19)
        Me.txtAddItemCAmount.TabIndex = 490
        '
        'txtAddMoney
        '
        Me.txtAddMoney.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtAddMoney.Location = New System.Drawing.Point(121, 15)
        Me.txtAddMoney.Name = "txtAddMoney"
        Me.txtAddMoney.Size = New System.Drawing.Size(114, 19)
        Me.txtAddMoney.TabIndex = 470
        '
        'Label50
        '
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label50.Location = New System.Drawing.Point(6, 144)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(114, 19)
        Me.Label50.TabIndex = 201
        Me.Label50.Text = "所持数増減"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Location = New System.Drawing.Point(6, 119)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(114, 19)
        Me.Label51.TabIndex = 200
        Me.Label51.Text = "アイテム(装備品)"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Location = New System.Drawing.Point(7, 77)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(114, 19)
        Me.Label52.TabIndex = 199
        Me.Label52.Text = "所持数増減"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label53.Location = New System.Drawing.Point(7, 52)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(114, 19)
        Me.Label53.TabIndex = 198
        Me.Label53.Text = "アイテム(消耗品)"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label54
        '
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Location = New System.Drawing.Point(7, 15)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(114, 19)
        Me.Label54.TabIndex = 197
        Me.Label54.Text = "所持金増減"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblAbleToUse_MagicRecovery)
        Me.GroupBox2.Controls.Add(Me.btnAbleToUse_MagicRecovery0)
        Me.GroupBox2.Controls.Add(Me.btnAbleToUse_MagicRecovery1)
        Me.GroupBox2.Controls.Add(Me.btnClearMagicRecoveryID)
        Me.GroupBox2.Controls.Add(Me.lblMagicRecoveryName)
        Me.GroupBox2.Controls.Add(Me.lblMagicRecoveryID)
        Me.GroupBox2.Controls.Add(Me.btnMagicRecoveryID)
        Me.GroupBox2.Controls.Add(Me.Label55)
        Me.GroupBox2.Controls.Add(Me.lblAbleToUse_MagicAttack)
        Me.GroupBox2.Controls.Add(Me.btnAbleToUse_MagicAttack0)
        Me.GroupBox2.Controls.Add(Me.btnAbleToUse_MagicAttack1)
        Me.GroupBox2.Controls.Add(Me.btnClearMagicAttackID)
        Me.GroupBox2.Controls.Add(Me.lblMagicAttackName)
        Me.GroupBox2.Controls.Add(Me.lblMagicAttackID)
        Me.GroupBox2.Controls.Add(Me.btnMagicAttackID)
        Me.GroupBox2.Controls.Add(Me.lblAbleToUse_MatterAttack)
        Me.GroupBox2.Controls.Add(Me.btnAbleToUse_MatterAttack0)
        Me.GroupBox2.Controls.Add(Me.btnAbleToUse_MatterAttack1)
        Me.GroupBox2.Controls.Add(Me.btnClearMatterAttackID)
        Me.GroupBox2.Controls.Add(Me.lblMatterAttackName)
        Me.GroupBox2.Controls.Add(Me.lblMatterAttackID)
        Me.GroupBox2.Controls.Add(Me.btnMatterAttackID)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.Label56)
        Me.GroupBox2.Controls.Add(Me.Label57)
        Me.GroupBox2.Controls.Add(Me.Label58)
        Me.GroupBox2.Controls.Add(Me.Label59)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(549, 213)
        Me.GroupBox2.TabIndex = 410
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "技・魔法使用可不可変更"
        '
        'lblAbleToUse_MagicRecovery
        '
        Me.lblAbleToUse_MagicRecovery.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAbleToUse_MagicRecovery.Location = New System.Drawing.Point(118, 173)
        Me.lblAbleToUse_MagicRecovery.Name = "lblAbleToUse_MagicRecovery"
        Me.lblAbleToUse_MagicRecovery.Size = New System.Drawing.Size(54, 19)
        Me.lblAbleToUse_MagicRecovery.TabIndex = 403
        Me.lblAbleToUse_MagicRecovery.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAbleToUse_MagicRecovery0
        '
        Me.btnAbleToUse_MagicRecovery0.Location = New System.Drawing.Point(262, 173)
        Me.btnAbleToUse_MagicRecovery0.Name = "btnAbleToUse_MagicRecovery0"
        Me.btnAbleToUse_MagicRecovery0.Size = New System.Drawing.Size(78, 20)
        Me.btnAbleToUse_MagicRecovery0.TabIndex = 463
        Me.btnAbleToUse_MagicRecovery0.Text = "0:使用不可"
        Me.btnAbleToUse_MagicRecovery0.UseVisualStyleBackColor = True
        '
        'btnAbleToUse_MagicRecovery1
        '
        Me.btnAbleToUse_MagicRecovery1.Location = New System.Drawing.Point(178, 173)
        Me.btnAbleToUse_MagicRecovery1.Name = "btnAbleToUse_MagicRecovery1"
        Me.btnAbleToUse_MagicRecovery1.Size = New System.Drawing.Size(78, 20)
        Me.btnAbleToUse_MagicRecovery1.TabIndex = 460
        Me.btnAbleToUse_MagicRecovery1.Text = "1:使用可能"
        Me.btnAbleToUse_MagicRecovery1.UseVisualStyleBackColor = True
        '
        'btnClearMagicRecoveryID
        '
        Me.btnClearMagicRecoveryID.Location = New System.Drawing.Point(501, 151)
        Me.btnClearMagicRecoveryID.Name = "btnClearMagicRecoveryID"
        Me.btnClearMagicRecoveryID.Size = New System.Drawing.Size(41, 20)
        Me.btnClearMagicRecoveryID.TabIndex = 453
        Me.btnClearMagicRecoveryID.Text = "クリア"
        Me.btnClearMagicRecoveryID.UseVisualStyleBackColor = True
        '
        'lblMagicRecoveryName
        '
        Me.lblMagicRecoveryName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMagicRecoveryName.Location = New System.Drawing.Point(171, 151)
        Me.lblMagicRecoveryName.Name = "lblMagicRecoveryName"
        Me.lblMagicRecoveryName.Size = New System.Drawing.Size(220, 19)
        Me.lblMagicRecoveryName.TabIndex = 399
        Me.lblMagicRecoveryName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMagicRecoveryID
        '
        Me.lblMagicRecoveryID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMagicRecoveryID.Location = New System.Drawing.Point(118, 151)
        Me.lblMagicRecoveryID.Name = "lblMagicRecoveryID"
        Me.lblMagicRecoveryID.Size = New System.Drawing.Size(54, 19)
        Me.lblMagicRecoveryID.TabIndex = 398
        Me.lblMagicRecoveryID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMagicRecoveryID
        '
        Me.btnMagicRecoveryID.Location = New System.Drawing.Point(394, 151)
        Me.btnMagicRecoveryID.Name = "btnMagicRecoveryID"
        Me.btnMagicRecoveryID.Size = New System.Drawing.Size(100, 19)
        Me.btnMagicRecoveryID.TabIndex = 450
        Me.btnMagicRecoveryID.Text = "攻撃魔法選択"
        Me.btnMagicRecoveryID.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Location = New System.Drawing.Point(6, 173)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(114, 19)
        Me.Label55.TabIndex = 396
        Me.Label55.Text = "使用可不可"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAbleToUse_MagicAttack
        '
        Me.lblAbleToUse_MagicAttack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAbleToUse_MagicAttack.Location = New System.Drawing.Point(118, 113)
        Me.lblAbleToUse_MagicAttack.Name = "lblAbleToUse_MagicAttack"
        Me.lblAbleToUse_MagicAttack.Size = New System.Drawing.Size(54, 19)
        Me.lblAbleToUse_MagicAttack.TabIndex = 394
        Me.lblAbleToUse_MagicAttack.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAbleToUse_MagicAttack0
        '
        Me.btnAbleToUse_MagicAttack0.Location = New System.Drawing.Point(261, 113)
        Me.btnAbleToUse_MagicAttack0.Name = "btnAbleToUse_MagicAttack0"
        Me.btnAbleToUse_MagicAttack0.Size = New System.Drawing.Size(78, 20)
        Me.btnAbleToUse_MagicAttack0.TabIndex = 443
        Me.btnAbleToUse_MagicAttack0.Text = "0:使用不可"
        Me.btnAbleToUse_MagicAttack0.UseVisualStyleBackColor = True
        '
        'btnAbleToUse_MagicAttack1
        '
        Me.btnAbleToUse_MagicAttack1.Location = New System.Drawing.Point(177, 113)
        Me.btnAbleToUse_MagicAttack1.Name = "btnAbleToUse_MagicAttack1"
        Me.btnAbleToUse_MagicAttack1.Size = New System.Drawing.Size(78, 20)
        Me.btnAbleToUse_MagicAttack1.TabIndex = 440
        Me.btnAbleToUse_MagicAttack1.Text = "1:使用可能"
        Me.btnAbleToUse_MagicAttack1.UseVisualStyleBackColor = True
        '
        'btnClearMagicAttackID
        '
        Me.btnClearMagicAttackID.Location = New System.Drawing.Point(502, 88)
        Me.btnClearMagicAttackID.Name = "btnClearMagicAttackID"
        Me.btnClearMagicAttackID.Size = New System.Drawing.Size(41, 20)
        Me.btnClearMagicAttackID.TabIndex = 435
        Me.btnClearMagicAttackID.Text = "クリア"
        Me.btnClearMagicAttackID.UseVisualStyleBackColor = True
        '
        'lblMagicAttackName
        '
        Me.lblMagicAttackName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMagicAttackName.Location = New System.Drawing.Point(171, 88)
        Me.lblMagicAttackName.Name = "lblMagicAttackName"
        Me.lblMagicAttackName.Size = New System.Drawing.Size(220, 19)
        Me.lblMagicAttackName.TabIndex = 390
        Me.lblMagicAttackName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMagicAttackID
        '
        Me.lblMagicAttackID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMagicAttackID.Location = New System.Drawing.Point(118, 88)
        Me.lblMagicAttackID.Name = "lblMagicAttackID"
        Me.lblMagicAttackID.Size = New System.Drawing.Size(54, 19)
        Me.lblMagicAttackID.TabIndex = 389
        Me.lblMagicAttackID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMagicAttackID
        '
        Me.btnMagicAttackID.Location = New System.Drawing.Point(395, 88)
        Me.btnMagicAttackID.Name = "btnMagicAttackID"
        Me.btnMagicAttackID.Size = New System.Drawing.Size(100, 19)
        Me.btnMagicAttackID.TabIndex = 430
        Me.btnMagicAttackID.Text = "攻撃魔法選択"
        Me.btnMagicAttackID.UseVisualStyleBackColor = True
        '
        'lblAbleToUse_MatterAttack
        '
        Me.lblAbleToUse_MatterAttack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAbleToUse_MatterAttack.Location = New System.Drawing.Point(119, 45)
        Me.lblAbleToUse_MatterAttack.Name = "lblAbleToUse_MatterAttack"
        Me.lblAbleToUse_MatterAttack.Size = New System.Drawing.Size(54, 19)
        Me.lblAbleToUse_MatterAttack.TabIndex = 387
        Me.lblAbleToUse_MatterAttack.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAbleToUse_MatterAttack0
        '
        Me.btnAbleToUse_MatterAttack0.Location = New System.Drawing.Point(263, 45)
        Me.btnAbleToUse_MatterAttack0.Name = "btnAbleToUse_MatterAttack0"
        Me.btnAbleToUse_MatterAttack0.Size = New System.Drawing.Size(78, 20)
        Me.btnAbleToUse_MatterAttack0.TabIndex = 422
        Me.btnAbleToUse_MatterAttack0.Text = "0:使用不可"
        Me.btnAbleToUse_MatterAttack0.UseVisualStyleBackColor = True
        '
        'btnAbleToUse_MatterAttack1
        '
        Me.btnAbleToUse_MatterAttack1.Location = New System.Drawing.Point(179, 45)
        Me.btnAbleToUse_MatterAttack1.Name = "btnAbleToUse_MatterAttack1"
        Me.btnAbleToUse_MatterAttack1.Size = New System.Drawing.Size(78, 20)
        Me.btnAbleToUse_MatterAttack1.TabIndex = 420
        Me.btnAbleToUse_MatterAttack1.Text = "1:使用可能"
        Me.btnAbleToUse_MatterAttack1.UseVisualStyleBackColor = True
        '
        'btnClearMatterAttackID
        '
        Me.btnClearMatterAttackID.Location = New System.Drawing.Point(503, 23)
        Me.btnClearMatterAttackID.Name = "btnClearMatterAttackID"
        Me.btnClearMatterAttackID.Size = New System.Drawing.Size(41, 20)
        Me.btnClearMatterAttackID.TabIndex = 413
        Me.btnClearMatterAttackID.Text = "クリア"
        Me.btnClearMatterAttackID.UseVisualStyleBackColor = True
        '
        'lblMatterAttackName
        '
        Me.lblMatterAttackName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMatterAttackName.Location = New System.Drawing.Point(172, 23)
        Me.lblMatterAttackName.Name = "lblMatterAttackName"
        Me.lblMatterAttackName.Size = New System.Drawing.Size(220, 19)
        Me.lblMatterAttackName.TabIndex = 229
        Me.lblMatterAttackName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMatterAttackID
        '
        Me.lblMatterAttackID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMatterAttackID.Location = New System.Drawing.Point(119, 23)
        Me.lblMatterAttackID.Name = "lblMatterAttackID"
        Me.lblMatterAttackID.Size = New System.Drawing.Size(54, 19)
        Me.lblMatterAttackID.TabIndex = 228
        Me.lblMatterAttackID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMatterAttackID
        '
        Me.btnMatterAttackID.Location = New System.Drawing.Point(396, 23)
        Me.btnMatterAttackID.Name = "btnMatterAttackID"
        Me.btnMatterAttackID.Size = New System.Drawing.Size(100, 19)
        Me.btnMatterAttackID.TabIndex = 410
        Me.btnMatterAttackID.Text = "技選択"
        Me.btnMatterAttackID.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Location = New System.Drawing.Point(7, 23)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(114, 19)
        Me.Label38.TabIndex = 226
        Me.Label38.Text = "変更対象技"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label56
        '
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label56.Location = New System.Drawing.Point(6, 151)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(114, 19)
        Me.Label56.TabIndex = 224
        Me.Label56.Text = "変更対象回復魔法"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label57
        '
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label57.Location = New System.Drawing.Point(6, 113)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(114, 19)
        Me.Label57.TabIndex = 223
        Me.Label57.Text = "使用可不可"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label58
        '
        Me.Label58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label58.Location = New System.Drawing.Point(6, 88)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(114, 19)
        Me.Label58.TabIndex = 222
        Me.Label58.Text = "変更対象攻撃魔法"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label59
        '
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label59.Location = New System.Drawing.Point(7, 45)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(114, 19)
        Me.Label59.TabIndex = 221
        Me.Label59.Text = "使用可不可"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label45)
        Me.GroupBox4.Controls.Add(Me.btnClearAddUnit)
        Me.GroupBox4.Controls.Add(Me.btnAddUnit)
        Me.GroupBox4.Controls.Add(Me.lblAddUnitName)
        Me.GroupBox4.Controls.Add(Me.lblAddUnitID)
        Me.GroupBox4.Controls.Add(Me.Label49)
        Me.GroupBox4.Location = New System.Drawing.Point(17, 428)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(548, 74)
        Me.GroupBox4.TabIndex = 550
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ユニット追加"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(6, 21)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(220, 12)
        Me.Label45.TabIndex = 448
        Me.Label45.Text = "ここで指定したユニットが部隊に追加されます。"
        '
        'btnClearAddUnit
        '
        Me.btnClearAddUnit.Location = New System.Drawing.Point(502, 40)
        Me.btnClearAddUnit.Name = "btnClearAddUnit"
        Me.btnClearAddUnit.Size = New System.Drawing.Size(41, 20)
        Me.btnClearAddUnit.TabIndex = 553
        Me.btnClearAddUnit.Text = "クリア"
        Me.btnClearAddUnit.UseVisualStyleBackColor = True
        '
        'btnAddUnit
        '
        Me.btnAddUnit.Location = New System.Drawing.Point(396, 40)
        Me.btnAddUnit.Name = "btnAddUnit"
        Me.btnAddUnit.Size = New System.Drawing.Size(100, 19)
        Me.btnAddUnit.TabIndex = 550
        Me.btnAddUnit.Text = "ユニット選択"
        Me.btnAddUnit.UseVisualStyleBackColor = True
        '
        'lblAddUnitName
        '
        Me.lblAddUnitName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAddUnitName.Location = New System.Drawing.Point(169, 40)
        Me.lblAddUnitName.Name = "lblAddUnitName"
        Me.lblAddUnitName.Size = New System.Drawing.Size(220, 19)
        Me.lblAddUnitName.TabIndex = 445
        Me.lblAddUnitName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAddUnitID
        '
        Me.lblAddUnitID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAddUnitID.Location = New System.Drawing.Point(116, 40)
        Me.lblAddUnitID.Name = "lblAddUnitID"
        Me.lblAddUnitID.Size = New System.Drawing.Size(54, 19)
        Me.lblAddUnitID.TabIndex = 444
        Me.lblAddUnitID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label49.Location = New System.Drawing.Point(4, 40)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(114, 19)
        Me.Label49.TabIndex = 443
        Me.Label49.Text = "追加するユニット"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkGoOther
        '
        Me.chkGoOther.AutoSize = True
        Me.chkGoOther.Location = New System.Drawing.Point(13, 55)
        Me.chkGoOther.Name = "chkGoOther"
        Me.chkGoOther.Size = New System.Drawing.Size(475, 16)
        Me.chkGoOther.TabIndex = 1
        Me.chkGoOther.Text = "別のシナリオへ。※チェックをつけるとPlayerがこのドラマパート終了時に別のシナリオへ遷移します。"
        Me.chkGoOther.UseVisualStyleBackColor = True
        '
        'PanelGoOther
        '
        Me.PanelGoOther.Controls.Add(Me.Label48)
        Me.PanelGoOther.Controls.Add(Me.cmbGoOther)
        Me.PanelGoOther.Controls.Add(Me.Label47)
        Me.PanelGoOther.Controls.Add(Me.txtGoOtherEpisode)
        Me.PanelGoOther.Controls.Add(Me.Label46)
        Me.PanelGoOther.Controls.Add(Me.Label15)
        Me.PanelGoOther.Controls.Add(Me.txtGoOtherScenario)
        Me.PanelGoOther.Location = New System.Drawing.Point(28, 70)
        Me.PanelGoOther.Name = "PanelGoOther"
        Me.PanelGoOther.Size = New System.Drawing.Size(373, 28)
        Me.PanelGoOther.TabIndex = 2
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(342, 8)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(15, 12)
        Me.Label48.TabIndex = 521
        Me.Label48.Text = "へ"
        '
        'cmbGoOther
        '
        Me.cmbGoOther.FormattingEnabled = True
        Me.cmbGoOther.Location = New System.Drawing.Point(166, 4)
        Me.cmbGoOther.Name = "cmbGoOther"
        Me.cmbGoOther.Size = New System.Drawing.Size(170, 20)
        Me.cmbGoOther.TabIndex = 4
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(139, 8)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(27, 12)
        Me.Label47.TabIndex = 519
        Me.Label47.Text = "話の"
        '
        'txtGoOtherEpisode
        '
        Me.txtGoOtherEpisode.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtGoOtherEpisode.Location = New System.Drawing.Point(99, 5)
        Me.txtGoOtherEpisode.Name = "txtGoOtherEpisode"
        Me.txtGoOtherEpisode.Size = New System.Drawing.Size(38, 19)
        Me.txtGoOtherEpisode.TabIndex = 3
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(84, 8)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(15, 12)
        Me.Label46.TabIndex = 517
        Me.Label46.Text = "の"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 8)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 516
        Me.Label15.Text = "シナリオ"
        '
        'txtGoOtherScenario
        '
        Me.txtGoOtherScenario.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtGoOtherScenario.Location = New System.Drawing.Point(51, 5)
        Me.txtGoOtherScenario.Name = "txtGoOtherScenario"
        Me.txtGoOtherScenario.Size = New System.Drawing.Size(31, 19)
        Me.txtGoOtherScenario.TabIndex = 2
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(651, 842)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(345, 12)
        Me.Label60.TabIndex = 2602
        Me.Label60.Text = "SimuTak  Copyright(C) 2011 Example Works. All rights reserved."
        '
        'Timer1
        '
        '
        'btnSetBGM
        '
        Me.btnSetBGM.Location = New System.Drawing.Point(876, 754)
        Me.btnSetBGM.Name = "btnSetBGM"
        Me.btnSetBGM.Size = New System.Drawing.Size(126, 29)
        Me.btnSetBGM.TabIndex = 210
        Me.btnSetBGM.Text = "BGM一括指定"
        Me.btnSetBGM.UseVisualStyleBackColor = True
        '
        'btnSetBGI
        '
        Me.btnSetBGI.Location = New System.Drawing.Point(876, 720)
        Me.btnSetBGI.Name = "btnSetBGI"
        Me.btnSetBGI.Size = New System.Drawing.Size(126, 29)
        Me.btnSetBGI.TabIndex = 200
        Me.btnSetBGI.Text = "背景画像一括指定"
        Me.btnSetBGI.UseVisualStyleBackColor = True
        '
        'tmrFormLoaded
        '
        Me.tmrFormLoaded.Interval = 700
        '
        'C_frmDrama
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 863)
        Me.Controls.Add(Me.btnSetBGI)
        Me.Controls.Add(Me.btnSetBGM)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.PanelGoOther)
        Me.Controls.Add(Me.chkGoOther)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblDelLine)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblNo)
        Me.Controls.Add(Me.chkEndGame)
        Me.Controls.Add(Me.lblUpdLine)
        Me.Controls.Add(Me.btnUpd)
        Me.Controls.Add(Me.lblNextAnime)
        Me.Controls.Add(Me.lblNextScriptFile)
        Me.Controls.Add(Me.lblNextForm)
        Me.Controls.Add(Me.btnPrev)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.txtInsLine)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.btnInsert)
        Me.Controls.Add(Me.btnAddLast)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblEpisode)
        Me.Controls.Add(Me.lblScenario)
        Me.Controls.Add(Me.lv_List)
        Me.Name = "C_frmDrama"
        Me.Text = "ドラマパート作成"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.PanelGoOther.ResumeLayout(False)
        Me.PanelGoOther.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
