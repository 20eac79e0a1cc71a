Namespace SimuTukuReru
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C_frmFukidasi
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
    <System.Diagnostics.DebuggerStepThrough()>  _
    Private Sub InitializeComponent()
        Me.btnImportFukidasi = New System.Windows.Forms.Button
        Me.lv_List = New System.Windows.Forms.ListView
        Me.btnFukidasi = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnFFRight = New System.Windows.Forms.Button
        Me.btnFFLeft = New System.Windows.Forms.Button
        Me.btnFFDown = New System.Windows.Forms.Button
        Me.btnFFUp = New System.Windows.Forms.Button
        Me.btnImgForwardFukidasi = New System.Windows.Forms.Button
        Me.txtForwardFukidasiHeight = New System.Windows.Forms.TextBox
        Me.txtForwardFukidasiWidth = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnFNRight = New System.Windows.Forms.Button
        Me.btnFNLeft = New System.Windows.Forms.Button
        Me.btnFNDown = New System.Windows.Forms.Button
        Me.btnFNUp = New System.Windows.Forms.Button
        Me.btnlblImgForwardName = New System.Windows.Forms.Button
        Me.txtForwardNameHeight = New System.Windows.Forms.TextBox
        Me.txtForwardNameWidth = New System.Windows.Forms.TextBox
        Me.btnlblImgName = New System.Windows.Forms.Button
        Me.txtID = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblImgFukidasi = New System.Windows.Forms.Label
        Me.lblImgForwardFukidasi = New System.Windows.Forms.Label
        Me.lblImgForwardName = New System.Windows.Forms.Label
        Me.lblImgName = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnClearImgFukidasi = New System.Windows.Forms.Button
        Me.btnClearImgForwardFukidasi = New System.Windows.Forms.Button
        Me.btnClearImgForwardName = New System.Windows.Forms.Button
        Me.btnClearImgName = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnImportName = New System.Windows.Forms.Button
        Me.txtLocationForwardFukidasiX = New System.Windows.Forms.TextBox
        Me.txtLocationForwardFukidasiY = New System.Windows.Forms.TextBox
        Me.txtLocationForwardNameX = New System.Windows.Forms.TextBox
        Me.txtLocationForwardNameY = New System.Windows.Forms.TextBox
        Me.txtLocationFukidasiY = New System.Windows.Forms.TextBox
        Me.txtLocationFukidasiX = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.btnFRight = New System.Windows.Forms.Button
        Me.btnFLeft = New System.Windows.Forms.Button
        Me.btnFDown = New System.Windows.Forms.Button
        Me.btnFUp = New System.Windows.Forms.Button
        Me.txtFukidasiHeight = New System.Windows.Forms.TextBox
        Me.txtFukidasiWidth = New System.Windows.Forms.TextBox
        Me.txtLocationNameY = New System.Windows.Forms.TextBox
        Me.txtLocationNameX = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.btnNRight = New System.Windows.Forms.Button
        Me.btnNLeft = New System.Windows.Forms.Button
        Me.btnNDown = New System.Windows.Forms.Button
        Me.btnNUp = New System.Windows.Forms.Button
        Me.txtNameHeight = New System.Windows.Forms.TextBox
        Me.txtNameWidth = New System.Windows.Forms.TextBox
        Me.btnTextAlignC = New System.Windows.Forms.Button
        Me.btnTextAlignL = New System.Windows.Forms.Button
        Me.lblTextAlign = New System.Windows.Forms.Label
        Me.lblTextAlign_ = New System.Windows.Forms.Label
        Me.line01 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.btnAdd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnImportFukidasi
        '
        Me.btnImportFukidasi.Location = New System.Drawing.Point(112, 505)
        Me.btnImportFukidasi.Name = "btnImportFukidasi"
        Me.btnImportFukidasi.Size = New System.Drawing.Size(87, 19)
        Me.btnImportFukidasi.TabIndex = 18
        Me.btnImportFukidasi.Text = "画像取り込み"
        Me.btnImportFukidasi.UseVisualStyleBackColor = True
        '
        'lv_List
        '
        Me.lv_List.Location = New System.Drawing.Point(12, 51)
        Me.lv_List.Name = "lv_List"
        Me.lv_List.Size = New System.Drawing.Size(984, 433)
        Me.lv_List.TabIndex = 0
        Me.lv_List.UseCompatibleStateImageBehavior = False
        '
        'btnFukidasi
        '
        Me.btnFukidasi.Location = New System.Drawing.Point(112, 540)
        Me.btnFukidasi.Name = "btnFukidasi"
        Me.btnFukidasi.Size = New System.Drawing.Size(114, 20)
        Me.btnFukidasi.TabIndex = 20
        Me.btnFukidasi.Text = "吹き出し画像"
        Me.btnFukidasi.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(357, 726)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 12)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Height"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(362, 701)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 12)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Width"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(195, 751)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "位置調整"
        '
        'btnFFRight
        '
        Me.btnFFRight.Location = New System.Drawing.Point(277, 721)
        Me.btnFFRight.Name = "btnFFRight"
        Me.btnFFRight.Size = New System.Drawing.Size(23, 23)
        Me.btnFFRight.TabIndex = 43
        Me.btnFFRight.Text = "→"
        Me.btnFFRight.UseVisualStyleBackColor = True
        '
        'btnFFLeft
        '
        Me.btnFFLeft.Location = New System.Drawing.Point(230, 721)
        Me.btnFFLeft.Name = "btnFFLeft"
        Me.btnFFLeft.Size = New System.Drawing.Size(23, 23)
        Me.btnFFLeft.TabIndex = 41
        Me.btnFFLeft.Text = "←"
        Me.btnFFLeft.UseVisualStyleBackColor = True
        '
        'btnFFDown
        '
        Me.btnFFDown.Location = New System.Drawing.Point(254, 743)
        Me.btnFFDown.Name = "btnFFDown"
        Me.btnFFDown.Size = New System.Drawing.Size(23, 23)
        Me.btnFFDown.TabIndex = 42
        Me.btnFFDown.Text = "↓"
        Me.btnFFDown.UseVisualStyleBackColor = True
        '
        'btnFFUp
        '
        Me.btnFFUp.Location = New System.Drawing.Point(254, 697)
        Me.btnFFUp.Name = "btnFFUp"
        Me.btnFFUp.Size = New System.Drawing.Size(23, 23)
        Me.btnFFUp.TabIndex = 40
        Me.btnFFUp.Text = "↑"
        Me.btnFFUp.UseVisualStyleBackColor = True
        '
        'btnImgForwardFukidasi
        '
        Me.btnImgForwardFukidasi.Location = New System.Drawing.Point(112, 664)
        Me.btnImgForwardFukidasi.Name = "btnImgForwardFukidasi"
        Me.btnImgForwardFukidasi.Size = New System.Drawing.Size(114, 20)
        Me.btnImgForwardFukidasi.TabIndex = 32
        Me.btnImgForwardFukidasi.Text = "テキスト部画像"
        Me.btnImgForwardFukidasi.UseVisualStyleBackColor = True
        '
        'txtForwardFukidasiHeight
        '
        Me.txtForwardFukidasiHeight.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtForwardFukidasiHeight.Location = New System.Drawing.Point(401, 726)
        Me.txtForwardFukidasiHeight.Name = "txtForwardFukidasiHeight"
        Me.txtForwardFukidasiHeight.Size = New System.Drawing.Size(37, 19)
        Me.txtForwardFukidasiHeight.TabIndex = 53
        '
        'txtForwardFukidasiWidth
        '
        Me.txtForwardFukidasiWidth.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtForwardFukidasiWidth.Location = New System.Drawing.Point(401, 701)
        Me.txtForwardFukidasiWidth.Name = "txtForwardFukidasiWidth"
        Me.txtForwardFukidasiWidth.Size = New System.Drawing.Size(37, 19)
        Me.txtForwardFukidasiWidth.TabIndex = 50
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(810, 722)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 12)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Height"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(815, 697)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 12)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Width"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(654, 751)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "位置調整"
        '
        'btnFNRight
        '
        Me.btnFNRight.Location = New System.Drawing.Point(736, 718)
        Me.btnFNRight.Name = "btnFNRight"
        Me.btnFNRight.Size = New System.Drawing.Size(23, 23)
        Me.btnFNRight.TabIndex = 93
        Me.btnFNRight.Text = "→"
        Me.btnFNRight.UseVisualStyleBackColor = True
        '
        'btnFNLeft
        '
        Me.btnFNLeft.Location = New System.Drawing.Point(689, 718)
        Me.btnFNLeft.Name = "btnFNLeft"
        Me.btnFNLeft.Size = New System.Drawing.Size(23, 23)
        Me.btnFNLeft.TabIndex = 91
        Me.btnFNLeft.Text = "←"
        Me.btnFNLeft.UseVisualStyleBackColor = True
        '
        'btnFNDown
        '
        Me.btnFNDown.Location = New System.Drawing.Point(713, 740)
        Me.btnFNDown.Name = "btnFNDown"
        Me.btnFNDown.Size = New System.Drawing.Size(23, 23)
        Me.btnFNDown.TabIndex = 92
        Me.btnFNDown.Text = "↓"
        Me.btnFNDown.UseVisualStyleBackColor = True
        '
        'btnFNUp
        '
        Me.btnFNUp.Location = New System.Drawing.Point(713, 694)
        Me.btnFNUp.Name = "btnFNUp"
        Me.btnFNUp.Size = New System.Drawing.Size(23, 23)
        Me.btnFNUp.TabIndex = 90
        Me.btnFNUp.Text = "↑"
        Me.btnFNUp.UseVisualStyleBackColor = True
        '
        'btnlblImgForwardName
        '
        Me.btnlblImgForwardName.Location = New System.Drawing.Point(565, 661)
        Me.btnlblImgForwardName.Name = "btnlblImgForwardName"
        Me.btnlblImgForwardName.Size = New System.Drawing.Size(114, 20)
        Me.btnlblImgForwardName.TabIndex = 82
        Me.btnlblImgForwardName.Text = "テキスト部画像"
        Me.btnlblImgForwardName.UseVisualStyleBackColor = True
        '
        'txtForwardNameHeight
        '
        Me.txtForwardNameHeight.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtForwardNameHeight.Location = New System.Drawing.Point(854, 722)
        Me.txtForwardNameHeight.Name = "txtForwardNameHeight"
        Me.txtForwardNameHeight.Size = New System.Drawing.Size(37, 19)
        Me.txtForwardNameHeight.TabIndex = 103
        '
        'txtForwardNameWidth
        '
        Me.txtForwardNameWidth.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtForwardNameWidth.Location = New System.Drawing.Point(854, 697)
        Me.txtForwardNameWidth.Name = "txtForwardNameWidth"
        Me.txtForwardNameWidth.Size = New System.Drawing.Size(37, 19)
        Me.txtForwardNameWidth.TabIndex = 100
        '
        'btnlblImgName
        '
        Me.btnlblImgName.Location = New System.Drawing.Point(565, 537)
        Me.btnlblImgName.Name = "btnlblImgName"
        Me.btnlblImgName.Size = New System.Drawing.Size(114, 20)
        Me.btnlblImgName.TabIndex = 70
        Me.btnlblImgName.Text = "名前背景画像"
        Me.btnlblImgName.UseVisualStyleBackColor = True
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(13, 508)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(37, 19)
        Me.txtID.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 493)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 12)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "吹き出し設定ID"
        '
        'lblImgFukidasi
        '
        Me.lblImgFukidasi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblImgFukidasi.Location = New System.Drawing.Point(232, 540)
        Me.lblImgFukidasi.Name = "lblImgFukidasi"
        Me.lblImgFukidasi.Size = New System.Drawing.Size(231, 20)
        Me.lblImgFukidasi.TabIndex = 46
        '
        'lblImgForwardFukidasi
        '
        Me.lblImgForwardFukidasi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblImgForwardFukidasi.Location = New System.Drawing.Point(232, 664)
        Me.lblImgForwardFukidasi.Name = "lblImgForwardFukidasi"
        Me.lblImgForwardFukidasi.Size = New System.Drawing.Size(231, 20)
        Me.lblImgForwardFukidasi.TabIndex = 47
        '
        'lblImgForwardName
        '
        Me.lblImgForwardName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblImgForwardName.Location = New System.Drawing.Point(685, 661)
        Me.lblImgForwardName.Name = "lblImgForwardName"
        Me.lblImgForwardName.Size = New System.Drawing.Size(231, 20)
        Me.lblImgForwardName.TabIndex = 49
        '
        'lblImgName
        '
        Me.lblImgName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblImgName.Location = New System.Drawing.Point(685, 537)
        Me.lblImgName.Name = "lblImgName"
        Me.lblImgName.Size = New System.Drawing.Size(231, 20)
        Me.lblImgName.TabIndex = 48
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(145, 727)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 12)
        Me.Label2.TabIndex = 53
        Me.Label2.Text = "位置Y"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(145, 700)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 12)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "位置X"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(596, 725)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(36, 12)
        Me.Label12.TabIndex = 57
        Me.Label12.Text = "位置Y"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(596, 698)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(36, 12)
        Me.Label13.TabIndex = 56
        Me.Label13.Text = "位置X"
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(921, 830)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(75, 21)
        Me.btnDel.TabIndex = 126
        Me.btnDel.Text = "削除"
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'btnClearImgFukidasi
        '
        Me.btnClearImgFukidasi.Location = New System.Drawing.Point(469, 540)
        Me.btnClearImgFukidasi.Name = "btnClearImgFukidasi"
        Me.btnClearImgFukidasi.Size = New System.Drawing.Size(41, 20)
        Me.btnClearImgFukidasi.TabIndex = 23
        Me.btnClearImgFukidasi.Text = "クリア"
        Me.btnClearImgFukidasi.UseVisualStyleBackColor = True
        '
        'btnClearImgForwardFukidasi
        '
        Me.btnClearImgForwardFukidasi.Location = New System.Drawing.Point(469, 664)
        Me.btnClearImgForwardFukidasi.Name = "btnClearImgForwardFukidasi"
        Me.btnClearImgForwardFukidasi.Size = New System.Drawing.Size(41, 20)
        Me.btnClearImgForwardFukidasi.TabIndex = 33
        Me.btnClearImgForwardFukidasi.Text = "クリア"
        Me.btnClearImgForwardFukidasi.UseVisualStyleBackColor = True
        '
        'btnClearImgForwardName
        '
        Me.btnClearImgForwardName.Location = New System.Drawing.Point(922, 661)
        Me.btnClearImgForwardName.Name = "btnClearImgForwardName"
        Me.btnClearImgForwardName.Size = New System.Drawing.Size(41, 20)
        Me.btnClearImgForwardName.TabIndex = 83
        Me.btnClearImgForwardName.Text = "クリア"
        Me.btnClearImgForwardName.UseVisualStyleBackColor = True
        '
        'btnClearImgName
        '
        Me.btnClearImgName.Location = New System.Drawing.Point(922, 537)
        Me.btnClearImgName.Name = "btnClearImgName"
        Me.btnClearImgName.Size = New System.Drawing.Size(41, 20)
        Me.btnClearImgName.TabIndex = 73
        Me.btnClearImgName.Text = "クリア"
        Me.btnClearImgName.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(906, 12)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(90, 29)
        Me.btnClose.TabIndex = 140
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnImportName
        '
        Me.btnImportName.Location = New System.Drawing.Point(565, 505)
        Me.btnImportName.Name = "btnImportName"
        Me.btnImportName.Size = New System.Drawing.Size(87, 19)
        Me.btnImportName.TabIndex = 65
        Me.btnImportName.Text = "画像取り込み"
        Me.btnImportName.UseVisualStyleBackColor = True
        '
        'txtLocationForwardFukidasiX
        '
        Me.txtLocationForwardFukidasiX.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtLocationForwardFukidasiX.Location = New System.Drawing.Point(187, 696)
        Me.txtLocationForwardFukidasiX.Name = "txtLocationForwardFukidasiX"
        Me.txtLocationForwardFukidasiX.Size = New System.Drawing.Size(37, 19)
        Me.txtLocationForwardFukidasiX.TabIndex = 34
        '
        'txtLocationForwardFukidasiY
        '
        Me.txtLocationForwardFukidasiY.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtLocationForwardFukidasiY.Location = New System.Drawing.Point(187, 724)
        Me.txtLocationForwardFukidasiY.Name = "txtLocationForwardFukidasiY"
        Me.txtLocationForwardFukidasiY.Size = New System.Drawing.Size(37, 19)
        Me.txtLocationForwardFukidasiY.TabIndex = 35
        '
        'txtLocationForwardNameX
        '
        Me.txtLocationForwardNameX.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtLocationForwardNameX.Location = New System.Drawing.Point(642, 694)
        Me.txtLocationForwardNameX.Name = "txtLocationForwardNameX"
        Me.txtLocationForwardNameX.Size = New System.Drawing.Size(37, 19)
        Me.txtLocationForwardNameX.TabIndex = 84
        '
        'txtLocationForwardNameY
        '
        Me.txtLocationForwardNameY.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtLocationForwardNameY.Location = New System.Drawing.Point(642, 722)
        Me.txtLocationForwardNameY.Name = "txtLocationForwardNameY"
        Me.txtLocationForwardNameY.Size = New System.Drawing.Size(37, 19)
        Me.txtLocationForwardNameY.TabIndex = 85
        '
        'txtLocationFukidasiY
        '
        Me.txtLocationFukidasiY.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtLocationFukidasiY.Location = New System.Drawing.Point(189, 596)
        Me.txtLocationFukidasiY.Name = "txtLocationFukidasiY"
        Me.txtLocationFukidasiY.Size = New System.Drawing.Size(37, 19)
        Me.txtLocationFukidasiY.TabIndex = 25
        '
        'txtLocationFukidasiX
        '
        Me.txtLocationFukidasiX.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtLocationFukidasiX.Location = New System.Drawing.Point(189, 569)
        Me.txtLocationFukidasiX.Name = "txtLocationFukidasiX"
        Me.txtLocationFukidasiX.Size = New System.Drawing.Size(37, 19)
        Me.txtLocationFukidasiX.TabIndex = 24
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(147, 599)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 12)
        Me.Label10.TabIndex = 155
        Me.Label10.Text = "位置Y"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(147, 572)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 12)
        Me.Label11.TabIndex = 153
        Me.Label11.Text = "位置X"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(357, 597)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 12)
        Me.Label14.TabIndex = 147
        Me.Label14.Text = "Height"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(362, 572)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(33, 12)
        Me.Label15.TabIndex = 146
        Me.Label15.Text = "Width"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(197, 623)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 145
        Me.Label16.Text = "位置調整"
        '
        'btnFRight
        '
        Me.btnFRight.Location = New System.Drawing.Point(279, 593)
        Me.btnFRight.Name = "btnFRight"
        Me.btnFRight.Size = New System.Drawing.Size(23, 23)
        Me.btnFRight.TabIndex = 29
        Me.btnFRight.Text = "→"
        Me.btnFRight.UseVisualStyleBackColor = True
        '
        'btnFLeft
        '
        Me.btnFLeft.Location = New System.Drawing.Point(232, 593)
        Me.btnFLeft.Name = "btnFLeft"
        Me.btnFLeft.Size = New System.Drawing.Size(23, 23)
        Me.btnFLeft.TabIndex = 27
        Me.btnFLeft.Text = "←"
        Me.btnFLeft.UseVisualStyleBackColor = True
        '
        'btnFDown
        '
        Me.btnFDown.Location = New System.Drawing.Point(256, 615)
        Me.btnFDown.Name = "btnFDown"
        Me.btnFDown.Size = New System.Drawing.Size(23, 23)
        Me.btnFDown.TabIndex = 28
        Me.btnFDown.Text = "↓"
        Me.btnFDown.UseVisualStyleBackColor = True
        '
        'btnFUp
        '
        Me.btnFUp.Location = New System.Drawing.Point(256, 569)
        Me.btnFUp.Name = "btnFUp"
        Me.btnFUp.Size = New System.Drawing.Size(23, 23)
        Me.btnFUp.TabIndex = 26
        Me.btnFUp.Text = "↑"
        Me.btnFUp.UseVisualStyleBackColor = True
        '
        'txtFukidasiHeight
        '
        Me.txtFukidasiHeight.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFukidasiHeight.Location = New System.Drawing.Point(401, 597)
        Me.txtFukidasiHeight.Name = "txtFukidasiHeight"
        Me.txtFukidasiHeight.Size = New System.Drawing.Size(37, 19)
        Me.txtFukidasiHeight.TabIndex = 31
        '
        'txtFukidasiWidth
        '
        Me.txtFukidasiWidth.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtFukidasiWidth.Location = New System.Drawing.Point(401, 572)
        Me.txtFukidasiWidth.Name = "txtFukidasiWidth"
        Me.txtFukidasiWidth.Size = New System.Drawing.Size(37, 19)
        Me.txtFukidasiWidth.TabIndex = 30
        '
        'txtLocationNameY
        '
        Me.txtLocationNameY.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtLocationNameY.Location = New System.Drawing.Point(642, 597)
        Me.txtLocationNameY.Name = "txtLocationNameY"
        Me.txtLocationNameY.Size = New System.Drawing.Size(37, 19)
        Me.txtLocationNameY.TabIndex = 75
        '
        'txtLocationNameX
        '
        Me.txtLocationNameX.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtLocationNameX.Location = New System.Drawing.Point(642, 569)
        Me.txtLocationNameX.Name = "txtLocationNameX"
        Me.txtLocationNameX.Size = New System.Drawing.Size(37, 19)
        Me.txtLocationNameX.TabIndex = 74
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(596, 600)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(36, 12)
        Me.Label17.TabIndex = 162
        Me.Label17.Text = "位置Y"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(596, 573)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(36, 12)
        Me.Label18.TabIndex = 161
        Me.Label18.Text = "位置X"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(810, 593)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 12)
        Me.Label19.TabIndex = 160
        Me.Label19.Text = "Height"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(815, 568)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(33, 12)
        Me.Label20.TabIndex = 159
        Me.Label20.Text = "Width"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(654, 626)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 12)
        Me.Label21.TabIndex = 158
        Me.Label21.Text = "位置調整"
        '
        'btnNRight
        '
        Me.btnNRight.Location = New System.Drawing.Point(736, 593)
        Me.btnNRight.Name = "btnNRight"
        Me.btnNRight.Size = New System.Drawing.Size(23, 23)
        Me.btnNRight.TabIndex = 79
        Me.btnNRight.Text = "→"
        Me.btnNRight.UseVisualStyleBackColor = True
        '
        'btnNLeft
        '
        Me.btnNLeft.Location = New System.Drawing.Point(689, 593)
        Me.btnNLeft.Name = "btnNLeft"
        Me.btnNLeft.Size = New System.Drawing.Size(23, 23)
        Me.btnNLeft.TabIndex = 77
        Me.btnNLeft.Text = "←"
        Me.btnNLeft.UseVisualStyleBackColor = True
        '
        'btnNDown
        '
        Me.btnNDown.Location = New System.Drawing.Point(713, 615)
        Me.btnNDown.Name = "btnNDown"
        Me.btnNDown.Size = New System.Drawing.Size(23, 23)
        Me.btnNDown.TabIndex = 78
        Me.btnNDown.Text = "↓"
        Me.btnNDown.UseVisualStyleBackColor = True
        '
        'btnNUp
        '
        Me.btnNUp.Location = New System.Drawing.Point(713, 569)
        Me.btnNUp.Name = "btnNUp"
        Me.btnNUp.Size = New System.Drawing.Size(23, 23)
        Me.btnNUp.TabIndex = 76
        Me.btnNUp.Text = "↑"
        Me.btnNUp.UseVisualStyleBackColor = True
        '
        'txtNameHeight
        '
        Me.txtNameHeight.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtNameHeight.Location = New System.Drawing.Point(854, 593)
        Me.txtNameHeight.Name = "txtNameHeight"
        Me.txtNameHeight.Size = New System.Drawing.Size(37, 19)
        Me.txtNameHeight.TabIndex = 81
        '
        'txtNameWidth
        '
        Me.txtNameWidth.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtNameWidth.Location = New System.Drawing.Point(854, 568)
        Me.txtNameWidth.Name = "txtNameWidth"
        Me.txtNameWidth.Size = New System.Drawing.Size(37, 19)
        Me.txtNameWidth.TabIndex = 80
        '
        'btnTextAlignC
        '
        Me.btnTextAlignC.Location = New System.Drawing.Point(770, 779)
        Me.btnTextAlignC.Name = "btnTextAlignC"
        Me.btnTextAlignC.Size = New System.Drawing.Size(78, 20)
        Me.btnTextAlignC.TabIndex = 115
        Me.btnTextAlignC.Text = "C:中央"
        Me.btnTextAlignC.UseVisualStyleBackColor = True
        '
        'btnTextAlignL
        '
        Me.btnTextAlignL.Location = New System.Drawing.Point(686, 779)
        Me.btnTextAlignL.Name = "btnTextAlignL"
        Me.btnTextAlignL.Size = New System.Drawing.Size(78, 20)
        Me.btnTextAlignL.TabIndex = 110
        Me.btnTextAlignL.Text = "L:左"
        Me.btnTextAlignL.UseVisualStyleBackColor = True
        '
        'lblTextAlign
        '
        Me.lblTextAlign.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTextAlign.Location = New System.Drawing.Point(624, 779)
        Me.lblTextAlign.Name = "lblTextAlign"
        Me.lblTextAlign.Size = New System.Drawing.Size(54, 19)
        Me.lblTextAlign.TabIndex = 456
        Me.lblTextAlign.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTextAlign_
        '
        Me.lblTextAlign_.Location = New System.Drawing.Point(567, 779)
        Me.lblTextAlign_.Name = "lblTextAlign_"
        Me.lblTextAlign_.Size = New System.Drawing.Size(58, 19)
        Me.lblTextAlign_.TabIndex = 455
        Me.lblTextAlign_.Text = "文字位置"
        Me.lblTextAlign_.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'line01
        '
        Me.line01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.line01.Location = New System.Drawing.Point(542, 508)
        Me.line01.Name = "line01"
        Me.line01.Size = New System.Drawing.Size(1, 322)
        Me.line01.TabIndex = 457
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("メイリオ", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(288, 490)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 28)
        Me.Label22.TabIndex = 458
        Me.Label22.Text = "吹き出し"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("メイリオ", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(741, 490)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(50, 28)
        Me.Label23.TabIndex = 459
        Me.Label23.Text = "名前"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(546, 839)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(345, 12)
        Me.Label24.TabIndex = 2602
        Me.Label24.Text = "SimuTak  Copyright(C) 2011 The Quadatix's Studio. All rights reserved."
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(921, 799)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 21)
        Me.btnAdd.TabIndex = 120
        Me.btnAdd.Text = "更新・登録"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'C_frmFukidasi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 863)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.line01)
        Me.Controls.Add(Me.btnTextAlignC)
        Me.Controls.Add(Me.btnTextAlignL)
        Me.Controls.Add(Me.lblTextAlign)
        Me.Controls.Add(Me.lblTextAlign_)
        Me.Controls.Add(Me.txtLocationNameY)
        Me.Controls.Add(Me.txtLocationNameX)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.btnNRight)
        Me.Controls.Add(Me.btnNLeft)
        Me.Controls.Add(Me.btnNDown)
        Me.Controls.Add(Me.btnNUp)
        Me.Controls.Add(Me.txtNameHeight)
        Me.Controls.Add(Me.txtNameWidth)
        Me.Controls.Add(Me.txtLocationFukidasiY)
        Me.Controls.Add(Me.txtLocationFukidasiX)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.btnFRight)
        Me.Controls.Add(Me.btnFLeft)
        Me.Controls.Add(Me.btnFDown)
        Me.Controls.Add(Me.btnFUp)
        Me.Controls.Add(Me.txtFukidasiHeight)
        Me.Controls.Add(Me.txtFukidasiWidth)
        Me.Controls.Add(Me.txtLocationForwardNameY)
        Me.Controls.Add(Me.txtLocationForwardNameX)
        Me.Controls.Add(Me.txtLocationForwardFukidasiY)
        Me.Controls.Add(Me.txtLocationForwardFukidasiX)
        Me.Controls.Add(Me.btnImportName)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnClearImgForwardName)
        Me.Controls.Add(Me.btnClearImgName)
        Me.Controls.Add(Me.btnClearImgForwardFukidasi)
        Me.Controls.Add(Me.btnClearImgFukidasi)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblImgForwardName)
        Me.Controls.Add(Me.lblImgName)
        Me.Controls.Add(Me.lblImgForwardFukidasi)
        Me.Controls.Add(Me.lblImgFukidasi)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnlblImgName)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btnFNRight)
        Me.Controls.Add(Me.btnFNLeft)
        Me.Controls.Add(Me.btnFNDown)
        Me.Controls.Add(Me.btnFNUp)
        Me.Controls.Add(Me.btnlblImgForwardName)
        Me.Controls.Add(Me.txtForwardNameHeight)
        Me.Controls.Add(Me.txtForwardNameWidth)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnFFRight)
        Me.Controls.Add(Me.btnFFLeft)
        Me.Controls.Add(Me.btnFFDown)
        Me.Controls.Add(Me.btnFFUp)
        Me.Controls.Add(Me.btnImgForwardFukidasi)
        Me.Controls.Add(Me.txtForwardFukidasiHeight)
        Me.Controls.Add(Me.txtForwardFukidasiWidth)
        Me.Controls.Add(Me.btnFukidasi)
        Me.Controls.Add(Me.lv_List)
        Me.Controls.Add(Me.btnImportFukidasi)
        Me.Name = "C_frmFukidasi"
        Me.Text = "吹き出し登録"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnImportFukidasi As System.Windows.Forms.Button
    Friend WithEvents lv_List As System.Windows.Forms.ListView
    Friend WithEvents btnFukidasi As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnFFRight As System.Windows.Forms.Button
    Friend WithEvents btnFFLeft As System.Windows.Forms.Button
    Friend WithEvents btnFFDown As System.Windows.Forms.Button
    Friend WithEvents btnFFUp As System.Windows.Forms.Button
    Friend WithEvents btnImgForwardFukidasi As System.Windows.Forms.Button
    Friend WithEvents txtForwardFukidasiHeight As System.Windows.Forms.TextBox
    Friend WithEvents txtForwardFukidasiWidth As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnFNRight As System.Windows.Forms.Button
    Friend WithEvents btnFNLeft As System.Windows.Forms.Button
    Friend WithEvents btnFNDown As System.Windows.Forms.Button
    Friend WithEvents btnFNUp As System.Windows.Forms.Button
    Friend WithEvents btnlblImgForwardName As System.Windows.Forms.Button
    Friend WithEvents txtForwardNameHeight As System.Windows.Forms.TextBox
    Friend WithEvents txtForwardNameWidth As System.Windows.Forms.TextBox
    Friend WithEvents btnlblImgName As System.Windows.Forms.Button
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblImgFukidasi As System.Windows.Forms.Label
    Friend WithEvents lblImgForwardFukidasi As System.Windows.Forms.Label
    Friend WithEvents lblImgForwardName As System.Windows.Forms.Label
    Friend WithEvents lblImgName As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnClearImgFukidasi As System.Windows.Forms.Button
    Friend WithEvents btnClearImgForwardFukidasi As System.Windows.Forms.Button
    Friend WithEvents btnClearImgForwardName As System.Windows.Forms.Button
    Friend WithEvents btnClearImgName As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnImportName As System.Windows.Forms.Button
    Friend WithEvents txtLocationForwardFukidasiX As System.Windows.Forms.TextBox
    Friend WithEvents txtLocationForwardFukidasiY As System.Windows.Forms.TextBox
    Friend WithEvents txtLocationForwardNameX As System.Windows.Forms.TextBox
    Friend WithEvents txtLocationForwardNameY As System.Windows.Forms.TextBox
    Friend WithEvents txtLocationFukidasiY As System.Windows.Forms.TextBox
    Friend WithEvents txtLocationFukidasiX As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnFRight As System.Windows.Forms.Button
    Friend WithEvents btnFLeft As System.Windows.Forms.Button
    Friend WithEvents btnFDown As System.Windows.Forms.Button
    Friend WithEvents btnFUp As System.Windows.Forms.Button
    Friend WithEvents txtFukidasiHeight As System.Windows.Forms.TextBox
    Friend WithEvents txtFukidasiWidth As System.Windows.Forms.TextBox
    Friend WithEvents txtLocationNameY As System.Windows.Forms.TextBox
    Friend WithEvents txtLocationNameX As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents btnNRight As System.Windows.Forms.Button
    Friend WithEvents btnNLeft As System.Windows.Forms.Button
    Friend WithEvents btnNDown As System.Windows.Forms.Button
    Friend WithEvents btnNUp As System.Windows.Forms.Button
    Friend WithEvents txtNameHeight As System.Windows.Forms.TextBox
    Friend WithEvents txtNameWidth As System.Windows.Forms.TextBox
    Friend WithEvents btnTextAlignC As System.Windows.Forms.Button
    Friend WithEvents btnTextAlignL As System.Windows.Forms.Button
    Friend WithEvents lblTextAlign As System.Windows.Forms.Label
    Friend WithEvents lblTextAlign_ As System.Windows.Forms.Label
    Friend WithEvents line01 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
End Class
End Namespace
