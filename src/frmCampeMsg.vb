' Shows a message dialog whose text comes from parameterMsg and whose images, button text and
' sounds come from clsCampMsg.Name by fixed keys. Closing it in any way passes parameterUnitID to
' frmUnit and shows that form.
Namespace SimuTukuReru
Public Class frmCampeMsg


    ''
    '' メッセージ文字列
    ''
    Public parameterMsg As String

    ''' <summary>
    ''' Set by the caller before the dialog is shown, and read only when it closes.
    ''' </summary>
    Public parameterUnitID As String

    Private Sub frmCampeMsg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' FormClosing runs for the OK button and for any other close, so frmUnit is shown either
        ' way; disabling the button stops a second click while the form closes.
        btnOK.Enabled = False

        '戻ったときに、キャンペアイテム↓ソートソースがユニ情報のため、すぐ選択されたアイテムをセットしておく
        frmUnit.parameterUnitID = parameterUnitID
        frmUnit.parameterShowCheckBox = True

        frmUnit.Show()

    End Sub

    Private Sub frmCampeMsg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim strKey As String
        Dim strBackGroundImage As String

        Me.BackgroundImageLayout = ImageLayout.Center

        'バックグラウンドの設定
        Me.Text = WINDOW_TITLE
        Me.BackColor = System.Drawing.Color.White
        lblMsg.BackColor = System.Drawing.Color.White
        lblMsg.AutoSize = False
        btnOK.AutoSize = True
        ' FormClosing disabled the button when the dialog last closed.
        btnOK.Enabled = True

        lblMsg.BorderStyle = BORDER_STYLE

        Dim fontConv As Font
        fontConv = getFont(FONT_SIZE)

        lblMsg.Font = fontConv
        btnOK.Font = fontConv

        lblMsg.TextAlign = ContentAlignment.TopLeft
        lblMsg.ImageAlign = ContentAlignment.MiddleCenter

        ' メイン背景画像
        strKey = "BackGroundImage"
        SetBGI(Me, PATH_BGI, clsCampMsg.Name(strKey))


        ' OKボタン画像
        strKey = "BtnBackGroundImage"
        strBackGroundImage = clsCampMsg.Name(strKey)
        SetBGI(btnOK, PATH_BUTTON, strBackGroundImage)

        ' Made transparent after the form's background image is set, so that image shows behind
        ' the message.
        lblMsg.BackColor = Color.Transparent

        strKey = "BtnText"
        btnOK.Text = clsCampMsg.Name(strKey)

        ' メッセージ表示
        lblMsg.Text = parameterMsg

        strKey = "FrmSoundEfec"
        strBackGroundImage = clsCampMsg.Name(strKey)
        ' The sound plays once each time the dialog loads.
        PlaySE(strBackGroundImage)

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim strKey As String
        Dim strSoundEffect As String

        ' OKボタンサウンド
        strKey = "BtnSoundEfect"
        strSoundEffect = clsCampMsg.Name(strKey)

        PlaySE(strSoundEffect)

        ' Closing raises FormClosing, which opens frmUnit.
        Me.Close()

    End Sub

End Class
End Namespace
