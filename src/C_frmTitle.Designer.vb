Namespace SimuTukuReru
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C_frmTitle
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
        Me.lblBGIForm = New System.Windows.Forms.Label()
        Me.txtBGIForm = New System.Windows.Forms.TextBox()
        Me.btnBGIForm = New System.Windows.Forms.Button()
        Me.lblBGMForm = New System.Windows.Forms.Label()
        Me.txtBGMForm = New System.Windows.Forms.TextBox()
        Me.btnBGMForm = New System.Windows.Forms.Button()
        Me.lblFontSize = New System.Windows.Forms.Label()
        Me.txtFontSize = New System.Windows.Forms.TextBox()
        Me.lblImgNewGame = New System.Windows.Forms.Label()
        Me.txtImgNewGame = New System.Windows.Forms.TextBox()
        Me.btnImgNewGame = New System.Windows.Forms.Button()
        Me.lblImgLoad = New System.Windows.Forms.Label()
        Me.txtImgLoad = New System.Windows.Forms.TextBox()
        Me.btnImgLoad = New System.Windows.Forms.Button()
        Me.lblImgShutDown = New System.Windows.Forms.Label()
        Me.txtImgShutDown = New System.Windows.Forms.TextBox()
        Me.btnImgShutDown = New System.Windows.Forms.Button()
        Me.lblTextNewGame = New System.Windows.Forms.Label()
        Me.txtTextNewGame = New System.Windows.Forms.TextBox()
        Me.lblTextLoad = New System.Windows.Forms.Label()
        Me.txtTextLoad = New System.Windows.Forms.TextBox()
        Me.lblTextShutDown = New System.Windows.Forms.Label()
        Me.txtTextShutDown = New System.Windows.Forms.TextBox()
        Me.lblSoundEfectForm = New System.Windows.Forms.Label()
        Me.txtSoundEfectForm = New System.Windows.Forms.TextBox()
        Me.btnSoundEfectForm = New System.Windows.Forms.Button()
        Me.lblSoundEfectNewGame = New System.Windows.Forms.Label()
        Me.txtSoundEfectNewGame = New System.Windows.Forms.TextBox()
        Me.btnSoundEfectNewGame = New System.Windows.Forms.Button()
        Me.lblSoundEfectLoad = New System.Windows.Forms.Label()
        Me.txtSoundEfectLoad = New System.Windows.Forms.TextBox()
        Me.btnSoundEfectLoad = New System.Windows.Forms.Button()
        Me.lblSoundEfectShutDown = New System.Windows.Forms.Label()
        Me.txtSoundEfectShutDown = New System.Windows.Forms.TextBox()
        Me.btnSoundEfectShutDown = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblBGIForm
        '
        Me.lblBGIForm.AutoSize = True
        Me.lblBGIForm.Location = New System.Drawing.Point(12, 19)
        Me.lblBGIForm.Name = "lblBGIForm"
        Me.lblBGIForm.Size = New System.Drawing.Size(150, 12)
        Me.lblBGIForm.TabIndex = 0
        Me.lblBGIForm.Text = "背景画像"
        '
        'txtBGIForm
        '
        Me.txtBGIForm.Location = New System.Drawing.Point(170, 15)
        Me.txtBGIForm.Name = "txtBGIForm"
        Me.txtBGIForm.Size = New System.Drawing.Size(220, 19)
        Me.txtBGIForm.TabIndex = 1
        '
        'btnBGIForm
        '
        Me.btnBGIForm.Location = New System.Drawing.Point(396, 14)
        Me.btnBGIForm.Name = "btnBGIForm"
        Me.btnBGIForm.Size = New System.Drawing.Size(90, 25)
        Me.btnBGIForm.TabIndex = 2
        Me.btnBGIForm.Text = "選択"
        Me.btnBGIForm.UseVisualStyleBackColor = True
        '
        'lblBGMForm
        '
        Me.lblBGMForm.AutoSize = True
        Me.lblBGMForm.Location = New System.Drawing.Point(12, 49)
        Me.lblBGMForm.Name = "lblBGMForm"
        Me.lblBGMForm.Size = New System.Drawing.Size(150, 12)
        Me.lblBGMForm.TabIndex = 3
        Me.lblBGMForm.Text = "BGM"
        '
        'txtBGMForm
        '
        Me.txtBGMForm.Location = New System.Drawing.Point(170, 45)
        Me.txtBGMForm.Name = "txtBGMForm"
        Me.txtBGMForm.Size = New System.Drawing.Size(220, 19)
        Me.txtBGMForm.TabIndex = 4
        '
        'btnBGMForm
        '
        Me.btnBGMForm.Location = New System.Drawing.Point(396, 44)
        Me.btnBGMForm.Name = "btnBGMForm"
        Me.btnBGMForm.Size = New System.Drawing.Size(90, 25)
        Me.btnBGMForm.TabIndex = 5
        Me.btnBGMForm.Text = "選択"
        Me.btnBGMForm.UseVisualStyleBackColor = True
        '
        'lblFontSize
        '
        Me.lblFontSize.AutoSize = True
        Me.lblFontSize.Location = New System.Drawing.Point(12, 79)
        Me.lblFontSize.Name = "lblFontSize"
        Me.lblFontSize.Size = New System.Drawing.Size(150, 12)
        Me.lblFontSize.TabIndex = 6
        Me.lblFontSize.Text = "ボタン文字サイズ"
        '
        'txtFontSize
        '
        Me.txtFontSize.Location = New System.Drawing.Point(170, 75)
        Me.txtFontSize.Name = "txtFontSize"
        Me.txtFontSize.Size = New System.Drawing.Size(220, 19)
        Me.txtFontSize.TabIndex = 7
        '
        'lblImgNewGame
        '
        Me.lblImgNewGame.AutoSize = True
        Me.lblImgNewGame.Location = New System.Drawing.Point(12, 109)
        Me.lblImgNewGame.Name = "lblImgNewGame"
        Me.lblImgNewGame.Size = New System.Drawing.Size(150, 12)
        Me.lblImgNewGame.TabIndex = 8
        Me.lblImgNewGame.Text = "NewGameボタン画像"
        '
        'txtImgNewGame
        '
        Me.txtImgNewGame.Location = New System.Drawing.Point(170, 105)
        Me.txtImgNewGame.Name = "txtImgNewGame"
        Me.txtImgNewGame.Size = New System.Drawing.Size(220, 19)
        Me.txtImgNewGame.TabIndex = 9
        '
        'btnImgNewGame
        '
        Me.btnImgNewGame.Location = New System.Drawing.Point(396, 104)
        Me.btnImgNewGame.Name = "btnImgNewGame"
        Me.btnImgNewGame.Size = New System.Drawing.Size(90, 25)
        Me.btnImgNewGame.TabIndex = 10
        Me.btnImgNewGame.Text = "選択"
        Me.btnImgNewGame.UseVisualStyleBackColor = True
        '
        'lblImgLoad
        '
        Me.lblImgLoad.AutoSize = True
        Me.lblImgLoad.Location = New System.Drawing.Point(12, 139)
        Me.lblImgLoad.Name = "lblImgLoad"
        Me.lblImgLoad.Size = New System.Drawing.Size(150, 12)
        Me.lblImgLoad.TabIndex = 11
        Me.lblImgLoad.Text = "Loadボタン画像"
        '
        'txtImgLoad
        '
        Me.txtImgLoad.Location = New System.Drawing.Point(170, 135)
        Me.txtImgLoad.Name = "txtImgLoad"
        Me.txtImgLoad.Size = New System.Drawing.Size(220, 19)
        Me.txtImgLoad.TabIndex = 12
        '
        'btnImgLoad
        '
        Me.btnImgLoad.Location = New System.Drawing.Point(396, 134)
        Me.btnImgLoad.Name = "btnImgLoad"
        Me.btnImgLoad.Size = New System.Drawing.Size(90, 25)
        Me.btnImgLoad.TabIndex = 13
        Me.btnImgLoad.Text = "選択"
        Me.btnImgLoad.UseVisualStyleBackColor = True
        '
        'lblImgShutDown
        '
        Me.lblImgShutDown.AutoSize = True
        Me.lblImgShutDown.Location = New System.Drawing.Point(12, 169)
        Me.lblImgShutDown.Name = "lblImgShutDown"
        Me.lblImgShutDown.Size = New System.Drawing.Size(150, 12)
        Me.lblImgShutDown.TabIndex = 14
        Me.lblImgShutDown.Text = "ShutDownボタン画像"
        '
        'txtImgShutDown
        '
        Me.txtImgShutDown.Location = New System.Drawing.Point(170, 165)
        Me.txtImgShutDown.Name = "txtImgShutDown"
        Me.txtImgShutDown.Size = New System.Drawing.Size(220, 19)
        Me.txtImgShutDown.TabIndex = 15
        '
        'btnImgShutDown
        '
        Me.btnImgShutDown.Location = New System.Drawing.Point(396, 164)
        Me.btnImgShutDown.Name = "btnImgShutDown"
        Me.btnImgShutDown.Size = New System.Drawing.Size(90, 25)
        Me.btnImgShutDown.TabIndex = 16
        Me.btnImgShutDown.Text = "選択"
        Me.btnImgShutDown.UseVisualStyleBackColor = True
        '
        'lblTextNewGame
        '
        Me.lblTextNewGame.AutoSize = True
        Me.lblTextNewGame.Location = New System.Drawing.Point(12, 199)
        Me.lblTextNewGame.Name = "lblTextNewGame"
        Me.lblTextNewGame.Size = New System.Drawing.Size(150, 12)
        Me.lblTextNewGame.TabIndex = 17
        Me.lblTextNewGame.Text = "NewGameボタン文字"
        '
        'txtTextNewGame
        '
        Me.txtTextNewGame.Location = New System.Drawing.Point(170, 195)
        Me.txtTextNewGame.Name = "txtTextNewGame"
        Me.txtTextNewGame.Size = New System.Drawing.Size(220, 19)
        Me.txtTextNewGame.TabIndex = 18
        '
        'lblTextLoad
        '
        Me.lblTextLoad.AutoSize = True
        Me.lblTextLoad.Location = New System.Drawing.Point(12, 229)
        Me.lblTextLoad.Name = "lblTextLoad"
        Me.lblTextLoad.Size = New System.Drawing.Size(150, 12)
        Me.lblTextLoad.TabIndex = 19
        Me.lblTextLoad.Text = "Loadボタン文字"
        '
        'txtTextLoad
        '
        Me.txtTextLoad.Location = New System.Drawing.Point(170, 225)
        Me.txtTextLoad.Name = "txtTextLoad"
        Me.txtTextLoad.Size = New System.Drawing.Size(220, 19)
        Me.txtTextLoad.TabIndex = 20
        '
        'lblTextShutDown
        '
        Me.lblTextShutDown.AutoSize = True
        Me.lblTextShutDown.Location = New System.Drawing.Point(12, 259)
        Me.lblTextShutDown.Name = "lblTextShutDown"
        Me.lblTextShutDown.Size = New System.Drawing.Size(150, 12)
        Me.lblTextShutDown.TabIndex = 21
        Me.lblTextShutDown.Text = "ShutDownボタン文字"
        '
        'txtTextShutDown
        '
        Me.txtTextShutDown.Location = New System.Drawing.Point(170, 255)
        Me.txtTextShutDown.Name = "txtTextShutDown"
        Me.txtTextShutDown.Size = New System.Drawing.Size(220, 19)
        Me.txtTextShutDown.TabIndex = 22
        '
        'lblSoundEfectForm
        '
        Me.lblSoundEfectForm.AutoSize = True
        Me.lblSoundEfectForm.Location = New System.Drawing.Point(12, 289)
        Me.lblSoundEfectForm.Name = "lblSoundEfectForm"
        Me.lblSoundEfectForm.Size = New System.Drawing.Size(150, 12)
        Me.lblSoundEfectForm.TabIndex = 23
        Me.lblSoundEfectForm.Text = "画面SE"
        '
        'txtSoundEfectForm
        '
        Me.txtSoundEfectForm.Location = New System.Drawing.Point(170, 285)
        Me.txtSoundEfectForm.Name = "txtSoundEfectForm"
        Me.txtSoundEfectForm.Size = New System.Drawing.Size(220, 19)
        Me.txtSoundEfectForm.TabIndex = 24
        '
        'btnSoundEfectForm
        '
        Me.btnSoundEfectForm.Location = New System.Drawing.Point(396, 284)
        Me.btnSoundEfectForm.Name = "btnSoundEfectForm"
        Me.btnSoundEfectForm.Size = New System.Drawing.Size(90, 25)
        Me.btnSoundEfectForm.TabIndex = 25
        Me.btnSoundEfectForm.Text = "選択"
        Me.btnSoundEfectForm.UseVisualStyleBackColor = True
        '
        'lblSoundEfectNewGame
        '
        Me.lblSoundEfectNewGame.AutoSize = True
        Me.lblSoundEfectNewGame.Location = New System.Drawing.Point(12, 319)
        Me.lblSoundEfectNewGame.Name = "lblSoundEfectNewGame"
        Me.lblSoundEfectNewGame.Size = New System.Drawing.Size(150, 12)
        Me.lblSoundEfectNewGame.TabIndex = 26
        Me.lblSoundEfectNewGame.Text = "NewGameボタンSE"
        '
        'txtSoundEfectNewGame
        '
        Me.txtSoundEfectNewGame.Location = New System.Drawing.Point(170, 315)
        Me.txtSoundEfectNewGame.Name = "txtSoundEfectNewGame"
        Me.txtSoundEfectNewGame.Size = New System.Drawing.Size(220, 19)
        Me.txtSoundEfectNewGame.TabIndex = 27
        '
        'btnSoundEfectNewGame
        '
        Me.btnSoundEfectNewGame.Location = New System.Drawing.Point(396, 314)
        Me.btnSoundEfectNewGame.Name = "btnSoundEfectNewGame"
        Me.btnSoundEfectNewGame.Size = New System.Drawing.Size(90, 25)
        Me.btnSoundEfectNewGame.TabIndex = 28
        Me.btnSoundEfectNewGame.Text = "選択"
        Me.btnSoundEfectNewGame.UseVisualStyleBackColor = True
        '
        'lblSoundEfectLoad
        '
        Me.lblSoundEfectLoad.AutoSize = True
        Me.lblSoundEfectLoad.Location = New System.Drawing.Point(12, 349)
        Me.lblSoundEfectLoad.Name = "lblSoundEfectLoad"
        Me.lblSoundEfectLoad.Size = New System.Drawing.Size(150, 12)
        Me.lblSoundEfectLoad.TabIndex = 29
        Me.lblSoundEfectLoad.Text = "LoadボタンSE"
        '
        'txtSoundEfectLoad
        '
        Me.txtSoundEfectLoad.Location = New System.Drawing.Point(170, 345)
        Me.txtSoundEfectLoad.Name = "txtSoundEfectLoad"
        Me.txtSoundEfectLoad.Size = New System.Drawing.Size(220, 19)
        Me.txtSoundEfectLoad.TabIndex = 30
        '
        'btnSoundEfectLoad
        '
        Me.btnSoundEfectLoad.Location = New System.Drawing.Point(396, 344)
        Me.btnSoundEfectLoad.Name = "btnSoundEfectLoad"
        Me.btnSoundEfectLoad.Size = New System.Drawing.Size(90, 25)
        Me.btnSoundEfectLoad.TabIndex = 31
        Me.btnSoundEfectLoad.Text = "選択"
        Me.btnSoundEfectLoad.UseVisualStyleBackColor = True
        '
        'lblSoundEfectShutDown
        '
        Me.lblSoundEfectShutDown.AutoSize = True
        Me.lblSoundEfectShutDown.Location = New System.Drawing.Point(12, 379)
        Me.lblSoundEfectShutDown.Name = "lblSoundEfectShutDown"
        Me.lblSoundEfectShutDown.Size = New System.Drawing.Size(150, 12)
        Me.lblSoundEfectShutDown.TabIndex = 32
        Me.lblSoundEfectShutDown.Text = "ShutDownボタンSE"
        '
        'txtSoundEfectShutDown
        '
        Me.txtSoundEfectShutDown.Location = New System.Drawing.Point(170, 375)
        Me.txtSoundEfectShutDown.Name = "txtSoundEfectShutDown"
        Me.txtSoundEfectShutDown.Size = New System.Drawing.Size(220, 19)
        Me.txtSoundEfectShutDown.TabIndex = 33
        '
        'btnSoundEfectShutDown
        '
        Me.btnSoundEfectShutDown.Location = New System.Drawing.Point(396, 374)
        Me.btnSoundEfectShutDown.Name = "btnSoundEfectShutDown"
        Me.btnSoundEfectShutDown.Size = New System.Drawing.Size(90, 25)
        Me.btnSoundEfectShutDown.TabIndex = 34
        Me.btnSoundEfectShutDown.Text = "選択"
        Me.btnSoundEfectShutDown.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(12, 414)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(100, 28)
        Me.btnAdd.TabIndex = 35
        Me.btnAdd.Text = "更新・登録"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnPrev
        '
        Me.btnPrev.Location = New System.Drawing.Point(120, 414)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(100, 28)
        Me.btnPrev.TabIndex = 36
        Me.btnPrev.Text = "プレビュー"
        Me.btnPrev.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(396, 414)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(90, 28)
        Me.btnClose.TabIndex = 37
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'C_frmTitle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 456)
        Me.Controls.Add(Me.lblBGIForm)
        Me.Controls.Add(Me.txtBGIForm)
        Me.Controls.Add(Me.btnBGIForm)
        Me.Controls.Add(Me.lblBGMForm)
        Me.Controls.Add(Me.txtBGMForm)
        Me.Controls.Add(Me.btnBGMForm)
        Me.Controls.Add(Me.lblFontSize)
        Me.Controls.Add(Me.txtFontSize)
        Me.Controls.Add(Me.lblImgNewGame)
        Me.Controls.Add(Me.txtImgNewGame)
        Me.Controls.Add(Me.btnImgNewGame)
        Me.Controls.Add(Me.lblImgLoad)
        Me.Controls.Add(Me.txtImgLoad)
        Me.Controls.Add(Me.btnImgLoad)
        Me.Controls.Add(Me.lblImgShutDown)
        Me.Controls.Add(Me.txtImgShutDown)
        Me.Controls.Add(Me.btnImgShutDown)
        Me.Controls.Add(Me.lblTextNewGame)
        Me.Controls.Add(Me.txtTextNewGame)
        Me.Controls.Add(Me.lblTextLoad)
        Me.Controls.Add(Me.txtTextLoad)
        Me.Controls.Add(Me.lblTextShutDown)
        Me.Controls.Add(Me.txtTextShutDown)
        Me.Controls.Add(Me.lblSoundEfectForm)
        Me.Controls.Add(Me.txtSoundEfectForm)
        Me.Controls.Add(Me.btnSoundEfectForm)
        Me.Controls.Add(Me.lblSoundEfectNewGame)
        Me.Controls.Add(Me.txtSoundEfectNewGame)
        Me.Controls.Add(Me.btnSoundEfectNewGame)
        Me.Controls.Add(Me.lblSoundEfectLoad)
        Me.Controls.Add(Me.txtSoundEfectLoad)
        Me.Controls.Add(Me.btnSoundEfectLoad)
        Me.Controls.Add(Me.lblSoundEfectShutDown)
        Me.Controls.Add(Me.txtSoundEfectShutDown)
        Me.Controls.Add(Me.btnSoundEfectShutDown)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnPrev)
        Me.Controls.Add(Me.btnClose)
        Me.Location = New System.Drawing.Point(500, 0)
        Me.Name = "C_frmTitle"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "タイトル画面作成"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBGIForm As System.Windows.Forms.Label
    Friend WithEvents txtBGIForm As System.Windows.Forms.TextBox
    Friend WithEvents btnBGIForm As System.Windows.Forms.Button
    Friend WithEvents lblBGMForm As System.Windows.Forms.Label
    Friend WithEvents txtBGMForm As System.Windows.Forms.TextBox
    Friend WithEvents btnBGMForm As System.Windows.Forms.Button
    Friend WithEvents lblFontSize As System.Windows.Forms.Label
    Friend WithEvents txtFontSize As System.Windows.Forms.TextBox
    Friend WithEvents lblImgNewGame As System.Windows.Forms.Label
    Friend WithEvents txtImgNewGame As System.Windows.Forms.TextBox
    Friend WithEvents btnImgNewGame As System.Windows.Forms.Button
    Friend WithEvents lblImgLoad As System.Windows.Forms.Label
    Friend WithEvents txtImgLoad As System.Windows.Forms.TextBox
    Friend WithEvents btnImgLoad As System.Windows.Forms.Button
    Friend WithEvents lblImgShutDown As System.Windows.Forms.Label
    Friend WithEvents txtImgShutDown As System.Windows.Forms.TextBox
    Friend WithEvents btnImgShutDown As System.Windows.Forms.Button
    Friend WithEvents lblTextNewGame As System.Windows.Forms.Label
    Friend WithEvents txtTextNewGame As System.Windows.Forms.TextBox
    Friend WithEvents lblTextLoad As System.Windows.Forms.Label
    Friend WithEvents txtTextLoad As System.Windows.Forms.TextBox
    Friend WithEvents lblTextShutDown As System.Windows.Forms.Label
    Friend WithEvents txtTextShutDown As System.Windows.Forms.TextBox
    Friend WithEvents lblSoundEfectForm As System.Windows.Forms.Label
    Friend WithEvents txtSoundEfectForm As System.Windows.Forms.TextBox
    Friend WithEvents btnSoundEfectForm As System.Windows.Forms.Button
    Friend WithEvents lblSoundEfectNewGame As System.Windows.Forms.Label
    Friend WithEvents txtSoundEfectNewGame As System.Windows.Forms.TextBox
    Friend WithEvents btnSoundEfectNewGame As System.Windows.Forms.Button
    Friend WithEvents lblSoundEfectLoad As System.Windows.Forms.Label
    Friend WithEvents txtSoundEfectLoad As System.Windows.Forms.TextBox
    Friend WithEvents btnSoundEfectLoad As System.Windows.Forms.Button
    Friend WithEvents lblSoundEfectShutDown As System.Windows.Forms.Label
    Friend WithEvents txtSoundEfectShutDown As System.Windows.Forms.TextBox
    Friend WithEvents btnSoundEfectShutDown As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
End Namespace
