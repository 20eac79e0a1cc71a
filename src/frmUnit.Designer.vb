Namespace SimuTukuReru
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUnit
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
        Me.lv_UnitList = New System.Windows.Forms.ListView()
        Me.lblSumUnit = New System.Windows.Forms.Label()
        Me.lblUnitID = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblPosition = New System.Windows.Forms.Label()
        Me.lblImg = New System.Windows.Forms.Label()
        Me.lblJob = New System.Windows.Forms.Label()
        Me.lblSex = New System.Windows.Forms.Label()
        Me.lblUnitType = New System.Windows.Forms.Label()
        Me.lblLV = New System.Windows.Forms.Label()
        Me.lblMovingRange = New System.Windows.Forms.Label()
        Me.lblRound = New System.Windows.Forms.Label()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.lblStatus2 = New System.Windows.Forms.Label()
        Me.btnEquipmentRight = New System.Windows.Forms.Button()
        Me.lblEquipmentRight = New System.Windows.Forms.Label()
        Me.btnEquipmentLeft = New System.Windows.Forms.Button()
        Me.lblEquipmentLeft = New System.Windows.Forms.Label()
        Me.btnEquipmentHead = New System.Windows.Forms.Button()
        Me.lblEquipmentHead = New System.Windows.Forms.Label()
        Me.btnEquipmentBody = New System.Windows.Forms.Button()
        Me.lblEquipmentBody = New System.Windows.Forms.Label()
        Me.btnEquipmentFoot = New System.Windows.Forms.Button()
        Me.lblEquipmentFoot = New System.Windows.Forms.Label()
        Me.btnEquipmentAccessories = New System.Windows.Forms.Button()
        Me.lblEquipmentAccessories = New System.Windows.Forms.Label()
        Me.btnMatterAttack = New System.Windows.Forms.Button()
        Me.btnMagicAttack = New System.Windows.Forms.Button()
        Me.btnMagicRecovery = New System.Windows.Forms.Button()
        Me.lv_Magic = New System.Windows.Forms.ListView()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lv_UnitList
        '
        Me.lv_UnitList.Location = New System.Drawing.Point(20, 40)
        Me.lv_UnitList.Name = "lv_UnitList"
        Me.lv_UnitList.Size = New System.Drawing.Size(300, 400)
        Me.lv_UnitList.TabIndex = 0
        Me.lv_UnitList.UseCompatibleStateImageBehavior = False
        '
        'lblSumUnit
        '
        Me.lblSumUnit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSumUnit.Location = New System.Drawing.Point(20, 450)
        Me.lblSumUnit.Name = "lblSumUnit"
        Me.lblSumUnit.Size = New System.Drawing.Size(300, 30)
        Me.lblSumUnit.TabIndex = 1
        Me.lblSumUnit.Text = "lblSumUnit"
        '
        'lblUnitID
        '
        Me.lblUnitID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUnitID.Location = New System.Drawing.Point(340, 40)
        Me.lblUnitID.Name = "lblUnitID"
        Me.lblUnitID.Size = New System.Drawing.Size(150, 30)
        Me.lblUnitID.TabIndex = 2
        Me.lblUnitID.Text = "lblUnitID"
        '
        'lblName
        '
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblName.Location = New System.Drawing.Point(500, 40)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(250, 30)
        Me.lblName.TabIndex = 3
        Me.lblName.Text = "lblName"
        '
        'lblPosition
        '
        Me.lblPosition.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPosition.Location = New System.Drawing.Point(760, 40)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Size = New System.Drawing.Size(210, 30)
        Me.lblPosition.TabIndex = 4
        Me.lblPosition.Text = "lblPosition"
        '
        'lblImg
        '
        Me.lblImg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblImg.Location = New System.Drawing.Point(340, 80)
        Me.lblImg.Name = "lblImg"
        Me.lblImg.Size = New System.Drawing.Size(150, 150)
        Me.lblImg.TabIndex = 5
        Me.lblImg.Text = "lblImg"
        '
        'lblJob
        '
        Me.lblJob.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJob.Location = New System.Drawing.Point(500, 80)
        Me.lblJob.Name = "lblJob"
        Me.lblJob.Size = New System.Drawing.Size(150, 30)
        Me.lblJob.TabIndex = 6
        Me.lblJob.Text = "lblJob"
        '
        'lblSex
        '
        Me.lblSex.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSex.Location = New System.Drawing.Point(660, 80)
        Me.lblSex.Name = "lblSex"
        Me.lblSex.Size = New System.Drawing.Size(150, 30)
        Me.lblSex.TabIndex = 7
        Me.lblSex.Text = "lblSex"
        '
        'lblUnitType
        '
        Me.lblUnitType.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblUnitType.Location = New System.Drawing.Point(820, 80)
        Me.lblUnitType.Name = "lblUnitType"
        Me.lblUnitType.Size = New System.Drawing.Size(150, 30)
        Me.lblUnitType.TabIndex = 8
        Me.lblUnitType.Text = "lblUnitType"
        '
        'lblLV
        '
        Me.lblLV.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLV.Location = New System.Drawing.Point(500, 120)
        Me.lblLV.Name = "lblLV"
        Me.lblLV.Size = New System.Drawing.Size(150, 30)
        Me.lblLV.TabIndex = 9
        Me.lblLV.Text = "lblLV"
        '
        'lblMovingRange
        '
        Me.lblMovingRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMovingRange.Location = New System.Drawing.Point(660, 120)
        Me.lblMovingRange.Name = "lblMovingRange"
        Me.lblMovingRange.Size = New System.Drawing.Size(150, 30)
        Me.lblMovingRange.TabIndex = 10
        Me.lblMovingRange.Text = "lblMovingRange"
        '
        'lblRound
        '
        Me.lblRound.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRound.Location = New System.Drawing.Point(820, 120)
        Me.lblRound.Name = "lblRound"
        Me.lblRound.Size = New System.Drawing.Size(150, 30)
        Me.lblRound.TabIndex = 11
        Me.lblRound.Text = "lblRound"
        '
        'lblNote
        '
        Me.lblNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNote.Location = New System.Drawing.Point(500, 160)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(470, 70)
        Me.lblNote.TabIndex = 12
        Me.lblNote.Text = "lblNote"
        '
        'lblStatus2
        '
        Me.lblStatus2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStatus2.Location = New System.Drawing.Point(340, 250)
        Me.lblStatus2.Name = "lblStatus2"
        Me.lblStatus2.Size = New System.Drawing.Size(300, 260)
        Me.lblStatus2.TabIndex = 13
        Me.lblStatus2.Text = "lblStatus2"
        '
        'btnEquipmentRight
        '
        Me.btnEquipmentRight.Location = New System.Drawing.Point(660, 250)
        Me.btnEquipmentRight.Name = "btnEquipmentRight"
        Me.btnEquipmentRight.Size = New System.Drawing.Size(120, 30)
        Me.btnEquipmentRight.TabIndex = 14
        Me.btnEquipmentRight.Text = "btnEquipmentRight"
        Me.btnEquipmentRight.UseVisualStyleBackColor = True
        '
        'lblEquipmentRight
        '
        Me.lblEquipmentRight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEquipmentRight.Location = New System.Drawing.Point(790, 250)
        Me.lblEquipmentRight.Name = "lblEquipmentRight"
        Me.lblEquipmentRight.Size = New System.Drawing.Size(180, 30)
        Me.lblEquipmentRight.TabIndex = 15
        Me.lblEquipmentRight.Text = "lblEquipmentRight"
        '
        'btnEquipmentLeft
        '
        Me.btnEquipmentLeft.Location = New System.Drawing.Point(660, 290)
        Me.btnEquipmentLeft.Name = "btnEquipmentLeft"
        Me.btnEquipmentLeft.Size = New System.Drawing.Size(120, 30)
        Me.btnEquipmentLeft.TabIndex = 16
        Me.btnEquipmentLeft.Text = "btnEquipmentLeft"
        Me.btnEquipmentLeft.UseVisualStyleBackColor = True
        '
        'lblEquipmentLeft
        '
        Me.lblEquipmentLeft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEquipmentLeft.Location = New System.Drawing.Point(790, 290)
        Me.lblEquipmentLeft.Name = "lblEquipmentLeft"
        Me.lblEquipmentLeft.Size = New System.Drawing.Size(180, 30)
        Me.lblEquipmentLeft.TabIndex = 17
        Me.lblEquipmentLeft.Text = "lblEquipmentLeft"
        '
        'btnEquipmentHead
        '
        Me.btnEquipmentHead.Location = New System.Drawing.Point(660, 330)
        Me.btnEquipmentHead.Name = "btnEquipmentHead"
        Me.btnEquipmentHead.Size = New System.Drawing.Size(120, 30)
        Me.btnEquipmentHead.TabIndex = 18
        Me.btnEquipmentHead.Text = "btnEquipmentHead"
        Me.btnEquipmentHead.UseVisualStyleBackColor = True
        '
        'lblEquipmentHead
        '
        Me.lblEquipmentHead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEquipmentHead.Location = New System.Drawing.Point(790, 330)
        Me.lblEquipmentHead.Name = "lblEquipmentHead"
        Me.lblEquipmentHead.Size = New System.Drawing.Size(180, 30)
        Me.lblEquipmentHead.TabIndex = 19
        Me.lblEquipmentHead.Text = "lblEquipmentHead"
        '
        'btnEquipmentBody
        '
        Me.btnEquipmentBody.Location = New System.Drawing.Point(660, 370)
        Me.btnEquipmentBody.Name = "btnEquipmentBody"
        Me.btnEquipmentBody.Size = New System.Drawing.Size(120, 30)
        Me.btnEquipmentBody.TabIndex = 20
        Me.btnEquipmentBody.Text = "btnEquipmentBody"
        Me.btnEquipmentBody.UseVisualStyleBackColor = True
        '
        'lblEquipmentBody
        '
        Me.lblEquipmentBody.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEquipmentBody.Location = New System.Drawing.Point(790, 370)
        Me.lblEquipmentBody.Name = "lblEquipmentBody"
        Me.lblEquipmentBody.Size = New System.Drawing.Size(180, 30)
        Me.lblEquipmentBody.TabIndex = 21
        Me.lblEquipmentBody.Text = "lblEquipmentBody"
        '
        'btnEquipmentFoot
        '
        Me.btnEquipmentFoot.Location = New System.Drawing.Point(660, 410)
        Me.btnEquipmentFoot.Name = "btnEquipmentFoot"
        Me.btnEquipmentFoot.Size = New System.Drawing.Size(120, 30)
        Me.btnEquipmentFoot.TabIndex = 22
        Me.btnEquipmentFoot.Text = "btnEquipmentFoot"
        Me.btnEquipmentFoot.UseVisualStyleBackColor = True
        '
        'lblEquipmentFoot
        '
        Me.lblEquipmentFoot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEquipmentFoot.Location = New System.Drawing.Point(790, 410)
        Me.lblEquipmentFoot.Name = "lblEquipmentFoot"
        Me.lblEquipmentFoot.Size = New System.Drawing.Size(180, 30)
        Me.lblEquipmentFoot.TabIndex = 23
        Me.lblEquipmentFoot.Text = "lblEquipmentFoot"
        '
        'btnEquipmentAccessories
        '
        Me.btnEquipmentAccessories.Location = New System.Drawing.Point(660, 450)
        Me.btnEquipmentAccessories.Name = "btnEquipmentAccessories"
        Me.btnEquipmentAccessories.Size = New System.Drawing.Size(120, 30)
        Me.btnEquipmentAccessories.TabIndex = 24
        Me.btnEquipmentAccessories.Text = "btnEquipmentAccessories"
        Me.btnEquipmentAccessories.UseVisualStyleBackColor = True
        '
        'lblEquipmentAccessories
        '
        Me.lblEquipmentAccessories.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEquipmentAccessories.Location = New System.Drawing.Point(790, 450)
        Me.lblEquipmentAccessories.Name = "lblEquipmentAccessories"
        Me.lblEquipmentAccessories.Size = New System.Drawing.Size(180, 30)
        Me.lblEquipmentAccessories.TabIndex = 25
        Me.lblEquipmentAccessories.Text = "lblEquipmentAccessories"
        '
        'btnMatterAttack
        '
        Me.btnMatterAttack.Location = New System.Drawing.Point(20, 530)
        Me.btnMatterAttack.Name = "btnMatterAttack"
        Me.btnMatterAttack.Size = New System.Drawing.Size(140, 30)
        Me.btnMatterAttack.TabIndex = 26
        Me.btnMatterAttack.Text = "btnMatterAttack"
        Me.btnMatterAttack.UseVisualStyleBackColor = True
        '
        'btnMagicAttack
        '
        Me.btnMagicAttack.Location = New System.Drawing.Point(170, 530)
        Me.btnMagicAttack.Name = "btnMagicAttack"
        Me.btnMagicAttack.Size = New System.Drawing.Size(140, 30)
        Me.btnMagicAttack.TabIndex = 27
        Me.btnMagicAttack.Text = "btnMagicAttack"
        Me.btnMagicAttack.UseVisualStyleBackColor = True
        '
        'btnMagicRecovery
        '
        Me.btnMagicRecovery.Location = New System.Drawing.Point(320, 530)
        Me.btnMagicRecovery.Name = "btnMagicRecovery"
        Me.btnMagicRecovery.Size = New System.Drawing.Size(140, 30)
        Me.btnMagicRecovery.TabIndex = 28
        Me.btnMagicRecovery.Text = "btnMagicRecovery"
        Me.btnMagicRecovery.UseVisualStyleBackColor = True
        '
        'lv_Magic
        '
        Me.lv_Magic.Location = New System.Drawing.Point(20, 570)
        Me.lv_Magic.Name = "lv_Magic"
        Me.lv_Magic.Size = New System.Drawing.Size(620, 250)
        Me.lv_Magic.TabIndex = 29
        Me.lv_Magic.UseCompatibleStateImageBehavior = False
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(860, 790)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(120, 30)
        Me.btnClose.TabIndex = 30
        Me.btnClose.Text = "btnClose"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmUnit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 863)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lv_Magic)
        Me.Controls.Add(Me.btnMagicRecovery)
        Me.Controls.Add(Me.btnMagicAttack)
        Me.Controls.Add(Me.btnMatterAttack)
        Me.Controls.Add(Me.lblEquipmentAccessories)
        Me.Controls.Add(Me.btnEquipmentAccessories)
        Me.Controls.Add(Me.lblEquipmentFoot)
        Me.Controls.Add(Me.btnEquipmentFoot)
        Me.Controls.Add(Me.lblEquipmentBody)
        Me.Controls.Add(Me.btnEquipmentBody)
        Me.Controls.Add(Me.lblEquipmentHead)
        Me.Controls.Add(Me.btnEquipmentHead)
        Me.Controls.Add(Me.lblEquipmentLeft)
        Me.Controls.Add(Me.btnEquipmentLeft)
        Me.Controls.Add(Me.lblEquipmentRight)
        Me.Controls.Add(Me.btnEquipmentRight)
        Me.Controls.Add(Me.lblStatus2)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.lblRound)
        Me.Controls.Add(Me.lblMovingRange)
        Me.Controls.Add(Me.lblLV)
        Me.Controls.Add(Me.lblUnitType)
        Me.Controls.Add(Me.lblSex)
        Me.Controls.Add(Me.lblJob)
        Me.Controls.Add(Me.lblImg)
        Me.Controls.Add(Me.lblPosition)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblUnitID)
        Me.Controls.Add(Me.lblSumUnit)
        Me.Controls.Add(Me.lv_UnitList)
        Me.Name = "frmUnit"
        Me.Text = "frmUnit"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lv_UnitList As System.Windows.Forms.ListView
    Friend WithEvents lblSumUnit As System.Windows.Forms.Label
    Friend WithEvents lblUnitID As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblPosition As System.Windows.Forms.Label
    Friend WithEvents lblImg As System.Windows.Forms.Label
    Friend WithEvents lblJob As System.Windows.Forms.Label
    Friend WithEvents lblSex As System.Windows.Forms.Label
    Friend WithEvents lblUnitType As System.Windows.Forms.Label
    Friend WithEvents lblLV As System.Windows.Forms.Label
    Friend WithEvents lblMovingRange As System.Windows.Forms.Label
    Friend WithEvents lblRound As System.Windows.Forms.Label
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lblStatus2 As System.Windows.Forms.Label
    Friend WithEvents btnEquipmentRight As System.Windows.Forms.Button
    Friend WithEvents lblEquipmentRight As System.Windows.Forms.Label
    Friend WithEvents btnEquipmentLeft As System.Windows.Forms.Button
    Friend WithEvents lblEquipmentLeft As System.Windows.Forms.Label
    Friend WithEvents btnEquipmentHead As System.Windows.Forms.Button
    Friend WithEvents lblEquipmentHead As System.Windows.Forms.Label
    Friend WithEvents btnEquipmentBody As System.Windows.Forms.Button
    Friend WithEvents lblEquipmentBody As System.Windows.Forms.Label
    Friend WithEvents btnEquipmentFoot As System.Windows.Forms.Button
    Friend WithEvents lblEquipmentFoot As System.Windows.Forms.Label
    Friend WithEvents btnEquipmentAccessories As System.Windows.Forms.Button
    Friend WithEvents lblEquipmentAccessories As System.Windows.Forms.Label
    Friend WithEvents btnMatterAttack As System.Windows.Forms.Button
    Friend WithEvents btnMagicAttack As System.Windows.Forms.Button
    Friend WithEvents btnMagicRecovery As System.Windows.Forms.Button
    Friend WithEvents lv_Magic As System.Windows.Forms.ListView
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
End Namespace
