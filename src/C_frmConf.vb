Namespace SimuTukuReru
Public Class C_frmConf

    Private Sub C_frmConf_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing this form by any route brings the menu form back into view.
        C_frmMenu.Show()
    End Sub

    Private Sub C_frmConf_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' The labels hold the current settings that SetFontColor reads, so they must be filled
        ' before it runs.
        lblFont.Text = clsSystemInit.Data("Font")
        lblFontSize.Text = clsSystemInit.Data("FontSize")
        lblColorCode.Text = toNum(clsSystemInit.Data("MenuTextColor"))
        SetFontColor()
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnFont_Click(sender As System.Object, e As System.EventArgs) Handles btnFont.Click

        ' Any result except Cancel counts as a choice, and the label texts are then read as the
        ' new font name and size.
        If SelectFont(C_frmMenu.fd, lblFont, lblFontSize) <> Windows.Forms.DialogResult.Cancel Then
            clsSystemInit.Data("Font") = lblFont.Text
            clsSystemInit.Data("FontSize") = lblFontSize.Text
            ' Each change is written through HashToFile at once, so there is no separate save
            ' step.
            clsSystemInit.HashToFile()
            setDefaulFont(lblFont.Text, lblFontSize.Text)
            SetFontColor()
        End If

    End Sub

    Private Sub btnColor_Click(sender As System.Object, e As System.EventArgs) Handles btnColor.Click
        If Me.ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' ToArgb gives a signed integer stored as label text; opaque red gives -65536.
            lblColorCode.Text = Me.ColorDialog1.Color.ToArgb()
            clsSystemInit.Data("MenuTextColor") = lblColorCode.Text
            clsSystemInit.HashToFile()
            SetFontColor()
        End If
    End Sub

    Private Sub SetFontColor()

        ' The size text is converted implicitly to a number, so non-numeric text here throws.
        Dim font As New Font(lblFont.Text, lblFontSize.Text)
        lblFont.Font = font
        lblFontSize.Font = font

        Dim fcolor As Color
        ' The stored text converts back to an integer, so -65536 restores opaque red on all ten
        ' sample labels.
        fcolor = Color.FromArgb(lblColorCode.Text)
        lblColor1.ForeColor = fcolor
        lblColor2.ForeColor = fcolor
        lblColor3.ForeColor = fcolor
        lblColor4.ForeColor = fcolor
        lblColor5.ForeColor = fcolor
        lblColor6.ForeColor = fcolor
        lblColor7.ForeColor = fcolor
        lblColor8.ForeColor = fcolor
        lblColor9.ForeColor = fcolor
        lblColor10.ForeColor = fcolor
    End Sub
End Class
End Namespace
