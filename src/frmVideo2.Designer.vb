Namespace SimuTukuReru
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVideo2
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
        Me.lblSkipMovie = New System.Windows.Forms.Label()
        Me.lblConf = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblSkipMovie
        '
        Me.lblSkipMovie.AutoSize = True
        Me.lblSkipMovie.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkipMovie.Location = New System.Drawing.Point(908, 808)
        Me.lblSkipMovie.Name = "lblSkipMovie"
        Me.lblSkipMovie.Size = New System.Drawing.Size(70, 17)
        Me.lblSkipMovie.TabIndex = 1
        Me.lblSkipMovie.Text = "SkipMovie"
        '
        'lblConf
        '
        Me.lblConf.BackColor = System.Drawing.Color.Transparent
        Me.lblConf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblConf.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblConf.Location = New System.Drawing.Point(1, 2)
        Me.lblConf.Name = "lblConf"
        Me.lblConf.Size = New System.Drawing.Size(51, 21)
        Me.lblConf.TabIndex = 25
        Me.lblConf.Text = "lblConf"
        Me.lblConf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmVideo2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 863)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblConf)
        Me.Controls.Add(Me.lblSkipMovie)
        Me.Name = "frmVideo2"
        Me.Text = "frmVideo2"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSkipMovie As System.Windows.Forms.Label
    Friend WithEvents lblConf As System.Windows.Forms.Label
End Class
End Namespace
