Namespace SimuTukuReru
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCampe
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
        Me.btnGoNext = New System.Windows.Forms.Button()
        Me.btnUnit = New System.Windows.Forms.Button()
        Me.btnShopCBuy = New System.Windows.Forms.Button()
        Me.btnSaveLoad = New System.Windows.Forms.Button()
        Me.btnShutDown = New System.Windows.Forms.Button()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.btnShowFrmDebug = New System.Windows.Forms.Button()
        Me.btnShopEBuy = New System.Windows.Forms.Button()
        Me.btnShopCSell = New System.Windows.Forms.Button()
        Me.btnShopESell = New System.Windows.Forms.Button()
        Me.lblNoteBase = New System.Windows.Forms.Label()
        Me.lblConf = New System.Windows.Forms.Label()
        Me.lblNextScriptFile = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnGoNext
        '
        Me.btnGoNext.Location = New System.Drawing.Point(27, 40)
        Me.btnGoNext.Name = "btnGoNext"
        Me.btnGoNext.Size = New System.Drawing.Size(107, 25)
        Me.btnGoNext.TabIndex = 0
        Me.btnGoNext.Text = "btnGoNext"
        Me.btnGoNext.UseVisualStyleBackColor = True
        '
        'btnUnit
        '
        Me.btnUnit.Location = New System.Drawing.Point(27, 120)
        Me.btnUnit.Name = "btnUnit"
        Me.btnUnit.Size = New System.Drawing.Size(107, 25)
        Me.btnUnit.TabIndex = 1
        Me.btnUnit.Text = "btnUnit"
        Me.btnUnit.UseVisualStyleBackColor = True
        '
        'btnShopCBuy
        '
        Me.btnShopCBuy.Location = New System.Drawing.Point(27, 200)
        Me.btnShopCBuy.Name = "btnShopCBuy"
        Me.btnShopCBuy.Size = New System.Drawing.Size(107, 25)
        Me.btnShopCBuy.TabIndex = 2
        Me.btnShopCBuy.Text = "btnShopCBuy"
        Me.btnShopCBuy.UseVisualStyleBackColor = True
        '
        'btnSaveLoad
        '
        Me.btnSaveLoad.Location = New System.Drawing.Point(27, 520)
        Me.btnSaveLoad.Name = "btnSaveLoad"
        Me.btnSaveLoad.Size = New System.Drawing.Size(107, 25)
        Me.btnSaveLoad.TabIndex = 3
        Me.btnSaveLoad.Text = "btnSaveLoad"
        Me.btnSaveLoad.UseVisualStyleBackColor = True
        '
        'btnShutDown
        '
        Me.btnShutDown.Location = New System.Drawing.Point(27, 600)
        Me.btnShutDown.Name = "btnShutDown"
        Me.btnShutDown.Size = New System.Drawing.Size(107, 25)
        Me.btnShutDown.TabIndex = 4
        Me.btnShutDown.Text = "btnShutDown"
        Me.btnShutDown.UseVisualStyleBackColor = True
        '
        'lblNote
        '
        Me.lblNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNote.Location = New System.Drawing.Point(550, 570)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(400, 250)
        Me.lblNote.TabIndex = 5
        Me.lblNote.Text = "lblNote"
        '
        'btnShowFrmDebug
        '
        Me.btnShowFrmDebug.Location = New System.Drawing.Point(1039, 75)
        Me.btnShowFrmDebug.Name = "btnShowFrmDebug"
        Me.btnShowFrmDebug.Size = New System.Drawing.Size(143, 22)
        Me.btnShowFrmDebug.TabIndex = 6
        Me.btnShowFrmDebug.Text = "btnShowFrmDebug"
        Me.btnShowFrmDebug.UseVisualStyleBackColor = True
        '
        'btnShopEBuy
        '
        Me.btnShopEBuy.Location = New System.Drawing.Point(27, 280)
        Me.btnShopEBuy.Name = "btnShopEBuy"
        Me.btnShopEBuy.Size = New System.Drawing.Size(107, 25)
        Me.btnShopEBuy.TabIndex = 7
        Me.btnShopEBuy.Text = "btnShopEBuy"
        Me.btnShopEBuy.UseVisualStyleBackColor = True
        '
        'btnShopCSell
        '
        Me.btnShopCSell.Location = New System.Drawing.Point(27, 360)
        Me.btnShopCSell.Name = "btnShopCSell"
        Me.btnShopCSell.Size = New System.Drawing.Size(107, 25)
        Me.btnShopCSell.TabIndex = 8
        Me.btnShopCSell.Text = "btnShopCSell"
        Me.btnShopCSell.UseVisualStyleBackColor = True
        '
        'btnShopESell
        '
        Me.btnShopESell.Location = New System.Drawing.Point(27, 440)
        Me.btnShopESell.Name = "btnShopESell"
        Me.btnShopESell.Size = New System.Drawing.Size(107, 25)
        Me.btnShopESell.TabIndex = 9
        Me.btnShopESell.Text = "btnShopESell"
        Me.btnShopESell.UseVisualStyleBackColor = True
        '
        'lblNoteBase
        '
        Me.lblNoteBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNoteBase.Location = New System.Drawing.Point(512, 487)
        Me.lblNoteBase.Name = "lblNoteBase"
        Me.lblNoteBase.Size = New System.Drawing.Size(482, 362)
        Me.lblNoteBase.TabIndex = 16
        Me.lblNoteBase.Text = "lblNoteBase"
        '
        'lblConf
        '
        Me.lblConf.BackColor = System.Drawing.Color.Transparent
        Me.lblConf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblConf.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblConf.ForeColor = System.Drawing.Color.MistyRose
        Me.lblConf.Location = New System.Drawing.Point(2, 2)
        Me.lblConf.Name = "lblConf"
        Me.lblConf.Size = New System.Drawing.Size(51, 21)
        Me.lblConf.TabIndex = 25
        Me.lblConf.Text = "lblConf"
        Me.lblConf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNextScriptFile
        '
        Me.lblNextScriptFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNextScriptFile.Location = New System.Drawing.Point(600, 2)
        Me.lblNextScriptFile.Name = "lblNextScriptFile"
        Me.lblNextScriptFile.Size = New System.Drawing.Size(406, 33)
        Me.lblNextScriptFile.TabIndex = 26
        Me.lblNextScriptFile.Text = "lblNextScriptFile"
        '
        'frmCampe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 863)
        Me.Controls.Add(Me.lblNextScriptFile)
        Me.Controls.Add(Me.lblConf)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.lblNoteBase)
        Me.Controls.Add(Me.btnShopESell)
        Me.Controls.Add(Me.btnShopCSell)
        Me.Controls.Add(Me.btnShopEBuy)
        Me.Controls.Add(Me.btnShowFrmDebug)
        Me.Controls.Add(Me.btnShutDown)
        Me.Controls.Add(Me.btnSaveLoad)
        Me.Controls.Add(Me.btnShopCBuy)
        Me.Controls.Add(Me.btnUnit)
        Me.Controls.Add(Me.btnGoNext)
        Me.Name = "frmCampe"
        Me.Text = "frmCampe"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnGoNext As System.Windows.Forms.Button
    Friend WithEvents btnUnit As System.Windows.Forms.Button
    Friend WithEvents btnShopCBuy As System.Windows.Forms.Button
    Friend WithEvents btnSaveLoad As System.Windows.Forms.Button
    Friend WithEvents btnShutDown As System.Windows.Forms.Button
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents btnShowFrmDebug As System.Windows.Forms.Button
    Friend WithEvents btnShopEBuy As System.Windows.Forms.Button
    Friend WithEvents btnShopCSell As System.Windows.Forms.Button
    Friend WithEvents btnShopESell As System.Windows.Forms.Button
    Friend WithEvents lblNoteBase As System.Windows.Forms.Label
    Friend WithEvents lblConf As System.Windows.Forms.Label
    Friend WithEvents lblNextScriptFile As System.Windows.Forms.Label
End Class
End Namespace
