Namespace SimuTukuReru
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConf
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
        Me.tb_BGM = New System.Windows.Forms.TrackBar()
        Me.lblBGM = New System.Windows.Forms.Label()
        Me.tb_SE = New System.Windows.Forms.TrackBar()
        Me.lblSE = New System.Windows.Forms.Label()
        Me.tb_Voice = New System.Windows.Forms.TrackBar()
        Me.lblVoice = New System.Windows.Forms.Label()
        Me.lblAnime = New System.Windows.Forms.Label()
        Me.tb_Anime = New System.Windows.Forms.TrackBar()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblSecond1 = New System.Windows.Forms.Label()
        Me.lblSecond = New System.Windows.Forms.Label()
        Me.lblSecond2 = New System.Windows.Forms.Label()
        Me.btnUp = New System.Windows.Forms.Button()
        Me.btnDown = New System.Windows.Forms.Button()
        CType(Me.tb_BGM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_SE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Voice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tb_Anime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tb_BGM
        '
        Me.tb_BGM.Location = New System.Drawing.Point(82, 9)
        Me.tb_BGM.Maximum = 100
        Me.tb_BGM.Name = "tb_BGM"
        Me.tb_BGM.Size = New System.Drawing.Size(215, 45)
        Me.tb_BGM.TabIndex = 0
        '
        'lblBGM
        '
        Me.lblBGM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBGM.Font = New System.Drawing.Font("メイリオ", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBGM.Location = New System.Drawing.Point(7, 7)
        Me.lblBGM.Name = "lblBGM"
        Me.lblBGM.Size = New System.Drawing.Size(78, 32)
        Me.lblBGM.TabIndex = 1
        Me.lblBGM.Text = "BGM"
        Me.lblBGM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_SE
        '
        Me.tb_SE.Location = New System.Drawing.Point(82, 60)
        Me.tb_SE.Maximum = 100
        Me.tb_SE.Name = "tb_SE"
        Me.tb_SE.Size = New System.Drawing.Size(215, 45)
        Me.tb_SE.TabIndex = 2
        '
        'lblSE
        '
        Me.lblSE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSE.Font = New System.Drawing.Font("メイリオ", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSE.Location = New System.Drawing.Point(7, 58)
        Me.lblSE.Name = "lblSE"
        Me.lblSE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSE.Size = New System.Drawing.Size(78, 32)
        Me.lblSE.TabIndex = 3
        Me.lblSE.Text = "SE"
        Me.lblSE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Voice
        '
        Me.tb_Voice.Location = New System.Drawing.Point(82, 111)
        Me.tb_Voice.Maximum = 100
        Me.tb_Voice.Name = "tb_Voice"
        Me.tb_Voice.Size = New System.Drawing.Size(215, 45)
        Me.tb_Voice.TabIndex = 4
        '
        'lblVoice
        '
        Me.lblVoice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVoice.Font = New System.Drawing.Font("メイリオ", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblVoice.Location = New System.Drawing.Point(7, 109)
        Me.lblVoice.Name = "lblVoice"
        Me.lblVoice.Size = New System.Drawing.Size(78, 32)
        Me.lblVoice.TabIndex = 5
        Me.lblVoice.Text = "Voice"
        Me.lblVoice.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAnime
        '
        Me.lblAnime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAnime.Font = New System.Drawing.Font("メイリオ", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAnime.Location = New System.Drawing.Point(7, 160)
        Me.lblAnime.Name = "lblAnime"
        Me.lblAnime.Size = New System.Drawing.Size(78, 32)
        Me.lblAnime.TabIndex = 7
        Me.lblAnime.Text = "アニメ"
        Me.lblAnime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tb_Anime
        '
        Me.tb_Anime.Location = New System.Drawing.Point(82, 162)
        Me.tb_Anime.Maximum = 100
        Me.tb_Anime.Name = "tb_Anime"
        Me.tb_Anime.Size = New System.Drawing.Size(215, 45)
        Me.tb_Anime.TabIndex = 6
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(82, 346)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(145, 36)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "Button1"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblSecond1
        '
        Me.lblSecond1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSecond1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSecond1.Location = New System.Drawing.Point(-3, 244)
        Me.lblSecond1.Name = "lblSecond1"
        Me.lblSecond1.Size = New System.Drawing.Size(318, 32)
        Me.lblSecond1.TabIndex = 9
        Me.lblSecond1.Text = "自動的に読み進む時の待ち時間"
        Me.lblSecond1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSecond
        '
        Me.lblSecond.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSecond.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSecond.Location = New System.Drawing.Point(-3, 279)
        Me.lblSecond.Name = "lblSecond"
        Me.lblSecond.Size = New System.Drawing.Size(54, 32)
        Me.lblSecond.TabIndex = 10
        Me.lblSecond.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSecond2
        '
        Me.lblSecond2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSecond2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSecond2.Location = New System.Drawing.Point(50, 279)
        Me.lblSecond2.Name = "lblSecond2"
        Me.lblSecond2.Size = New System.Drawing.Size(30, 32)
        Me.lblSecond2.TabIndex = 11
        Me.lblSecond2.Text = "秒"
        Me.lblSecond2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnUp
        '
        Me.btnUp.Location = New System.Drawing.Point(86, 276)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(52, 39)
        Me.btnUp.TabIndex = 12
        Me.btnUp.Text = "+"
        Me.btnUp.UseVisualStyleBackColor = True
        '
        'btnDown
        '
        Me.btnDown.Location = New System.Drawing.Point(153, 276)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(52, 39)
        Me.btnDown.TabIndex = 13
        Me.btnDown.Text = "-"
        Me.btnDown.UseVisualStyleBackColor = True
        '
        'frmConf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(313, 394)
        Me.Controls.Add(Me.btnDown)
        Me.Controls.Add(Me.btnUp)
        Me.Controls.Add(Me.lblSecond2)
        Me.Controls.Add(Me.lblSecond)
        Me.Controls.Add(Me.lblSecond1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblAnime)
        Me.Controls.Add(Me.tb_Anime)
        Me.Controls.Add(Me.lblVoice)
        Me.Controls.Add(Me.tb_Voice)
        Me.Controls.Add(Me.lblSE)
        Me.Controls.Add(Me.tb_SE)
        Me.Controls.Add(Me.lblBGM)
        Me.Controls.Add(Me.tb_BGM)
        Me.MaximizeBox = False
        Me.Name = "frmConf"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuration"
        CType(Me.tb_BGM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_SE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Voice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tb_Anime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tb_BGM As System.Windows.Forms.TrackBar
    Friend WithEvents lblBGM As System.Windows.Forms.Label
    Friend WithEvents tb_SE As System.Windows.Forms.TrackBar
    Friend WithEvents lblSE As System.Windows.Forms.Label
    Friend WithEvents tb_Voice As System.Windows.Forms.TrackBar
    Friend WithEvents lblVoice As System.Windows.Forms.Label
    Friend WithEvents lblAnime As System.Windows.Forms.Label
    Friend WithEvents tb_Anime As System.Windows.Forms.TrackBar
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblSecond1 As System.Windows.Forms.Label
    Friend WithEvents lblSecond As System.Windows.Forms.Label
    Friend WithEvents lblSecond2 As System.Windows.Forms.Label
    Friend WithEvents btnUp As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
End Class
End Namespace
