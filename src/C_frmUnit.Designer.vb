Namespace SimuTukuReru
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C_frmUnit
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
        Me.lv_List = New System.Windows.Forms.ListView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbSex = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbJob = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbUnitType = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbHealth = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSally = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtLV = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtExperience = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtMaxHP = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtMaxMP = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtPowor = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtMagicPowor = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtGuard = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtMagicGuard = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtInstantaneous = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtTecnic = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtReflexes = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtCharm = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtMovingRange = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtMaxRound = New System.Windows.Forms.TextBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lv_List
        '
        Me.lv_List.HideSelection = False
        Me.lv_List.Location = New System.Drawing.Point(12, 12)
        Me.lv_List.Name = "lv_List"
        Me.lv_List.Size = New System.Drawing.Size(976, 250)
        Me.lv_List.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 277)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ID"
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(100, 274)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(200, 19)
        Me.txtID.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 303)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "名前"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(100, 300)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(200, 19)
        Me.txtName.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 329)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "説明"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(100, 326)
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(200, 19)
        Me.txtNote.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 355)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "性別"
        '
        'cmbSex
        '
        Me.cmbSex.FormattingEnabled = True
        Me.cmbSex.Location = New System.Drawing.Point(100, 352)
        Me.cmbSex.Name = "cmbSex"
        Me.cmbSex.Size = New System.Drawing.Size(200, 19)
        Me.cmbSex.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 381)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "職業"
        '
        'cmbJob
        '
        Me.cmbJob.FormattingEnabled = True
        Me.cmbJob.Location = New System.Drawing.Point(100, 378)
        Me.cmbJob.Name = "cmbJob"
        Me.cmbJob.Size = New System.Drawing.Size(200, 19)
        Me.cmbJob.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 407)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "ユニットタイプ"
        '
        'cmbUnitType
        '
        Me.cmbUnitType.FormattingEnabled = True
        Me.cmbUnitType.Location = New System.Drawing.Point(100, 404)
        Me.cmbUnitType.Name = "cmbUnitType"
        Me.cmbUnitType.Size = New System.Drawing.Size(200, 19)
        Me.cmbUnitType.TabIndex = 12
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 433)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "状態"
        '
        'cmbHealth
        '
        Me.cmbHealth.FormattingEnabled = True
        Me.cmbHealth.Location = New System.Drawing.Point(100, 430)
        Me.cmbHealth.Name = "cmbHealth"
        Me.cmbHealth.Size = New System.Drawing.Size(200, 19)
        Me.cmbHealth.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 459)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "出撃(1:可)"
        '
        'txtSally
        '
        Me.txtSally.Location = New System.Drawing.Point(100, 456)
        Me.txtSally.Name = "txtSally"
        Me.txtSally.Size = New System.Drawing.Size(200, 19)
        Me.txtSally.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(337, 277)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "レベル"
        '
        'txtLV
        '
        Me.txtLV.Location = New System.Drawing.Point(425, 274)
        Me.txtLV.Name = "txtLV"
        Me.txtLV.Size = New System.Drawing.Size(200, 19)
        Me.txtLV.TabIndex = 18
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(337, 303)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "経験値"
        '
        'txtExperience
        '
        Me.txtExperience.Location = New System.Drawing.Point(425, 300)
        Me.txtExperience.Name = "txtExperience"
        Me.txtExperience.Size = New System.Drawing.Size(200, 19)
        Me.txtExperience.TabIndex = 20
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(337, 329)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "最大HP"
        '
        'txtMaxHP
        '
        Me.txtMaxHP.Location = New System.Drawing.Point(425, 326)
        Me.txtMaxHP.Name = "txtMaxHP"
        Me.txtMaxHP.Size = New System.Drawing.Size(200, 19)
        Me.txtMaxHP.TabIndex = 22
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(337, 355)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "最大MP"
        '
        'txtMaxMP
        '
        Me.txtMaxMP.Location = New System.Drawing.Point(425, 352)
        Me.txtMaxMP.Name = "txtMaxMP"
        Me.txtMaxMP.Size = New System.Drawing.Size(200, 19)
        Me.txtMaxMP.TabIndex = 24
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(337, 381)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "攻撃力"
        '
        'txtPowor
        '
        Me.txtPowor.Location = New System.Drawing.Point(425, 378)
        Me.txtPowor.Name = "txtPowor"
        Me.txtPowor.Size = New System.Drawing.Size(200, 19)
        Me.txtPowor.TabIndex = 26
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(337, 407)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "魔法攻撃力"
        '
        'txtMagicPowor
        '
        Me.txtMagicPowor.Location = New System.Drawing.Point(425, 404)
        Me.txtMagicPowor.Name = "txtMagicPowor"
        Me.txtMagicPowor.Size = New System.Drawing.Size(200, 19)
        Me.txtMagicPowor.TabIndex = 28
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(337, 433)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "防御力"
        '
        'txtGuard
        '
        Me.txtGuard.Location = New System.Drawing.Point(425, 430)
        Me.txtGuard.Name = "txtGuard"
        Me.txtGuard.Size = New System.Drawing.Size(200, 19)
        Me.txtGuard.TabIndex = 30
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(337, 459)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "魔法防御力"
        '
        'txtMagicGuard
        '
        Me.txtMagicGuard.Location = New System.Drawing.Point(425, 456)
        Me.txtMagicGuard.Name = "txtMagicGuard"
        Me.txtMagicGuard.Size = New System.Drawing.Size(200, 19)
        Me.txtMagicGuard.TabIndex = 32
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(662, 277)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "瞬発力"
        '
        'txtInstantaneous
        '
        Me.txtInstantaneous.Location = New System.Drawing.Point(750, 274)
        Me.txtInstantaneous.Name = "txtInstantaneous"
        Me.txtInstantaneous.Size = New System.Drawing.Size(200, 19)
        Me.txtInstantaneous.TabIndex = 34
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(662, 303)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "技巧"
        '
        'txtTecnic
        '
        Me.txtTecnic.Location = New System.Drawing.Point(750, 300)
        Me.txtTecnic.Name = "txtTecnic"
        Me.txtTecnic.Size = New System.Drawing.Size(200, 19)
        Me.txtTecnic.TabIndex = 36
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(662, 329)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 37
        Me.Label19.Text = "反射神経"
        '
        'txtReflexes
        '
        Me.txtReflexes.Location = New System.Drawing.Point(750, 326)
        Me.txtReflexes.Name = "txtReflexes"
        Me.txtReflexes.Size = New System.Drawing.Size(200, 19)
        Me.txtReflexes.TabIndex = 38
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(662, 355)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 39
        Me.Label20.Text = "魅力"
        '
        'txtCharm
        '
        Me.txtCharm.Location = New System.Drawing.Point(750, 352)
        Me.txtCharm.Name = "txtCharm"
        Me.txtCharm.Size = New System.Drawing.Size(200, 19)
        Me.txtCharm.TabIndex = 40
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(662, 381)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 41
        Me.Label21.Text = "移動範囲"
        '
        'txtMovingRange
        '
        Me.txtMovingRange.Location = New System.Drawing.Point(750, 378)
        Me.txtMovingRange.Name = "txtMovingRange"
        Me.txtMovingRange.Size = New System.Drawing.Size(200, 19)
        Me.txtMovingRange.TabIndex = 42
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(662, 407)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 43
        Me.Label22.Text = "行動回数"
        '
        'txtMaxRound
        '
        Me.txtMaxRound.Location = New System.Drawing.Point(750, 404)
        Me.txtMaxRound.Name = "txtMaxRound"
        Me.txtMaxRound.Size = New System.Drawing.Size(200, 19)
        Me.txtMaxRound.TabIndex = 44
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(12, 490)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(90, 23)
        Me.btnAdd.TabIndex = 45
        Me.btnAdd.Text = "更新・登録"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(108, 490)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(75, 23)
        Me.btnDel.TabIndex = 46
        Me.btnDel.Text = "削除"
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(913, 490)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 47
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'C_frmUnit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 525)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.txtMaxRound)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.txtMovingRange)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.txtCharm)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txtReflexes)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtTecnic)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtInstantaneous)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtMagicGuard)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtGuard)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtMagicPowor)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtPowor)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtMaxMP)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtMaxHP)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtExperience)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtLV)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtSally)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmbHealth)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmbUnitType)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cmbJob)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbSex)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtNote)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lv_List)
        Me.Name = "C_frmUnit"
        Me.Text = "ユニット作成"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lv_List As System.Windows.Forms.ListView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbSex As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbJob As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbUnitType As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbHealth As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtSally As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtLV As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtExperience As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtMaxHP As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtMaxMP As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtPowor As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtMagicPowor As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtGuard As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtMagicGuard As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtInstantaneous As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtTecnic As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtReflexes As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtCharm As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtMovingRange As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtMaxRound As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
End Namespace
