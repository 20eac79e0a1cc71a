Namespace SimuTukuReru
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C_frmMenu
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnFrmConf = New System.Windows.Forms.Button()
        Me.btnFrmFukidasi = New System.Windows.Forms.Button()
        Me.btnScenario = New System.Windows.Forms.Button()
        Me.btnShutDown = New System.Windows.Forms.Button()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.btnNarration = New System.Windows.Forms.Button()
        Me.btnNote = New System.Windows.Forms.Button()
        Me.btnSaveLoad = New System.Windows.Forms.Button()
        Me.fbd = New System.Windows.Forms.FolderBrowserDialog()
        Me.fd = New System.Windows.Forms.FontDialog()
        Me.txtScenario = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnTitle = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnMagic3 = New System.Windows.Forms.Button()
        Me.btnMagic2 = New System.Windows.Forms.Button()
        Me.btnMagic1 = New System.Windows.Forms.Button()
        Me.btnFrmItemE = New System.Windows.Forms.Button()
        Me.btnFrmItemC = New System.Windows.Forms.Button()
        Me.btnFrmUnit = New System.Windows.Forms.Button()
        Me.btnMaster = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnMsg = New System.Windows.Forms.Button()
        Me.btnTeam = New System.Windows.Forms.Button()
        Me.btnUnit = New System.Windows.Forms.Button()
        Me.btnShop = New System.Windows.Forms.Button()
        Me.CheckErr = New System.Windows.Forms.Button()
        Me.btnDelSaveData = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnDelAll = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnClearReaded = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnFrmConf
        '
        Me.btnFrmConf.Location = New System.Drawing.Point(14, 92)
        Me.btnFrmConf.Name = "btnFrmConf"
        Me.btnFrmConf.Size = New System.Drawing.Size(126, 34)
        Me.btnFrmConf.TabIndex = 3
        Me.btnFrmConf.Text = "システム全体の設定"
        Me.btnFrmConf.UseVisualStyleBackColor = True
        '
        'btnFrmFukidasi
        '
        Me.btnFrmFukidasi.Location = New System.Drawing.Point(155, 92)
        Me.btnFrmFukidasi.Name = "btnFrmFukidasi"
        Me.btnFrmFukidasi.Size = New System.Drawing.Size(126, 34)
        Me.btnFrmFukidasi.TabIndex = 6
        Me.btnFrmFukidasi.Text = "吹き出し登録"
        Me.btnFrmFukidasi.UseVisualStyleBackColor = True
        '
        'btnScenario
        '
        Me.btnScenario.Location = New System.Drawing.Point(110, 437)
        Me.btnScenario.Name = "btnScenario"
        Me.btnScenario.Size = New System.Drawing.Size(126, 34)
        Me.btnScenario.TabIndex = 36
        Me.btnScenario.Text = "シナリオ作成"
        Me.btnScenario.UseVisualStyleBackColor = True
        '
        'btnShutDown
        '
        Me.btnShutDown.Location = New System.Drawing.Point(12, 812)
        Me.btnShutDown.Name = "btnShutDown"
        Me.btnShutDown.Size = New System.Drawing.Size(153, 39)
        Me.btnShutDown.TabIndex = 67
        Me.btnShutDown.Text = "Shut Down"
        Me.btnShutDown.UseVisualStyleBackColor = True
        '
        'ofd
        '
        Me.ofd.FileName = "OpenFileDialog1"
        '
        'btnNarration
        '
        Me.btnNarration.Location = New System.Drawing.Point(298, 92)
        Me.btnNarration.Name = "btnNarration"
        Me.btnNarration.Size = New System.Drawing.Size(126, 34)
        Me.btnNarration.TabIndex = 9
        Me.btnNarration.Text = "ナレーション登録"
        Me.btnNarration.UseVisualStyleBackColor = True
        '
        'btnNote
        '
        Me.btnNote.Location = New System.Drawing.Point(439, 92)
        Me.btnNote.Name = "btnNote"
        Me.btnNote.Size = New System.Drawing.Size(126, 34)
        Me.btnNote.TabIndex = 11
        Me.btnNote.Text = "Note登録"
        Me.btnNote.UseVisualStyleBackColor = True
        '
        'btnSaveLoad
        '
        Me.btnSaveLoad.Location = New System.Drawing.Point(15, 503)
        Me.btnSaveLoad.Name = "btnSaveLoad"
        Me.btnSaveLoad.Size = New System.Drawing.Size(126, 35)
        Me.btnSaveLoad.TabIndex = 38
        Me.btnSaveLoad.Text = "SaveLoad画面作成"
        Me.btnSaveLoad.UseVisualStyleBackColor = True
        '
        'txtScenario
        '
        Me.txtScenario.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtScenario.Location = New System.Drawing.Point(65, 445)
        Me.txtScenario.Name = "txtScenario"
        Me.txtScenario.Size = New System.Drawing.Size(39, 19)
        Me.txtScenario.TabIndex = 33
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 448)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "シナリオ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(242, 448)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(395, 12)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "作成したいシナリオの番号(1～9999)を入力してシナリオ作成ボタンを押してください。"
        '
        'btnTitle
        '
        Me.btnTitle.Location = New System.Drawing.Point(15, 363)
        Me.btnTitle.Name = "btnTitle"
        Me.btnTitle.Size = New System.Drawing.Size(126, 35)
        Me.btnTitle.TabIndex = 31
        Me.btnTitle.Text = "タイトル画面作成"
        Me.btnTitle.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnMagic3)
        Me.Panel1.Controls.Add(Me.btnMagic2)
        Me.Panel1.Controls.Add(Me.btnMagic1)
        Me.Panel1.Controls.Add(Me.btnFrmItemE)
        Me.Panel1.Controls.Add(Me.btnFrmItemC)
        Me.Panel1.Controls.Add(Me.btnFrmUnit)
        Me.Panel1.Controls.Add(Me.btnMaster)
        Me.Panel1.Location = New System.Drawing.Point(2, 129)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(437, 226)
        Me.Panel1.TabIndex = 14
        '
        'btnMagic3
        '
        Me.btnMagic3.Location = New System.Drawing.Point(296, 181)
        Me.btnMagic3.Name = "btnMagic3"
        Me.btnMagic3.Size = New System.Drawing.Size(126, 35)
        Me.btnMagic3.TabIndex = 29
        Me.btnMagic3.Text = "回復魔法作成"
        Me.btnMagic3.UseVisualStyleBackColor = True
        '
        'btnMagic2
        '
        Me.btnMagic2.Location = New System.Drawing.Point(155, 181)
        Me.btnMagic2.Name = "btnMagic2"
        Me.btnMagic2.Size = New System.Drawing.Size(126, 35)
        Me.btnMagic2.TabIndex = 27
        Me.btnMagic2.Text = "攻撃魔法作成"
        Me.btnMagic2.UseVisualStyleBackColor = True
        '
        'btnMagic1
        '
        Me.btnMagic1.Location = New System.Drawing.Point(13, 181)
        Me.btnMagic1.Name = "btnMagic1"
        Me.btnMagic1.Size = New System.Drawing.Size(126, 35)
        Me.btnMagic1.TabIndex = 25
        Me.btnMagic1.Text = "技作成"
        Me.btnMagic1.UseVisualStyleBackColor = True
        '
        'btnFrmItemE
        '
        Me.btnFrmItemE.Location = New System.Drawing.Point(154, 70)
        Me.btnFrmItemE.Name = "btnFrmItemE"
        Me.btnFrmItemE.Size = New System.Drawing.Size(126, 35)
        Me.btnFrmItemE.TabIndex = 19
        Me.btnFrmItemE.Text = "アイテム(装備品)作成"
        Me.btnFrmItemE.UseVisualStyleBackColor = True
        '
        'btnFrmItemC
        '
        Me.btnFrmItemC.Location = New System.Drawing.Point(12, 70)
        Me.btnFrmItemC.Name = "btnFrmItemC"
        Me.btnFrmItemC.Size = New System.Drawing.Size(126, 35)
        Me.btnFrmItemC.TabIndex = 17
        Me.btnFrmItemC.Text = "アイテム(消耗品)作成"
        Me.btnFrmItemC.UseVisualStyleBackColor = True
        '
        'btnFrmUnit
        '
        Me.btnFrmUnit.Location = New System.Drawing.Point(12, 126)
        Me.btnFrmUnit.Name = "btnFrmUnit"
        Me.btnFrmUnit.Size = New System.Drawing.Size(126, 35)
        Me.btnFrmUnit.TabIndex = 22
        Me.btnFrmUnit.Text = "ユニット作成"
        Me.btnFrmUnit.UseVisualStyleBackColor = True
        '
        'btnMaster
        '
        Me.btnMaster.Location = New System.Drawing.Point(12, 17)
        Me.btnMaster.Name = "btnMaster"
        Me.btnMaster.Size = New System.Drawing.Size(126, 34)
        Me.btnMaster.TabIndex = 14
        Me.btnMaster.Text = "マスタメンテナンス"
        Me.btnMaster.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnMsg)
        Me.Panel2.Controls.Add(Me.btnTeam)
        Me.Panel2.Controls.Add(Me.btnUnit)
        Me.Panel2.Controls.Add(Me.btnShop)
        Me.Panel2.Controls.Add(Me.CheckErr)
        Me.Panel2.Location = New System.Drawing.Point(1, 551)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(611, 111)
        Me.Panel2.TabIndex = 50
        '
        'btnMsg
        '
        Me.btnMsg.Location = New System.Drawing.Point(297, 12)
        Me.btnMsg.Name = "btnMsg"
        Me.btnMsg.Size = New System.Drawing.Size(126, 35)
        Me.btnMsg.TabIndex = 55
        Me.btnMsg.Text = "メッセージ画面作成"
        Me.btnMsg.UseVisualStyleBackColor = True
        '
        'btnTeam
        '
        Me.btnTeam.Location = New System.Drawing.Point(443, 12)
        Me.btnTeam.Name = "btnTeam"
        Me.btnTeam.Size = New System.Drawing.Size(151, 35)
        Me.btnTeam.TabIndex = 58
        Me.btnTeam.Text = "ゲーム開始時部隊編成"
        Me.btnTeam.UseVisualStyleBackColor = True
        '
        'btnUnit
        '
        Me.btnUnit.Location = New System.Drawing.Point(155, 12)
        Me.btnUnit.Name = "btnUnit"
        Me.btnUnit.Size = New System.Drawing.Size(126, 35)
        Me.btnUnit.TabIndex = 53
        Me.btnUnit.Text = "Unit画面作成"
        Me.btnUnit.UseVisualStyleBackColor = True
        '
        'btnShop
        '
        Me.btnShop.Location = New System.Drawing.Point(14, 12)
        Me.btnShop.Name = "btnShop"
        Me.btnShop.Size = New System.Drawing.Size(126, 35)
        Me.btnShop.TabIndex = 50
        Me.btnShop.Text = "Shop画面作成"
        Me.btnShop.UseVisualStyleBackColor = True
        '
        'CheckErr
        '
        Me.CheckErr.Location = New System.Drawing.Point(14, 68)
        Me.CheckErr.Name = "CheckErr"
        Me.CheckErr.Size = New System.Drawing.Size(126, 35)
        Me.CheckErr.TabIndex = 62
        Me.CheckErr.Text = "整合性チェック"
        Me.CheckErr.UseVisualStyleBackColor = True
        '
        'btnDelSaveData
        '
        Me.btnDelSaveData.Location = New System.Drawing.Point(15, 680)
        Me.btnDelSaveData.Name = "btnDelSaveData"
        Me.btnDelSaveData.Size = New System.Drawing.Size(126, 35)
        Me.btnDelSaveData.TabIndex = 64
        Me.btnDelSaveData.Text = "Saveデータ削除"
        Me.btnDelSaveData.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(242, 460)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(414, 12)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "※シナリオ0001は必須です。(NewGameでゲーム開始時にシナリオ0001が呼ばれるため)"
        '
        'btnDelAll
        '
        Me.btnDelAll.Location = New System.Drawing.Point(15, 12)
        Me.btnDelAll.Name = "btnDelAll"
        Me.btnDelAll.Size = New System.Drawing.Size(126, 34)
        Me.btnDelAll.TabIndex = 0
        Me.btnDelAll.Text = "すべてのファイルを削除"
        Me.btnDelAll.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(651, 842)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(345, 12)
        Me.Label5.TabIndex = 2602
        Me.Label5.Text = "SimuTak  Copyright(C) 2011 Sample Works. All rights reserved."
        '
        'btnClearReaded
        '
        Me.btnClearReaded.Location = New System.Drawing.Point(157, 680)
        Me.btnClearReaded.Name = "btnClearReaded"
        Me.btnClearReaded.Size = New System.Drawing.Size(126, 35)
        Me.btnClearReaded.TabIndex = 2603
        Me.btnClearReaded.Text = "既読記録削除"
        Me.btnClearReaded.UseVisualStyleBackColor = True
        '
        'C_frmMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 863)
        Me.Controls.Add(Me.btnClearReaded)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnDelAll)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnDelSaveData)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnTitle)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtScenario)
        Me.Controls.Add(Me.btnSaveLoad)
        Me.Controls.Add(Me.btnNote)
        Me.Controls.Add(Me.btnNarration)
        Me.Controls.Add(Me.btnShutDown)
        Me.Controls.Add(Me.btnScenario)
        Me.Controls.Add(Me.btnFrmFukidasi)
        Me.Controls.Add(Me.btnFrmConf)
        Me.Name = "C_frmMenu"
        Me.Text = "メインメニュー"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnFrmConf As System.Windows.Forms.Button
    Friend WithEvents btnFrmFukidasi As System.Windows.Forms.Button
    Friend WithEvents btnScenario As System.Windows.Forms.Button
    Friend WithEvents btnShutDown As System.Windows.Forms.Button
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnNarration As System.Windows.Forms.Button
    Friend WithEvents btnNote As System.Windows.Forms.Button
    Friend WithEvents btnSaveLoad As System.Windows.Forms.Button
    Friend WithEvents fbd As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents fd As System.Windows.Forms.FontDialog
    Friend WithEvents txtScenario As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnTitle As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnMagic3 As System.Windows.Forms.Button
    Friend WithEvents btnMagic2 As System.Windows.Forms.Button
    Friend WithEvents btnMagic1 As System.Windows.Forms.Button
    Friend WithEvents btnFrmItemE As System.Windows.Forms.Button
    Friend WithEvents btnFrmItemC As System.Windows.Forms.Button
    Friend WithEvents btnFrmUnit As System.Windows.Forms.Button
    Friend WithEvents btnMaster As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnTeam As System.Windows.Forms.Button
    Friend WithEvents btnUnit As System.Windows.Forms.Button
    Friend WithEvents btnShop As System.Windows.Forms.Button
    Friend WithEvents CheckErr As System.Windows.Forms.Button
    Friend WithEvents btnDelSaveData As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnDelAll As System.Windows.Forms.Button
    Friend WithEvents btnMsg As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnClearReaded As System.Windows.Forms.Button
End Class
End Namespace
