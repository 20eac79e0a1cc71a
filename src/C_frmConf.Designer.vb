Namespace SimuTukuReru
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C_frmConf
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
        Me.btnFont = New System.Windows.Forms.Button
        Me.lblFont = New System.Windows.Forms.Label
        Me.lblFontSize = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblColor1 = New System.Windows.Forms.Label
        Me.lblColorCode = New System.Windows.Forms.Label
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.btnColor = New System.Windows.Forms.Button
        Me.lblColor2 = New System.Windows.Forms.Label
        Me.lblColor3 = New System.Windows.Forms.Label
        Me.lblColor4 = New System.Windows.Forms.Label
        Me.lblColor5 = New System.Windows.Forms.Label
        Me.lblColor6 = New System.Windows.Forms.Label
        Me.lblColor7 = New System.Windows.Forms.Label
        Me.lblColor8 = New System.Windows.Forms.Label
        Me.lblColor9 = New System.Windows.Forms.Label
        Me.lblColor10 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnFont
        '
        Me.btnFont.Location = New System.Drawing.Point(12, 26)
        Me.btnFont.Name = "btnFont"
        Me.btnFont.Size = New System.Drawing.Size(84, 21)
        Me.btnFont.TabIndex = 1
        Me.btnFont.Text = "Font設定"
        Me.btnFont.UseVisualStyleBackColor = True
        '
        'lblFont
        '
        Me.lblFont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFont.Location = New System.Drawing.Point(102, 12)
        Me.lblFont.Name = "lblFont"
        Me.lblFont.Size = New System.Drawing.Size(279, 49)
        Me.lblFont.TabIndex = 2
        Me.lblFont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFontSize
        '
        Me.lblFontSize.BackColor = System.Drawing.SystemColors.Control
        Me.lblFontSize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFontSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFontSize.Location = New System.Drawing.Point(387, 12)
        Me.lblFontSize.Name = "lblFontSize"
        Me.lblFontSize.Size = New System.Drawing.Size(84, 49)
        Me.lblFontSize.TabIndex = 3
        Me.lblFontSize.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(906, 12)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(90, 32)
        Me.btnClose.TabIndex = 388
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 12)
        Me.Label1.TabIndex = 2603
        Me.Label1.Text = "画面上部のメニューの文字色"
        '
        'lblColor1
        '
        Me.lblColor1.BackColor = System.Drawing.Color.White
        Me.lblColor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblColor1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColor1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColor1.Location = New System.Drawing.Point(14, 127)
        Me.lblColor1.Name = "lblColor1"
        Me.lblColor1.Size = New System.Drawing.Size(79, 21)
        Me.lblColor1.TabIndex = 2604
        Me.lblColor1.Text = "サンプル"
        Me.lblColor1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColorCode
        '
        Me.lblColorCode.BackColor = System.Drawing.SystemColors.Control
        Me.lblColorCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblColorCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColorCode.Location = New System.Drawing.Point(162, 98)
        Me.lblColorCode.Name = "lblColorCode"
        Me.lblColorCode.Size = New System.Drawing.Size(98, 21)
        Me.lblColorCode.TabIndex = 2612
        Me.lblColorCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnColor
        '
        Me.btnColor.Location = New System.Drawing.Point(266, 98)
        Me.btnColor.Name = "btnColor"
        Me.btnColor.Size = New System.Drawing.Size(84, 21)
        Me.btnColor.TabIndex = 2613
        Me.btnColor.Text = "色選択"
        Me.btnColor.UseVisualStyleBackColor = True
        '
        'lblColor2
        '
        Me.lblColor2.BackColor = System.Drawing.Color.Black
        Me.lblColor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblColor2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColor2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColor2.Location = New System.Drawing.Point(99, 127)
        Me.lblColor2.Name = "lblColor2"
        Me.lblColor2.Size = New System.Drawing.Size(79, 21)
        Me.lblColor2.TabIndex = 2614
        Me.lblColor2.Text = "サンプル"
        Me.lblColor2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColor3
        '
        Me.lblColor3.BackColor = System.Drawing.Color.Green
        Me.lblColor3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblColor3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColor3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColor3.Location = New System.Drawing.Point(184, 127)
        Me.lblColor3.Name = "lblColor3"
        Me.lblColor3.Size = New System.Drawing.Size(79, 21)
        Me.lblColor3.TabIndex = 2615
        Me.lblColor3.Text = "サンプル"
        Me.lblColor3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColor4
        '
        Me.lblColor4.BackColor = System.Drawing.Color.Blue
        Me.lblColor4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblColor4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColor4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColor4.Location = New System.Drawing.Point(270, 127)
        Me.lblColor4.Name = "lblColor4"
        Me.lblColor4.Size = New System.Drawing.Size(79, 21)
        Me.lblColor4.TabIndex = 2616
        Me.lblColor4.Text = "サンプル"
        Me.lblColor4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColor5
        '
        Me.lblColor5.BackColor = System.Drawing.Color.Red
        Me.lblColor5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblColor5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColor5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColor5.Location = New System.Drawing.Point(355, 127)
        Me.lblColor5.Name = "lblColor5"
        Me.lblColor5.Size = New System.Drawing.Size(79, 21)
        Me.lblColor5.TabIndex = 2617
        Me.lblColor5.Text = "サンプル"
        Me.lblColor5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColor6
        '
        Me.lblColor6.BackColor = System.Drawing.Color.Brown
        Me.lblColor6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblColor6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColor6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColor6.Location = New System.Drawing.Point(14, 159)
        Me.lblColor6.Name = "lblColor6"
        Me.lblColor6.Size = New System.Drawing.Size(79, 21)
        Me.lblColor6.TabIndex = 2618
        Me.lblColor6.Text = "サンプル"
        Me.lblColor6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColor7
        '
        Me.lblColor7.BackColor = System.Drawing.Color.Pink
        Me.lblColor7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblColor7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColor7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColor7.Location = New System.Drawing.Point(99, 159)
        Me.lblColor7.Name = "lblColor7"
        Me.lblColor7.Size = New System.Drawing.Size(79, 21)
        Me.lblColor7.TabIndex = 2619
        Me.lblColor7.Text = "サンプル"
        Me.lblColor7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColor8
        '
        Me.lblColor8.BackColor = System.Drawing.Color.Yellow
        Me.lblColor8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblColor8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColor8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColor8.Location = New System.Drawing.Point(184, 159)
        Me.lblColor8.Name = "lblColor8"
        Me.lblColor8.Size = New System.Drawing.Size(79, 21)
        Me.lblColor8.TabIndex = 2620
        Me.lblColor8.Text = "サンプル"
        Me.lblColor8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColor9
        '
        Me.lblColor9.BackColor = System.Drawing.Color.Purple
        Me.lblColor9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblColor9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColor9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColor9.Location = New System.Drawing.Point(270, 159)
        Me.lblColor9.Name = "lblColor9"
        Me.lblColor9.Size = New System.Drawing.Size(79, 21)
        Me.lblColor9.TabIndex = 2621
        Me.lblColor9.Text = "サンプル"
        Me.lblColor9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblColor10
        '
        Me.lblColor10.BackColor = System.Drawing.Color.Gray
        Me.lblColor10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblColor10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColor10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColor10.Location = New System.Drawing.Point(355, 159)
        Me.lblColor10.Name = "lblColor10"
        Me.lblColor10.Size = New System.Drawing.Size(79, 21)
        Me.lblColor10.TabIndex = 2622
        Me.lblColor10.Text = "サンプル"
        Me.lblColor10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C_frmConf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 863)
        Me.Controls.Add(Me.lblColor10)
        Me.Controls.Add(Me.lblColor9)
        Me.Controls.Add(Me.lblColor8)
        Me.Controls.Add(Me.lblColor7)
        Me.Controls.Add(Me.lblColor6)
        Me.Controls.Add(Me.lblColor5)
        Me.Controls.Add(Me.lblColor4)
        Me.Controls.Add(Me.lblColor3)
        Me.Controls.Add(Me.lblColor2)
        Me.Controls.Add(Me.btnColor)
        Me.Controls.Add(Me.lblColorCode)
        Me.Controls.Add(Me.lblColor1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblFontSize)
        Me.Controls.Add(Me.lblFont)
        Me.Controls.Add(Me.btnFont)
        Me.Name = "C_frmConf"
        Me.Text = "システム全体の設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnFont As System.Windows.Forms.Button
    Friend WithEvents lblFont As System.Windows.Forms.Label
    Friend WithEvents lblFontSize As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblColor1 As System.Windows.Forms.Label
    Friend WithEvents lblColorCode As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents btnColor As System.Windows.Forms.Button
    Friend WithEvents lblColor2 As System.Windows.Forms.Label
    Friend WithEvents lblColor3 As System.Windows.Forms.Label
    Friend WithEvents lblColor4 As System.Windows.Forms.Label
    Friend WithEvents lblColor5 As System.Windows.Forms.Label
    Friend WithEvents lblColor6 As System.Windows.Forms.Label
    Friend WithEvents lblColor7 As System.Windows.Forms.Label
    Friend WithEvents lblColor8 As System.Windows.Forms.Label
    Friend WithEvents lblColor9 As System.Windows.Forms.Label
    Friend WithEvents lblColor10 As System.Windows.Forms.Label
End Class
End Namespace
