Namespace SimuTukuReru
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelect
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
        Me.components = New System.ComponentModel.Container()
        Me.btn0 = New System.Windows.Forms.Button()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.btn3 = New System.Windows.Forms.Button()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.lblNoteBase = New System.Windows.Forms.Label()
        Me.lblNextScriptFile = New System.Windows.Forms.Label()
        Me.lblSaveLoad = New System.Windows.Forms.Label()
        Me.lblConf = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'btn0
        '
        Me.btn0.Location = New System.Drawing.Point(27, 30)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(176, 26)
        Me.btn0.TabIndex = 0
        Me.btn0.Text = "btn0"
        Me.btn0.UseVisualStyleBackColor = True
        '
        'btn1
        '
        Me.btn1.Location = New System.Drawing.Point(27, 110)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(176, 26)
        Me.btn1.TabIndex = 1
        Me.btn1.Text = "btn1"
        Me.btn1.UseVisualStyleBackColor = True
        '
        'btn2
        '
        Me.btn2.Location = New System.Drawing.Point(27, 190)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(176, 26)
        Me.btn2.TabIndex = 2
        Me.btn2.Text = "btn2"
        Me.btn2.UseVisualStyleBackColor = True
        '
        'btn3
        '
        Me.btn3.Location = New System.Drawing.Point(27, 270)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(176, 26)
        Me.btn3.TabIndex = 3
        Me.btn3.Text = "btn3"
        Me.btn3.UseVisualStyleBackColor = True
        '
        'btn4
        '
        Me.btn4.Location = New System.Drawing.Point(27, 350)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(176, 26)
        Me.btn4.TabIndex = 4
        Me.btn4.Text = "btn4"
        Me.btn4.UseVisualStyleBackColor = True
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
        'lblNoteBase
        '
        Me.lblNoteBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNoteBase.Location = New System.Drawing.Point(512, 487)
        Me.lblNoteBase.Name = "lblNoteBase"
        Me.lblNoteBase.Size = New System.Drawing.Size(482, 362)
        Me.lblNoteBase.TabIndex = 17
        Me.lblNoteBase.Text = "lblNoteBase"
        '
        'lblNextScriptFile
        '
        Me.lblNextScriptFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNextScriptFile.Location = New System.Drawing.Point(691, 2)
        Me.lblNextScriptFile.Name = "lblNextScriptFile"
        Me.lblNextScriptFile.Size = New System.Drawing.Size(315, 21)
        Me.lblNextScriptFile.TabIndex = 19
        Me.lblNextScriptFile.Text = "lblNextScriptFile"
        '
        'lblSaveLoad
        '
        Me.lblSaveLoad.BackColor = System.Drawing.Color.Transparent
        Me.lblSaveLoad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSaveLoad.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSaveLoad.ForeColor = System.Drawing.Color.MistyRose
        Me.lblSaveLoad.Location = New System.Drawing.Point(3, 2)
        Me.lblSaveLoad.Name = "lblSaveLoad"
        Me.lblSaveLoad.Size = New System.Drawing.Size(95, 21)
        Me.lblSaveLoad.TabIndex = 22
        Me.lblSaveLoad.Text = "lblSaveLoad"
        Me.lblSaveLoad.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblConf
        '
        Me.lblConf.BackColor = System.Drawing.Color.Transparent
        Me.lblConf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblConf.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblConf.ForeColor = System.Drawing.Color.MistyRose
        Me.lblConf.Location = New System.Drawing.Point(97, 2)
        Me.lblConf.Name = "lblConf"
        Me.lblConf.Size = New System.Drawing.Size(51, 21)
        Me.lblConf.TabIndex = 24
        Me.lblConf.Text = "lblConf"
        Me.lblConf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 863)
        Me.Controls.Add(Me.lblConf)
        Me.Controls.Add(Me.lblSaveLoad)
        Me.Controls.Add(Me.lblNextScriptFile)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.lblNoteBase)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btn0)
        Me.Name = "frmSelect"
        Me.Text = "frmSelect"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn0 As System.Windows.Forms.Button
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lblNoteBase As System.Windows.Forms.Label
    Friend WithEvents lblNextScriptFile As System.Windows.Forms.Label
    Friend WithEvents lblSaveLoad As System.Windows.Forms.Label
    Friend WithEvents lblConf As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
End Namespace
