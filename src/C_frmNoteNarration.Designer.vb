Namespace SimuTukuReru
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C_frmNoteNarration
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblImgForward = New System.Windows.Forms.Label()
        Me.lblImg = New System.Windows.Forms.Label()
        Me.lblID = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnImg = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnRight = New System.Windows.Forms.Button()
        Me.btnLeft = New System.Windows.Forms.Button()
        Me.btnDown = New System.Windows.Forms.Button()
        Me.btnUp = New System.Windows.Forms.Button()
        Me.btnImgForward = New System.Windows.Forms.Button()
        Me.txtHeight = New System.Windows.Forms.TextBox()
        Me.txtWidth = New System.Windows.Forms.TextBox()
        Me.lv_List = New System.Windows.Forms.ListView()
        Me.btnImport = New System.Windows.Forms.Button()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.lblNoteBase = New System.Windows.Forms.Label()
        Me.btnClearImgForward = New System.Windows.Forms.Button()
        Me.btnClearImg = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtLocationY = New System.Windows.Forms.TextBox()
        Me.txtLocationX = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(290, 540)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(75, 21)
        Me.btnDel.TabIndex = 75
        Me.btnDel.Text = "削除"
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(21, 468)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(36, 12)
        Me.Label12.TabIndex = 98
        Me.Label12.Text = "位置Y"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(21, 441)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(36, 12)
        Me.Label13.TabIndex = 97
        Me.Label13.Text = "位置X"
        '
        'lblImgForward
        '
        Me.lblImgForward.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblImgForward.Location = New System.Drawing.Point(134, 407)
        Me.lblImgForward.Name = "lblImgForward"
        Me.lblImgForward.Size = New System.Drawing.Size(231, 20)
        Me.lblImgForward.TabIndex = 92
        '
        'lblImg
        '
        Me.lblImg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblImg.Location = New System.Drawing.Point(134, 378)
        Me.lblImg.Name = "lblImg"
        Me.lblImg.Size = New System.Drawing.Size(231, 20)
        Me.lblImg.TabIndex = 91
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Location = New System.Drawing.Point(12, 288)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(16, 12)
        Me.lblID.TabIndex = 88
        Me.lblID.Text = "ID"
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(14, 303)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(37, 19)
        Me.txtID.TabIndex = 20
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(290, 497)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 21)
        Me.btnAdd.TabIndex = 70
        Me.btnAdd.Text = "更新・登録"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnImg
        '
        Me.btnImg.Location = New System.Drawing.Point(14, 378)
        Me.btnImg.Name = "btnImg"
        Me.btnImg.Size = New System.Drawing.Size(114, 20)
        Me.btnImg.TabIndex = 30
        Me.btnImg.Text = "背景画像"
        Me.btnImg.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(269, 463)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 12)
        Me.Label7.TabIndex = 84
        Me.Label7.Text = "Height"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(274, 438)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 12)
        Me.Label8.TabIndex = 83
        Me.Label8.Text = "Width"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(79, 497)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 82
        Me.Label9.Text = "位置調整"
        '
        'btnRight
        '
        Me.btnRight.Location = New System.Drawing.Point(161, 464)
        Me.btnRight.Name = "btnRight"
        Me.btnRight.Size = New System.Drawing.Size(23, 23)
        Me.btnRight.TabIndex = 53
        Me.btnRight.Text = "→"
        Me.btnRight.UseVisualStyleBackColor = True
        '
        'btnLeft
        '
        Me.btnLeft.Location = New System.Drawing.Point(114, 464)
        Me.btnLeft.Name = "btnLeft"
        Me.btnLeft.Size = New System.Drawing.Size(23, 23)
        Me.btnLeft.TabIndex = 51
        Me.btnLeft.Text = "←"
        Me.btnLeft.UseVisualStyleBackColor = True
        '
        'btnDown
        '
        Me.btnDown.Location = New System.Drawing.Point(138, 486)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(23, 23)
        Me.btnDown.TabIndex = 52
        Me.btnDown.Text = "↓"
        Me.btnDown.UseVisualStyleBackColor = True
        '
        'btnUp
        '
        Me.btnUp.Location = New System.Drawing.Point(138, 440)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(23, 23)
        Me.btnUp.TabIndex = 50
        Me.btnUp.Text = "↑"
        Me.btnUp.UseVisualStyleBackColor = True
        '
        'btnImgForward
        '
        Me.btnImgForward.Location = New System.Drawing.Point(14, 407)
        Me.btnImgForward.Name = "btnImgForward"
        Me.btnImgForward.Size = New System.Drawing.Size(114, 20)
        Me.btnImgForward.TabIndex = 40
        Me.btnImgForward.Text = "テキスト部画像"
        Me.btnImgForward.UseVisualStyleBackColor = True
        '
        'txtHeight
        '
        Me.txtHeight.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtHeight.Location = New System.Drawing.Point(313, 463)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.Size = New System.Drawing.Size(37, 19)
        Me.txtHeight.TabIndex = 65
        '
        'txtWidth
        '
        Me.txtWidth.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtWidth.Location = New System.Drawing.Point(313, 438)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(37, 19)
        Me.txtWidth.TabIndex = 60
        '
        'lv_List
        '
        Me.lv_List.Location = New System.Drawing.Point(12, 51)
        Me.lv_List.Name = "lv_List"
        Me.lv_List.Size = New System.Drawing.Size(984, 224)
        Me.lv_List.TabIndex = 10
        Me.lv_List.UseCompatibleStateImageBehavior = False
        '
        'btnImport
        '
        Me.btnImport.Location = New System.Drawing.Point(14, 346)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(96, 20)
        Me.btnImport.TabIndex = 25
        Me.btnImport.Text = "画像取り込み"
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'lblNote
        '
        Me.lblNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNote.Location = New System.Drawing.Point(550, 570)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(400, 250)
        Me.lblNote.TabIndex = 103
        '
        'lblNoteBase
        '
        Me.lblNoteBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNoteBase.Location = New System.Drawing.Point(512, 487)
        Me.lblNoteBase.Name = "lblNoteBase"
        Me.lblNoteBase.Size = New System.Drawing.Size(482, 362)
        Me.lblNoteBase.TabIndex = 104
        '
        'btnClearImgForward
        '
        Me.btnClearImgForward.Location = New System.Drawing.Point(371, 407)
        Me.btnClearImgForward.Name = "btnClearImgForward"
        Me.btnClearImgForward.Size = New System.Drawing.Size(41, 20)
        Me.btnClearImgForward.TabIndex = 45
        Me.btnClearImgForward.Text = "クリア"
        Me.btnClearImgForward.UseVisualStyleBackColor = True
        '
        'btnClearImg
        '
        Me.btnClearImg.Location = New System.Drawing.Point(371, 378)
        Me.btnClearImg.Name = "btnClearImg"
        Me.btnClearImg.Size = New System.Drawing.Size(41, 20)
        Me.btnClearImg.TabIndex = 35
        Me.btnClearImg.Text = "クリア"
        Me.btnClearImg.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(906, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 29)
        Me.Button1.TabIndex = 80
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtLocationY
        '
        Me.txtLocationY.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtLocationY.Location = New System.Drawing.Point(63, 465)
        Me.txtLocationY.Name = "txtLocationY"
        Me.txtLocationY.Size = New System.Drawing.Size(37, 19)
        Me.txtLocationY.TabIndex = 47
        '
        'txtLocationX
        '
        Me.txtLocationX.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtLocationX.Location = New System.Drawing.Point(63, 438)
        Me.txtLocationX.Name = "txtLocationX"
        Me.txtLocationX.Size = New System.Drawing.Size(37, 19)
        Me.txtLocationX.TabIndex = 46
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 842)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(345, 12)
        Me.Label5.TabIndex = 2602
        Me.Label5.Text = "SimuTak  Copyright(C) 2011 The Quadatix's Studio. All rights reserved."
        '
        'C_frmNoteNarration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 863)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtLocationY)
        Me.Controls.Add(Me.txtLocationX)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnClearImgForward)
        Me.Controls.Add(Me.btnClearImg)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.lblNoteBase)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.lblImgForward)
        Me.Controls.Add(Me.lblImg)
        Me.Controls.Add(Me.lblID)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnImg)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btnRight)
        Me.Controls.Add(Me.btnLeft)
        Me.Controls.Add(Me.btnDown)
        Me.Controls.Add(Me.btnUp)
        Me.Controls.Add(Me.btnImgForward)
        Me.Controls.Add(Me.txtHeight)
        Me.Controls.Add(Me.txtWidth)
        Me.Controls.Add(Me.lv_List)
        Me.Controls.Add(Me.btnImport)
        Me.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Name = "C_frmNoteNarration"
        Me.Text = "ナレーション登録、Note登録"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblImgForward As System.Windows.Forms.Label
    Friend WithEvents lblImg As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnImg As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnRight As System.Windows.Forms.Button
    Friend WithEvents btnLeft As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents btnUp As System.Windows.Forms.Button
    Friend WithEvents btnImgForward As System.Windows.Forms.Button
    Friend WithEvents txtHeight As System.Windows.Forms.TextBox
    Friend WithEvents txtWidth As System.Windows.Forms.TextBox
    Friend WithEvents lv_List As System.Windows.Forms.ListView
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lblNoteBase As System.Windows.Forms.Label
    Friend WithEvents btnClearImgForward As System.Windows.Forms.Button
    Friend WithEvents btnClearImg As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtLocationY As System.Windows.Forms.TextBox
    Friend WithEvents txtLocationX As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
End Namespace
