Namespace SimuTukuReru
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEquipment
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
        Me.lv_ItemList = New System.Windows.Forms.ListView()
        Me.lblArm = New System.Windows.Forms.Label()
        Me.lblNE = New System.Windows.Forms.Label()
        Me.lblEquippedItemID = New System.Windows.Forms.Label()
        Me.lblNameEquipped = New System.Windows.Forms.Label()
        Me.lblItemID = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblImg = New System.Windows.Forms.Label()
        Me.lblAmount = New System.Windows.Forms.Label()
        Me.lblEquAmount = New System.Windows.Forms.Label()
        Me.lblAttribution = New System.Windows.Forms.Label()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.lv_Status = New System.Windows.Forms.ListView()
        Me.btnChange = New System.Windows.Forms.Button()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lv_ItemList
        '
        Me.lv_ItemList.Location = New System.Drawing.Point(20, 40)
        Me.lv_ItemList.Name = "lv_ItemList"
        Me.lv_ItemList.Size = New System.Drawing.Size(450, 500)
        Me.lv_ItemList.TabIndex = 0
        Me.lv_ItemList.UseCompatibleStateImageBehavior = False
        '
        'lblArm
        '
        Me.lblArm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblArm.Location = New System.Drawing.Point(500, 40)
        Me.lblArm.Name = "lblArm"
        Me.lblArm.Size = New System.Drawing.Size(150, 30)
        Me.lblArm.TabIndex = 1
        Me.lblArm.Text = "lblArm"
        '
        'lblNE
        '
        Me.lblNE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNE.Location = New System.Drawing.Point(660, 40)
        Me.lblNE.Name = "lblNE"
        Me.lblNE.Size = New System.Drawing.Size(310, 30)
        Me.lblNE.TabIndex = 2
        Me.lblNE.Text = "lblNE"
        '
        'lblEquippedItemID
        '
        Me.lblEquippedItemID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEquippedItemID.Location = New System.Drawing.Point(500, 80)
        Me.lblEquippedItemID.Name = "lblEquippedItemID"
        Me.lblEquippedItemID.Size = New System.Drawing.Size(150, 30)
        Me.lblEquippedItemID.TabIndex = 3
        Me.lblEquippedItemID.Text = "lblEquippedItemID"
        '
        'lblNameEquipped
        '
        Me.lblNameEquipped.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNameEquipped.Location = New System.Drawing.Point(660, 80)
        Me.lblNameEquipped.Name = "lblNameEquipped"
        Me.lblNameEquipped.Size = New System.Drawing.Size(310, 30)
        Me.lblNameEquipped.TabIndex = 4
        Me.lblNameEquipped.Text = "lblNameEquipped"
        '
        'lblItemID
        '
        Me.lblItemID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblItemID.Location = New System.Drawing.Point(500, 130)
        Me.lblItemID.Name = "lblItemID"
        Me.lblItemID.Size = New System.Drawing.Size(150, 30)
        Me.lblItemID.TabIndex = 5
        Me.lblItemID.Text = "lblItemID"
        '
        'lblName
        '
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblName.Location = New System.Drawing.Point(660, 130)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(310, 30)
        Me.lblName.TabIndex = 6
        Me.lblName.Text = "lblName"
        '
        'lblImg
        '
        Me.lblImg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblImg.Location = New System.Drawing.Point(500, 170)
        Me.lblImg.Name = "lblImg"
        Me.lblImg.Size = New System.Drawing.Size(150, 150)
        Me.lblImg.TabIndex = 7
        Me.lblImg.Text = "lblImg"
        '
        'lblAmount
        '
        Me.lblAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAmount.Location = New System.Drawing.Point(660, 170)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(150, 30)
        Me.lblAmount.TabIndex = 8
        Me.lblAmount.Text = "lblAmount"
        '
        'lblEquAmount
        '
        Me.lblEquAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEquAmount.Location = New System.Drawing.Point(820, 170)
        Me.lblEquAmount.Name = "lblEquAmount"
        Me.lblEquAmount.Size = New System.Drawing.Size(150, 30)
        Me.lblEquAmount.TabIndex = 9
        Me.lblEquAmount.Text = "lblEquAmount"
        '
        'lblAttribution
        '
        Me.lblAttribution.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAttribution.Location = New System.Drawing.Point(660, 210)
        Me.lblAttribution.Name = "lblAttribution"
        Me.lblAttribution.Size = New System.Drawing.Size(150, 30)
        Me.lblAttribution.TabIndex = 10
        Me.lblAttribution.Text = "lblAttribution"
        '
        'lblNote
        '
        Me.lblNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNote.Location = New System.Drawing.Point(660, 250)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(310, 70)
        Me.lblNote.TabIndex = 11
        Me.lblNote.Text = "lblNote"
        '
        'lv_Status
        '
        Me.lv_Status.Location = New System.Drawing.Point(500, 340)
        Me.lv_Status.Name = "lv_Status"
        Me.lv_Status.Size = New System.Drawing.Size(470, 250)
        Me.lv_Status.TabIndex = 12
        Me.lv_Status.UseCompatibleStateImageBehavior = False
        '
        'btnChange
        '
        Me.btnChange.Location = New System.Drawing.Point(500, 610)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(120, 30)
        Me.btnChange.TabIndex = 13
        Me.btnChange.Text = "btnChange"
        Me.btnChange.UseVisualStyleBackColor = True
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(630, 610)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(120, 30)
        Me.btnRemove.TabIndex = 14
        Me.btnRemove.Text = "btnRemove"
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(860, 790)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(120, 30)
        Me.btnClose.TabIndex = 15
        Me.btnClose.Text = "btnClose"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmEquipment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 863)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.btnChange)
        Me.Controls.Add(Me.lv_Status)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.lblAttribution)
        Me.Controls.Add(Me.lblEquAmount)
        Me.Controls.Add(Me.lblAmount)
        Me.Controls.Add(Me.lblImg)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblItemID)
        Me.Controls.Add(Me.lblNameEquipped)
        Me.Controls.Add(Me.lblEquippedItemID)
        Me.Controls.Add(Me.lblNE)
        Me.Controls.Add(Me.lblArm)
        Me.Controls.Add(Me.lv_ItemList)
        Me.Name = "frmEquipment"
        Me.Text = "frmEquipment"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lv_ItemList As System.Windows.Forms.ListView
    Friend WithEvents lblArm As System.Windows.Forms.Label
    Friend WithEvents lblNE As System.Windows.Forms.Label
    Friend WithEvents lblEquippedItemID As System.Windows.Forms.Label
    Friend WithEvents lblNameEquipped As System.Windows.Forms.Label
    Friend WithEvents lblItemID As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblImg As System.Windows.Forms.Label
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents lblEquAmount As System.Windows.Forms.Label
    Friend WithEvents lblAttribution As System.Windows.Forms.Label
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lv_Status As System.Windows.Forms.ListView
    Friend WithEvents btnChange As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
End Namespace
