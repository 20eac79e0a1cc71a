Namespace SimuTukuReru
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShop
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
        Me.lblM = New System.Windows.Forms.Label()
        Me.lblMoney = New System.Windows.Forms.Label()
        Me.lblItemID = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblImg = New System.Windows.Forms.Label()
        Me.lblPrice = New System.Windows.Forms.Label()
        Me.lblAmount = New System.Windows.Forms.Label()
        Me.lblAttribution = New System.Windows.Forms.Label()
        Me.lblEquAmount = New System.Windows.Forms.Label()
        Me.lblArm = New System.Windows.Forms.Label()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.lv_Status = New System.Windows.Forms.ListView()
        Me.btnBuy = New System.Windows.Forms.Button()
        Me.btnSell = New System.Windows.Forms.Button()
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
        'lblM
        '
        Me.lblM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblM.Location = New System.Drawing.Point(500, 40)
        Me.lblM.Name = "lblM"
        Me.lblM.Size = New System.Drawing.Size(100, 30)
        Me.lblM.TabIndex = 1
        Me.lblM.Text = "lblM"
        '
        'lblMoney
        '
        Me.lblMoney.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMoney.Location = New System.Drawing.Point(610, 40)
        Me.lblMoney.Name = "lblMoney"
        Me.lblMoney.Size = New System.Drawing.Size(200, 30)
        Me.lblMoney.TabIndex = 2
        Me.lblMoney.Text = "lblMoney"
        '
        'lblItemID
        '
        Me.lblItemID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblItemID.Location = New System.Drawing.Point(500, 90)
        Me.lblItemID.Name = "lblItemID"
        Me.lblItemID.Size = New System.Drawing.Size(150, 30)
        Me.lblItemID.TabIndex = 3
        Me.lblItemID.Text = "lblItemID"
        '
        'lblName
        '
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblName.Location = New System.Drawing.Point(660, 90)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(310, 30)
        Me.lblName.TabIndex = 4
        Me.lblName.Text = "lblName"
        '
        'lblImg
        '
        Me.lblImg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblImg.Location = New System.Drawing.Point(500, 130)
        Me.lblImg.Name = "lblImg"
        Me.lblImg.Size = New System.Drawing.Size(150, 150)
        Me.lblImg.TabIndex = 5
        Me.lblImg.Text = "lblImg"
        '
        'lblPrice
        '
        Me.lblPrice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPrice.Location = New System.Drawing.Point(660, 130)
        Me.lblPrice.Name = "lblPrice"
        Me.lblPrice.Size = New System.Drawing.Size(150, 30)
        Me.lblPrice.TabIndex = 6
        Me.lblPrice.Text = "lblPrice"
        '
        'lblAmount
        '
        Me.lblAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAmount.Location = New System.Drawing.Point(820, 130)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(150, 30)
        Me.lblAmount.TabIndex = 7
        Me.lblAmount.Text = "lblAmount"
        '
        'lblAttribution
        '
        Me.lblAttribution.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAttribution.Location = New System.Drawing.Point(660, 170)
        Me.lblAttribution.Name = "lblAttribution"
        Me.lblAttribution.Size = New System.Drawing.Size(150, 30)
        Me.lblAttribution.TabIndex = 8
        Me.lblAttribution.Text = "lblAttribution"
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
        'lblArm
        '
        Me.lblArm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblArm.Location = New System.Drawing.Point(660, 210)
        Me.lblArm.Name = "lblArm"
        Me.lblArm.Size = New System.Drawing.Size(310, 30)
        Me.lblArm.TabIndex = 10
        Me.lblArm.Text = "lblArm"
        '
        'lblNote
        '
        Me.lblNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNote.Location = New System.Drawing.Point(660, 250)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(310, 80)
        Me.lblNote.TabIndex = 11
        Me.lblNote.Text = "lblNote"
        '
        'lv_Status
        '
        Me.lv_Status.Location = New System.Drawing.Point(500, 350)
        Me.lv_Status.Name = "lv_Status"
        Me.lv_Status.Size = New System.Drawing.Size(470, 250)
        Me.lv_Status.TabIndex = 12
        Me.lv_Status.UseCompatibleStateImageBehavior = False
        '
        'btnBuy
        '
        Me.btnBuy.Location = New System.Drawing.Point(500, 620)
        Me.btnBuy.Name = "btnBuy"
        Me.btnBuy.Size = New System.Drawing.Size(120, 30)
        Me.btnBuy.TabIndex = 13
        Me.btnBuy.Text = "btnBuy"
        Me.btnBuy.UseVisualStyleBackColor = True
        '
        'btnSell
        '
        Me.btnSell.Location = New System.Drawing.Point(630, 620)
        Me.btnSell.Name = "btnSell"
        Me.btnSell.Size = New System.Drawing.Size(120, 30)
        Me.btnSell.TabIndex = 14
        Me.btnSell.Text = "btnSell"
        Me.btnSell.UseVisualStyleBackColor = True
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
        'frmShop
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 863)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSell)
        Me.Controls.Add(Me.btnBuy)
        Me.Controls.Add(Me.lv_Status)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.lblArm)
        Me.Controls.Add(Me.lblEquAmount)
        Me.Controls.Add(Me.lblAttribution)
        Me.Controls.Add(Me.lblAmount)
        Me.Controls.Add(Me.lblPrice)
        Me.Controls.Add(Me.lblImg)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblItemID)
        Me.Controls.Add(Me.lblMoney)
        Me.Controls.Add(Me.lblM)
        Me.Controls.Add(Me.lv_ItemList)
        Me.Name = "frmShop"
        Me.Text = "frmShop"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lv_ItemList As System.Windows.Forms.ListView
    Friend WithEvents lblM As System.Windows.Forms.Label
    Friend WithEvents lblMoney As System.Windows.Forms.Label
    Friend WithEvents lblItemID As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblImg As System.Windows.Forms.Label
    Friend WithEvents lblPrice As System.Windows.Forms.Label
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents lblAttribution As System.Windows.Forms.Label
    Friend WithEvents lblEquAmount As System.Windows.Forms.Label
    Friend WithEvents lblArm As System.Windows.Forms.Label
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lv_Status As System.Windows.Forms.ListView
    Friend WithEvents btnBuy As System.Windows.Forms.Button
    Friend WithEvents btnSell As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
End Namespace
