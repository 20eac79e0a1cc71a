Namespace SimuTukuReru
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDrama
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.components = New System.ComponentModel.Container()
        Me.picFace = New System.Windows.Forms.PictureBox()
        Me.lblForwardFukidasi = New System.Windows.Forms.Label()
        Me.lblNarration = New System.Windows.Forms.Label()
        Me.lblForwardName = New System.Windows.Forms.Label()
        Me.lblFukidasi = New System.Windows.Forms.Label()
        Me.lblFowordImg = New System.Windows.Forms.Label()
        Me.lblNarrationBase = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblNextScriptFile = New System.Windows.Forms.Label()
        Me.lblSaveLoad = New System.Windows.Forms.Label()
        Me.lblAuto = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblConf = New System.Windows.Forms.Label()
        Me.lblManual = New System.Windows.Forms.Label()
        Me.lblShowDramaText = New System.Windows.Forms.Label()
        Me.lblGoNext = New System.Windows.Forms.Label()
        Me.lblFowordImgR = New System.Windows.Forms.Label()
        Me.lblFowordImgL = New System.Windows.Forms.Label()
        CType(Me.picFace,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'picFace
        '
        Me.picFace.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.picFace.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picFace.Location = New System.Drawing.Point(0, 584)
        Me.picFace.Name = "picFace"
        Me.picFace.Size = New System.Drawing.Size(280, 280)
        Me.picFace.TabIndex = 0
        Me.picFace.TabStop = false
        '
        'lblForwardFukidasi
        '
        Me.lblForwardFukidasi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblForwardFukidasi.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.lblForwardFukidasi.Location = New System.Drawing.Point(339, 666)
        Me.lblForwardFukidasi.Name = "lblForwardFukidasi"
        Me.lblForwardFukidasi.Size = New System.Drawing.Size(634, 176)
        Me.lblForwardFukidasi.TabIndex = 2
        Me.lblForwardFukidasi.Text = "lblForwardFukidasi"
        '
        'lblNarration
        '
        Me.lblNarration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNarration.Location = New System.Drawing.Point(246, 152)
        Me.lblNarration.Name = "lblNarration"
        Me.lblNarration.Size = New System.Drawing.Size(516, 334)
        Me.lblNarration.TabIndex = 3
        Me.lblNarration.Text = "lblNarration"
        '
        'lblForwardName
        '
        Me.lblForwardName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblForwardName.Location = New System.Drawing.Point(339, 597)
        Me.lblForwardName.Name = "lblForwardName"
        Me.lblForwardName.Size = New System.Drawing.Size(634, 32)
        Me.lblForwardName.TabIndex = 5
        Me.lblForwardName.Text = "lblForwardName"
        '
        'lblFukidasi
        '
        Me.lblFukidasi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFukidasi.Location = New System.Drawing.Point(279, 641)
        Me.lblFukidasi.Name = "lblFukidasi"
        Me.lblFukidasi.Size = New System.Drawing.Size(729, 223)
        Me.lblFukidasi.TabIndex = 6
        Me.lblFukidasi.Text = "lblFukidasi"
        '
        'lblFowordImg
        '
        Me.lblFowordImg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFowordImg.Location = New System.Drawing.Point(339, 26)
        Me.lblFowordImg.Name = "lblFowordImg"
        Me.lblFowordImg.Size = New System.Drawing.Size(330, 840)
        Me.lblFowordImg.TabIndex = 8
        Me.lblFowordImg.Text = "lblFowordImg"
        '
        'lblNarrationBase
        '
        Me.lblNarrationBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNarrationBase.Location = New System.Drawing.Point(137, 104)
        Me.lblNarrationBase.Name = "lblNarrationBase"
        Me.lblNarrationBase.Size = New System.Drawing.Size(740, 435)
        Me.lblNarrationBase.TabIndex = 15
        Me.lblNarrationBase.Text = "lblNarrationBase"
        '
        'lblName
        '
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblName.Location = New System.Drawing.Point(279, 584)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(729, 58)
        Me.lblName.TabIndex = 16
        Me.lblName.Text = "lblName"
        '
        'lblNextScriptFile
        '
        Me.lblNextScriptFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNextScriptFile.Location = New System.Drawing.Point(693, 0)
        Me.lblNextScriptFile.Name = "lblNextScriptFile"
        Me.lblNextScriptFile.Size = New System.Drawing.Size(315, 21)
        Me.lblNextScriptFile.TabIndex = 18
        Me.lblNextScriptFile.Text = "lblNextScriptFile"
        '
        'lblSaveLoad
        '
        Me.lblSaveLoad.BackColor = System.Drawing.Color.Transparent
        Me.lblSaveLoad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSaveLoad.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.lblSaveLoad.ForeColor = System.Drawing.Color.MistyRose
        Me.lblSaveLoad.Location = New System.Drawing.Point(0, 0)
        Me.lblSaveLoad.Name = "lblSaveLoad"
        Me.lblSaveLoad.Size = New System.Drawing.Size(95, 21)
        Me.lblSaveLoad.TabIndex = 21
        Me.lblSaveLoad.Text = "lblSaveLoad"
        Me.lblSaveLoad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAuto
        '
        Me.lblAuto.BackColor = System.Drawing.Color.Transparent
        Me.lblAuto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAuto.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.lblAuto.ForeColor = System.Drawing.Color.MistyRose
        Me.lblAuto.Location = New System.Drawing.Point(94, 0)
        Me.lblAuto.Name = "lblAuto"
        Me.lblAuto.Size = New System.Drawing.Size(127, 21)
        Me.lblAuto.TabIndex = 22
        Me.lblAuto.Text = "lblAuto"
        Me.lblAuto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'lblConf
        '
        Me.lblConf.BackColor = System.Drawing.Color.Transparent
        Me.lblConf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblConf.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.lblConf.ForeColor = System.Drawing.Color.MistyRose
        Me.lblConf.Location = New System.Drawing.Point(335, 0)
        Me.lblConf.Name = "lblConf"
        Me.lblConf.Size = New System.Drawing.Size(51, 21)
        Me.lblConf.TabIndex = 23
        Me.lblConf.Text = "lblConf"
        Me.lblConf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblManual
        '
        Me.lblManual.BackColor = System.Drawing.Color.Transparent
        Me.lblManual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblManual.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.lblManual.ForeColor = System.Drawing.Color.MistyRose
        Me.lblManual.Location = New System.Drawing.Point(220, 0)
        Me.lblManual.Name = "lblManual"
        Me.lblManual.Size = New System.Drawing.Size(116, 21)
        Me.lblManual.TabIndex = 24
        Me.lblManual.Text = "lblManual"
        Me.lblManual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblShowDramaText
        '
        Me.lblShowDramaText.BackColor = System.Drawing.Color.Transparent
        Me.lblShowDramaText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblShowDramaText.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.lblShowDramaText.ForeColor = System.Drawing.Color.MistyRose
        Me.lblShowDramaText.Location = New System.Drawing.Point(385, 0)
        Me.lblShowDramaText.Name = "lblShowDramaText"
        Me.lblShowDramaText.Size = New System.Drawing.Size(70, 21)
        Me.lblShowDramaText.TabIndex = 25
        Me.lblShowDramaText.Text = "lblShowDramaText"
        Me.lblShowDramaText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGoNext
        '
        Me.lblGoNext.BackColor = System.Drawing.Color.Transparent
        Me.lblGoNext.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGoNext.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.lblGoNext.ForeColor = System.Drawing.Color.MistyRose
        Me.lblGoNext.Location = New System.Drawing.Point(454, 0)
        Me.lblGoNext.Name = "lblGoNext"
        Me.lblGoNext.Size = New System.Drawing.Size(191, 21)
        Me.lblGoNext.TabIndex = 26
        Me.lblGoNext.Text = "lblGoNext"
        Me.lblGoNext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFowordImgR
        '
        Me.lblFowordImgR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFowordImgR.Location = New System.Drawing.Point(669, 26)
        Me.lblFowordImgR.Name = "lblFowordImgR"
        Me.lblFowordImgR.Size = New System.Drawing.Size(330, 840)
        Me.lblFowordImgR.TabIndex = 27
        Me.lblFowordImgR.Text = "lblFowordImgR"
        '
        'lblFowordImgL
        '
        Me.lblFowordImgL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFowordImgL.Location = New System.Drawing.Point(9, 26)
        Me.lblFowordImgL.Name = "lblFowordImgL"
        Me.lblFowordImgL.Size = New System.Drawing.Size(330, 840)
        Me.lblFowordImgL.TabIndex = 28
        Me.lblFowordImgL.Text = "lblFowordImgL"
        '
        'frmDrama
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 12!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1008, 863)
        Me.Controls.Add(Me.lblGoNext)
        Me.Controls.Add(Me.lblShowDramaText)
        Me.Controls.Add(Me.lblManual)
        Me.Controls.Add(Me.lblConf)
        Me.Controls.Add(Me.lblAuto)
        Me.Controls.Add(Me.lblSaveLoad)
        Me.Controls.Add(Me.lblNextScriptFile)
        Me.Controls.Add(Me.lblNarration)
        Me.Controls.Add(Me.lblNarrationBase)
        Me.Controls.Add(Me.lblForwardFukidasi)
        Me.Controls.Add(Me.lblForwardName)
        Me.Controls.Add(Me.lblFukidasi)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.picFace)
        Me.Controls.Add(Me.lblFowordImgR)
        Me.Controls.Add(Me.lblFowordImgL)
        Me.Controls.Add(Me.lblFowordImg)
        Me.Name = "frmDrama"
        Me.Text = "frmDrama"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picFace,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents picFace As System.Windows.Forms.PictureBox
    Friend WithEvents lblForwardFukidasi As System.Windows.Forms.Label
    Friend WithEvents lblNarration As System.Windows.Forms.Label
    Friend WithEvents lblForwardName As System.Windows.Forms.Label
    Friend WithEvents lblFukidasi As System.Windows.Forms.Label
    Friend WithEvents lblFowordImg As System.Windows.Forms.Label
    Friend WithEvents lblNarrationBase As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblNextScriptFile As System.Windows.Forms.Label
    Friend WithEvents lblSaveLoad As System.Windows.Forms.Label
    Friend WithEvents lblAuto As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblConf As System.Windows.Forms.Label
    Friend WithEvents lblManual As System.Windows.Forms.Label
    Friend WithEvents lblShowDramaText As System.Windows.Forms.Label
    Friend WithEvents lblGoNext As System.Windows.Forms.Label
    Friend WithEvents lblFowordImgR As System.Windows.Forms.Label
    Friend WithEvents lblFowordImgL As System.Windows.Forms.Label

End Class
End Namespace
