Namespace SimuTukuReru
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTitle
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
        Me.btnShutDown = New System.Windows.Forms.Button()
        Me.btnLoad = New System.Windows.Forms.Button()
        Me.btnNewGame = New System.Windows.Forms.Button()
        Me.btnCreator = New System.Windows.Forms.Button()
        Me.lblConf = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnShutDown
        '
        Me.btnShutDown.Location = New System.Drawing.Point(32, 802)
        Me.btnShutDown.Name = "btnShutDown"
        Me.btnShutDown.Size = New System.Drawing.Size(107, 25)
        Me.btnShutDown.TabIndex = 14
        Me.btnShutDown.Text = "btnShutDown"
        Me.btnShutDown.UseVisualStyleBackColor = True
        '
        'btnLoad
        '
        Me.btnLoad.Location = New System.Drawing.Point(32, 734)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(107, 25)
        Me.btnLoad.TabIndex = 13
        Me.btnLoad.Text = "btnLoad"
        Me.btnLoad.UseVisualStyleBackColor = True
        '
        'btnNewGame
        '
        Me.btnNewGame.Location = New System.Drawing.Point(32, 666)
        Me.btnNewGame.Name = "btnNewGame"
        Me.btnNewGame.Size = New System.Drawing.Size(107, 25)
        Me.btnNewGame.TabIndex = 12
        Me.btnNewGame.Text = "btnNewGame"
        Me.btnNewGame.UseVisualStyleBackColor = True
        '
        'btnCreator
        '
        Me.btnCreator.Location = New System.Drawing.Point(758, 792)
        Me.btnCreator.Name = "btnCreator"
        Me.btnCreator.Size = New System.Drawing.Size(229, 45)
        Me.btnCreator.TabIndex = 16
        Me.btnCreator.Text = "ゲーム作成画面起動"
        Me.btnCreator.UseVisualStyleBackColor = True
        '
        'lblConf
        '
        Me.lblConf.BackColor = System.Drawing.Color.Transparent
        Me.lblConf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblConf.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblConf.ForeColor = System.Drawing.Color.MistyRose
        Me.lblConf.Location = New System.Drawing.Point(1, 1)
        Me.lblConf.Name = "lblConf"
        Me.lblConf.Size = New System.Drawing.Size(51, 21)
        Me.lblConf.TabIndex = 24
        Me.lblConf.Text = "lblConf"
        Me.lblConf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmTitle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 863)
        Me.Controls.Add(Me.lblConf)
        Me.Controls.Add(Me.btnCreator)
        Me.Controls.Add(Me.btnShutDown)
        Me.Controls.Add(Me.btnLoad)
        Me.Controls.Add(Me.btnNewGame)
        Me.Name = "frmTitle"
        Me.Text = "frmTitle"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnShutDown As System.Windows.Forms.Button
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents btnNewGame As System.Windows.Forms.Button
    Friend WithEvents btnCreator As System.Windows.Forms.Button
    Friend WithEvents lblConf As System.Windows.Forms.Label

End Class
End Namespace
