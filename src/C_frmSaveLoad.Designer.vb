Namespace SimuTukuReru
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C_frmSaveLoad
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblImg = New System.Windows.Forms.Label()
        Me.lblSE = New System.Windows.Forms.Label()
        Me.lblText = New System.Windows.Forms.Label()
        Me.lblFO = New System.Windows.Forms.Label()
        Me.txtImgFO = New System.Windows.Forms.TextBox()
        Me.btnImgFO = New System.Windows.Forms.Button()
        Me.txtSEFO = New System.Windows.Forms.TextBox()
        Me.btnSEFO = New System.Windows.Forms.Button()
        Me.lblLI = New System.Windows.Forms.Label()
        Me.txtImgLI = New System.Windows.Forms.TextBox()
        Me.btnImgLI = New System.Windows.Forms.Button()
        Me.txtSELI = New System.Windows.Forms.TextBox()
        Me.btnSELI = New System.Windows.Forms.Button()
        Me.lblButtonSave = New System.Windows.Forms.Label()
        Me.txtImgButtonSave = New System.Windows.Forms.TextBox()
        Me.btnImgButtonSave = New System.Windows.Forms.Button()
        Me.txtSEButtonSave = New System.Windows.Forms.TextBox()
        Me.btnSEButtonSave = New System.Windows.Forms.Button()
        Me.txtTextButtonSave = New System.Windows.Forms.TextBox()
        Me.lblButtonLoad = New System.Windows.Forms.Label()
        Me.txtImgButtonLoad = New System.Windows.Forms.TextBox()
        Me.btnImgButtonLoad = New System.Windows.Forms.Button()
        Me.txtSEButtonLoad = New System.Windows.Forms.TextBox()
        Me.btnSEButtonLoad = New System.Windows.Forms.Button()
        Me.txtTextButtonLoad = New System.Windows.Forms.TextBox()
        Me.lblButtonLoadFileAuto = New System.Windows.Forms.Label()
        Me.txtImgButtonLoadFileAuto = New System.Windows.Forms.TextBox()
        Me.btnImgButtonLoadFileAuto = New System.Windows.Forms.Button()
        Me.txtSEButtonLoadFileAuto = New System.Windows.Forms.TextBox()
        Me.btnSEButtonLoadFileAuto = New System.Windows.Forms.Button()
        Me.txtTextButtonLoadFileAuto = New System.Windows.Forms.TextBox()
        Me.lblButtonClose = New System.Windows.Forms.Label()
        Me.txtImgButtonClose = New System.Windows.Forms.TextBox()
        Me.btnImgButtonClose = New System.Windows.Forms.Button()
        Me.txtSEButtonClose = New System.Windows.Forms.TextBox()
        Me.btnSEButtonClose = New System.Windows.Forms.Button()
        Me.txtTextButtonClose = New System.Windows.Forms.TextBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblImg
        '
        Me.lblImg.AutoSize = True
        Me.lblImg.Location = New System.Drawing.Point(170, 12)
        Me.lblImg.Name = "lblImg"
        Me.lblImg.Size = New System.Drawing.Size(30, 12)
        Me.lblImg.TabIndex = 0
        Me.lblImg.Text = "画像"
        '
        'lblSE
        '
        Me.lblSE.AutoSize = True
        Me.lblSE.Location = New System.Drawing.Point(420, 12)
        Me.lblSE.Name = "lblSE"
        Me.lblSE.Size = New System.Drawing.Size(30, 12)
        Me.lblSE.TabIndex = 1
        Me.lblSE.Text = "SE"
        '
        'lblText
        '
        Me.lblText.AutoSize = True
        Me.lblText.Location = New System.Drawing.Point(670, 12)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(60, 12)
        Me.lblText.TabIndex = 2
        Me.lblText.Text = "表示文字"
        '
        'lblFO
        '
        Me.lblFO.AutoSize = True
        Me.lblFO.Location = New System.Drawing.Point(12, 39)
        Me.lblFO.Name = "lblFO"
        Me.lblFO.Size = New System.Drawing.Size(150, 12)
        Me.lblFO.TabIndex = 3
        Me.lblFO.Text = "画面"
        '
        'txtImgFO
        '
        Me.txtImgFO.Location = New System.Drawing.Point(170, 35)
        Me.txtImgFO.Name = "txtImgFO"
        Me.txtImgFO.Size = New System.Drawing.Size(180, 19)
        Me.txtImgFO.TabIndex = 4
        '
        'btnImgFO
        '
        Me.btnImgFO.Location = New System.Drawing.Point(354, 34)
        Me.btnImgFO.Name = "btnImgFO"
        Me.btnImgFO.Size = New System.Drawing.Size(60, 25)
        Me.btnImgFO.TabIndex = 5
        Me.btnImgFO.Text = "選択"
        Me.btnImgFO.UseVisualStyleBackColor = True
        '
        'txtSEFO
        '
        Me.txtSEFO.Location = New System.Drawing.Point(420, 35)
        Me.txtSEFO.Name = "txtSEFO"
        Me.txtSEFO.Size = New System.Drawing.Size(180, 19)
        Me.txtSEFO.TabIndex = 6
        '
        'btnSEFO
        '
        Me.btnSEFO.Location = New System.Drawing.Point(604, 34)
        Me.btnSEFO.Name = "btnSEFO"
        Me.btnSEFO.Size = New System.Drawing.Size(60, 25)
        Me.btnSEFO.TabIndex = 7
        Me.btnSEFO.Text = "選択"
        Me.btnSEFO.UseVisualStyleBackColor = True
        '
        'lblLI
        '
        Me.lblLI.AutoSize = True
        Me.lblLI.Location = New System.Drawing.Point(12, 69)
        Me.lblLI.Name = "lblLI"
        Me.lblLI.Size = New System.Drawing.Size(150, 12)
        Me.lblLI.TabIndex = 8
        Me.lblLI.Text = "一覧"
        '
        'txtImgLI
        '
        Me.txtImgLI.Location = New System.Drawing.Point(170, 65)
        Me.txtImgLI.Name = "txtImgLI"
        Me.txtImgLI.Size = New System.Drawing.Size(180, 19)
        Me.txtImgLI.TabIndex = 9
        '
        'btnImgLI
        '
        Me.btnImgLI.Location = New System.Drawing.Point(354, 64)
        Me.btnImgLI.Name = "btnImgLI"
        Me.btnImgLI.Size = New System.Drawing.Size(60, 25)
        Me.btnImgLI.TabIndex = 10
        Me.btnImgLI.Text = "選択"
        Me.btnImgLI.UseVisualStyleBackColor = True
        '
        'txtSELI
        '
        Me.txtSELI.Location = New System.Drawing.Point(420, 65)
        Me.txtSELI.Name = "txtSELI"
        Me.txtSELI.Size = New System.Drawing.Size(180, 19)
        Me.txtSELI.TabIndex = 11
        '
        'btnSELI
        '
        Me.btnSELI.Location = New System.Drawing.Point(604, 64)
        Me.btnSELI.Name = "btnSELI"
        Me.btnSELI.Size = New System.Drawing.Size(60, 25)
        Me.btnSELI.TabIndex = 12
        Me.btnSELI.Text = "選択"
        Me.btnSELI.UseVisualStyleBackColor = True
        '
        'lblButtonSave
        '
        Me.lblButtonSave.AutoSize = True
        Me.lblButtonSave.Location = New System.Drawing.Point(12, 99)
        Me.lblButtonSave.Name = "lblButtonSave"
        Me.lblButtonSave.Size = New System.Drawing.Size(150, 12)
        Me.lblButtonSave.TabIndex = 13
        Me.lblButtonSave.Text = "Saveボタン"
        '
        'txtImgButtonSave
        '
        Me.txtImgButtonSave.Location = New System.Drawing.Point(170, 95)
        Me.txtImgButtonSave.Name = "txtImgButtonSave"
        Me.txtImgButtonSave.Size = New System.Drawing.Size(180, 19)
        Me.txtImgButtonSave.TabIndex = 14
        '
        'btnImgButtonSave
        '
        Me.btnImgButtonSave.Location = New System.Drawing.Point(354, 94)
        Me.btnImgButtonSave.Name = "btnImgButtonSave"
        Me.btnImgButtonSave.Size = New System.Drawing.Size(60, 25)
        Me.btnImgButtonSave.TabIndex = 15
        Me.btnImgButtonSave.Text = "選択"
        Me.btnImgButtonSave.UseVisualStyleBackColor = True
        '
        'txtSEButtonSave
        '
        Me.txtSEButtonSave.Location = New System.Drawing.Point(420, 95)
        Me.txtSEButtonSave.Name = "txtSEButtonSave"
        Me.txtSEButtonSave.Size = New System.Drawing.Size(180, 19)
        Me.txtSEButtonSave.TabIndex = 16
        '
        'btnSEButtonSave
        '
        Me.btnSEButtonSave.Location = New System.Drawing.Point(604, 94)
        Me.btnSEButtonSave.Name = "btnSEButtonSave"
        Me.btnSEButtonSave.Size = New System.Drawing.Size(60, 25)
        Me.btnSEButtonSave.TabIndex = 17
        Me.btnSEButtonSave.Text = "選択"
        Me.btnSEButtonSave.UseVisualStyleBackColor = True
        '
        'txtTextButtonSave
        '
        Me.txtTextButtonSave.Location = New System.Drawing.Point(670, 95)
        Me.txtTextButtonSave.Name = "txtTextButtonSave"
        Me.txtTextButtonSave.Size = New System.Drawing.Size(140, 19)
        Me.txtTextButtonSave.TabIndex = 18
        '
        'lblButtonLoad
        '
        Me.lblButtonLoad.AutoSize = True
        Me.lblButtonLoad.Location = New System.Drawing.Point(12, 129)
        Me.lblButtonLoad.Name = "lblButtonLoad"
        Me.lblButtonLoad.Size = New System.Drawing.Size(150, 12)
        Me.lblButtonLoad.TabIndex = 19
        Me.lblButtonLoad.Text = "Loadボタン"
        '
        'txtImgButtonLoad
        '
        Me.txtImgButtonLoad.Location = New System.Drawing.Point(170, 125)
        Me.txtImgButtonLoad.Name = "txtImgButtonLoad"
        Me.txtImgButtonLoad.Size = New System.Drawing.Size(180, 19)
        Me.txtImgButtonLoad.TabIndex = 20
        '
        'btnImgButtonLoad
        '
        Me.btnImgButtonLoad.Location = New System.Drawing.Point(354, 124)
        Me.btnImgButtonLoad.Name = "btnImgButtonLoad"
        Me.btnImgButtonLoad.Size = New System.Drawing.Size(60, 25)
        Me.btnImgButtonLoad.TabIndex = 21
        Me.btnImgButtonLoad.Text = "選択"
        Me.btnImgButtonLoad.UseVisualStyleBackColor = True
        '
        'txtSEButtonLoad
        '
        Me.txtSEButtonLoad.Location = New System.Drawing.Point(420, 125)
        Me.txtSEButtonLoad.Name = "txtSEButtonLoad"
        Me.txtSEButtonLoad.Size = New System.Drawing.Size(180, 19)
        Me.txtSEButtonLoad.TabIndex = 22
        '
        'btnSEButtonLoad
        '
        Me.btnSEButtonLoad.Location = New System.Drawing.Point(604, 124)
        Me.btnSEButtonLoad.Name = "btnSEButtonLoad"
        Me.btnSEButtonLoad.Size = New System.Drawing.Size(60, 25)
        Me.btnSEButtonLoad.TabIndex = 23
        Me.btnSEButtonLoad.Text = "選択"
        Me.btnSEButtonLoad.UseVisualStyleBackColor = True
        '
        'txtTextButtonLoad
        '
        Me.txtTextButtonLoad.Location = New System.Drawing.Point(670, 125)
        Me.txtTextButtonLoad.Name = "txtTextButtonLoad"
        Me.txtTextButtonLoad.Size = New System.Drawing.Size(140, 19)
        Me.txtTextButtonLoad.TabIndex = 24
        '
        'lblButtonLoadFileAuto
        '
        Me.lblButtonLoadFileAuto.AutoSize = True
        Me.lblButtonLoadFileAuto.Location = New System.Drawing.Point(12, 159)
        Me.lblButtonLoadFileAuto.Name = "lblButtonLoadFileAuto"
        Me.lblButtonLoadFileAuto.Size = New System.Drawing.Size(150, 12)
        Me.lblButtonLoadFileAuto.TabIndex = 25
        Me.lblButtonLoadFileAuto.Text = "オートセーブLoadボタン"
        '
        'txtImgButtonLoadFileAuto
        '
        Me.txtImgButtonLoadFileAuto.Location = New System.Drawing.Point(170, 155)
        Me.txtImgButtonLoadFileAuto.Name = "txtImgButtonLoadFileAuto"
        Me.txtImgButtonLoadFileAuto.Size = New System.Drawing.Size(180, 19)
        Me.txtImgButtonLoadFileAuto.TabIndex = 26
        '
        'btnImgButtonLoadFileAuto
        '
        Me.btnImgButtonLoadFileAuto.Location = New System.Drawing.Point(354, 154)
        Me.btnImgButtonLoadFileAuto.Name = "btnImgButtonLoadFileAuto"
        Me.btnImgButtonLoadFileAuto.Size = New System.Drawing.Size(60, 25)
        Me.btnImgButtonLoadFileAuto.TabIndex = 27
        Me.btnImgButtonLoadFileAuto.Text = "選択"
        Me.btnImgButtonLoadFileAuto.UseVisualStyleBackColor = True
        '
        'txtSEButtonLoadFileAuto
        '
        Me.txtSEButtonLoadFileAuto.Location = New System.Drawing.Point(420, 155)
        Me.txtSEButtonLoadFileAuto.Name = "txtSEButtonLoadFileAuto"
        Me.txtSEButtonLoadFileAuto.Size = New System.Drawing.Size(180, 19)
        Me.txtSEButtonLoadFileAuto.TabIndex = 28
        '
        'btnSEButtonLoadFileAuto
        '
        Me.btnSEButtonLoadFileAuto.Location = New System.Drawing.Point(604, 154)
        Me.btnSEButtonLoadFileAuto.Name = "btnSEButtonLoadFileAuto"
        Me.btnSEButtonLoadFileAuto.Size = New System.Drawing.Size(60, 25)
        Me.btnSEButtonLoadFileAuto.TabIndex = 29
        Me.btnSEButtonLoadFileAuto.Text = "選択"
        Me.btnSEButtonLoadFileAuto.UseVisualStyleBackColor = True
        '
        'txtTextButtonLoadFileAuto
        '
        Me.txtTextButtonLoadFileAuto.Location = New System.Drawing.Point(670, 155)
        Me.txtTextButtonLoadFileAuto.Name = "txtTextButtonLoadFileAuto"
        Me.txtTextButtonLoadFileAuto.Size = New System.Drawing.Size(140, 19)
        Me.txtTextButtonLoadFileAuto.TabIndex = 30
        '
        'lblButtonClose
        '
        Me.lblButtonClose.AutoSize = True
        Me.lblButtonClose.Location = New System.Drawing.Point(12, 189)
        Me.lblButtonClose.Name = "lblButtonClose"
        Me.lblButtonClose.Size = New System.Drawing.Size(150, 12)
        Me.lblButtonClose.TabIndex = 31
        Me.lblButtonClose.Text = "Closeボタン"
        '
        'txtImgButtonClose
        '
        Me.txtImgButtonClose.Location = New System.Drawing.Point(170, 185)
        Me.txtImgButtonClose.Name = "txtImgButtonClose"
        Me.txtImgButtonClose.Size = New System.Drawing.Size(180, 19)
        Me.txtImgButtonClose.TabIndex = 32
        '
        'btnImgButtonClose
        '
        Me.btnImgButtonClose.Location = New System.Drawing.Point(354, 184)
        Me.btnImgButtonClose.Name = "btnImgButtonClose"
        Me.btnImgButtonClose.Size = New System.Drawing.Size(60, 25)
        Me.btnImgButtonClose.TabIndex = 33
        Me.btnImgButtonClose.Text = "選択"
        Me.btnImgButtonClose.UseVisualStyleBackColor = True
        '
        'txtSEButtonClose
        '
        Me.txtSEButtonClose.Location = New System.Drawing.Point(420, 185)
        Me.txtSEButtonClose.Name = "txtSEButtonClose"
        Me.txtSEButtonClose.Size = New System.Drawing.Size(180, 19)
        Me.txtSEButtonClose.TabIndex = 34
        '
        'btnSEButtonClose
        '
        Me.btnSEButtonClose.Location = New System.Drawing.Point(604, 184)
        Me.btnSEButtonClose.Name = "btnSEButtonClose"
        Me.btnSEButtonClose.Size = New System.Drawing.Size(60, 25)
        Me.btnSEButtonClose.TabIndex = 35
        Me.btnSEButtonClose.Text = "選択"
        Me.btnSEButtonClose.UseVisualStyleBackColor = True
        '
        'txtTextButtonClose
        '
        Me.txtTextButtonClose.Location = New System.Drawing.Point(670, 185)
        Me.txtTextButtonClose.Name = "txtTextButtonClose"
        Me.txtTextButtonClose.Size = New System.Drawing.Size(140, 19)
        Me.txtTextButtonClose.TabIndex = 36
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(12, 224)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(100, 28)
        Me.btnAdd.TabIndex = 37
        Me.btnAdd.Text = "更新・登録"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnPrev
        '
        Me.btnPrev.Location = New System.Drawing.Point(120, 224)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(100, 28)
        Me.btnPrev.TabIndex = 38
        Me.btnPrev.Text = "プレビュー"
        Me.btnPrev.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(720, 224)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(90, 28)
        Me.btnClose.TabIndex = 39
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'C_frmSaveLoad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(822, 266)
        Me.Controls.Add(Me.lblImg)
        Me.Controls.Add(Me.lblSE)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.lblFO)
        Me.Controls.Add(Me.txtImgFO)
        Me.Controls.Add(Me.btnImgFO)
        Me.Controls.Add(Me.txtSEFO)
        Me.Controls.Add(Me.btnSEFO)
        Me.Controls.Add(Me.lblLI)
        Me.Controls.Add(Me.txtImgLI)
        Me.Controls.Add(Me.btnImgLI)
        Me.Controls.Add(Me.txtSELI)
        Me.Controls.Add(Me.btnSELI)
        Me.Controls.Add(Me.lblButtonSave)
        Me.Controls.Add(Me.txtImgButtonSave)
        Me.Controls.Add(Me.btnImgButtonSave)
        Me.Controls.Add(Me.txtSEButtonSave)
        Me.Controls.Add(Me.btnSEButtonSave)
        Me.Controls.Add(Me.txtTextButtonSave)
        Me.Controls.Add(Me.lblButtonLoad)
        Me.Controls.Add(Me.txtImgButtonLoad)
        Me.Controls.Add(Me.btnImgButtonLoad)
        Me.Controls.Add(Me.txtSEButtonLoad)
        Me.Controls.Add(Me.btnSEButtonLoad)
        Me.Controls.Add(Me.txtTextButtonLoad)
        Me.Controls.Add(Me.lblButtonLoadFileAuto)
        Me.Controls.Add(Me.txtImgButtonLoadFileAuto)
        Me.Controls.Add(Me.btnImgButtonLoadFileAuto)
        Me.Controls.Add(Me.txtSEButtonLoadFileAuto)
        Me.Controls.Add(Me.btnSEButtonLoadFileAuto)
        Me.Controls.Add(Me.txtTextButtonLoadFileAuto)
        Me.Controls.Add(Me.lblButtonClose)
        Me.Controls.Add(Me.txtImgButtonClose)
        Me.Controls.Add(Me.btnImgButtonClose)
        Me.Controls.Add(Me.txtSEButtonClose)
        Me.Controls.Add(Me.btnSEButtonClose)
        Me.Controls.Add(Me.txtTextButtonClose)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnPrev)
        Me.Controls.Add(Me.btnClose)
        Me.Location = New System.Drawing.Point(0, 560)
        Me.Name = "C_frmSaveLoad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "SaveLoad画面作成"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblImg As System.Windows.Forms.Label
    Friend WithEvents lblSE As System.Windows.Forms.Label
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents lblFO As System.Windows.Forms.Label
    Friend WithEvents txtImgFO As System.Windows.Forms.TextBox
    Friend WithEvents btnImgFO As System.Windows.Forms.Button
    Friend WithEvents txtSEFO As System.Windows.Forms.TextBox
    Friend WithEvents btnSEFO As System.Windows.Forms.Button
    Friend WithEvents lblLI As System.Windows.Forms.Label
    Friend WithEvents txtImgLI As System.Windows.Forms.TextBox
    Friend WithEvents btnImgLI As System.Windows.Forms.Button
    Friend WithEvents txtSELI As System.Windows.Forms.TextBox
    Friend WithEvents btnSELI As System.Windows.Forms.Button
    Friend WithEvents lblButtonSave As System.Windows.Forms.Label
    Friend WithEvents txtImgButtonSave As System.Windows.Forms.TextBox
    Friend WithEvents btnImgButtonSave As System.Windows.Forms.Button
    Friend WithEvents txtSEButtonSave As System.Windows.Forms.TextBox
    Friend WithEvents btnSEButtonSave As System.Windows.Forms.Button
    Friend WithEvents txtTextButtonSave As System.Windows.Forms.TextBox
    Friend WithEvents lblButtonLoad As System.Windows.Forms.Label
    Friend WithEvents txtImgButtonLoad As System.Windows.Forms.TextBox
    Friend WithEvents btnImgButtonLoad As System.Windows.Forms.Button
    Friend WithEvents txtSEButtonLoad As System.Windows.Forms.TextBox
    Friend WithEvents btnSEButtonLoad As System.Windows.Forms.Button
    Friend WithEvents txtTextButtonLoad As System.Windows.Forms.TextBox
    Friend WithEvents lblButtonLoadFileAuto As System.Windows.Forms.Label
    Friend WithEvents txtImgButtonLoadFileAuto As System.Windows.Forms.TextBox
    Friend WithEvents btnImgButtonLoadFileAuto As System.Windows.Forms.Button
    Friend WithEvents txtSEButtonLoadFileAuto As System.Windows.Forms.TextBox
    Friend WithEvents btnSEButtonLoadFileAuto As System.Windows.Forms.Button
    Friend WithEvents txtTextButtonLoadFileAuto As System.Windows.Forms.TextBox
    Friend WithEvents lblButtonClose As System.Windows.Forms.Label
    Friend WithEvents txtImgButtonClose As System.Windows.Forms.TextBox
    Friend WithEvents btnImgButtonClose As System.Windows.Forms.Button
    Friend WithEvents txtSEButtonClose As System.Windows.Forms.TextBox
    Friend WithEvents btnSEButtonClose As System.Windows.Forms.Button
    Friend WithEvents txtTextButtonClose As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
End Namespace
