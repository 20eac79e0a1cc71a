Namespace SimuTukuReru
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class C_frmScenarioMain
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblScenario = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblEpisode = New System.Windows.Forms.Label()
        Me.btnPrevEpisode = New System.Windows.Forms.Button()
        Me.btnNextEpisode = New System.Windows.Forms.Button()
        Me.lv_List = New System.Windows.Forms.ListView()
        Me.btnDrama = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "シナリオ"
        '
        'lblScenario
        '
        Me.lblScenario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblScenario.Location = New System.Drawing.Point(90, 20)
        Me.lblScenario.Name = "lblScenario"
        Me.lblScenario.Size = New System.Drawing.Size(60, 20)
        Me.lblScenario.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "エピソード"
        '
        'lblEpisode
        '
        Me.lblEpisode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblEpisode.Location = New System.Drawing.Point(90, 52)
        Me.lblEpisode.Name = "lblEpisode"
        Me.lblEpisode.Size = New System.Drawing.Size(60, 20)
        Me.lblEpisode.TabIndex = 3
        '
        'btnPrevEpisode
        '
        Me.btnPrevEpisode.Location = New System.Drawing.Point(160, 48)
        Me.btnPrevEpisode.Name = "btnPrevEpisode"
        Me.btnPrevEpisode.Size = New System.Drawing.Size(90, 29)
        Me.btnPrevEpisode.TabIndex = 4
        Me.btnPrevEpisode.Text = "前のエピソード"
        Me.btnPrevEpisode.UseVisualStyleBackColor = True
        '
        'btnNextEpisode
        '
        Me.btnNextEpisode.Location = New System.Drawing.Point(256, 48)
        Me.btnNextEpisode.Name = "btnNextEpisode"
        Me.btnNextEpisode.Size = New System.Drawing.Size(90, 29)
        Me.btnNextEpisode.TabIndex = 5
        Me.btnNextEpisode.Text = "次のエピソード"
        Me.btnNextEpisode.UseVisualStyleBackColor = True
        '
        'lv_List
        '
        Me.lv_List.Location = New System.Drawing.Point(20, 92)
        Me.lv_List.Name = "lv_List"
        Me.lv_List.Size = New System.Drawing.Size(520, 200)
        Me.lv_List.TabIndex = 6
        Me.lv_List.UseCompatibleStateImageBehavior = False
        '
        'btnDrama
        '
        Me.btnDrama.Location = New System.Drawing.Point(20, 304)
        Me.btnDrama.Name = "btnDrama"
        Me.btnDrama.Size = New System.Drawing.Size(160, 35)
        Me.btnDrama.TabIndex = 7
        Me.btnDrama.Text = "ドラマパート作成"
        Me.btnDrama.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(904, 12)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(90, 29)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'C_frmScenarioMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 863)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnDrama)
        Me.Controls.Add(Me.lv_List)
        Me.Controls.Add(Me.btnNextEpisode)
        Me.Controls.Add(Me.btnPrevEpisode)
        Me.Controls.Add(Me.lblEpisode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblScenario)
        Me.Controls.Add(Me.Label1)
        Me.Name = "C_frmScenarioMain"
        Me.Text = "シナリオ作成"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblScenario As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblEpisode As System.Windows.Forms.Label
    Friend WithEvents btnPrevEpisode As System.Windows.Forms.Button
    Friend WithEvents btnNextEpisode As System.Windows.Forms.Button
    Friend WithEvents lv_List As System.Windows.Forms.ListView
    Friend WithEvents btnDrama As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
End Namespace
