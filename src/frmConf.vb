' Lets the user set sound volumes and the wait before the story auto-advances. On load, each
' volume slider is filled from its sound module's current volume divided by 10, and the wait label
' shows frmDrama.Timer1's interval in seconds. Each scroll handler multiplies its slider value by
' 10 and sends it straight back, so a volume change takes effect while the dialog is still open.
' The wait is edited only in the label; it is applied to the timer and stored under "SecondsAuto"
' when the form closes, by either way of closing it.
Namespace SimuTukuReru
Public Class frmConf
    Private Sub frmConf_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The label holds seconds, so "3" gives an interval of 3000 ms.
        frmDrama.Timer1.Interval = toNum(lblSecond.Text) * 1000
        clsSystemInit.Data("SecondsAuto") = lblSecond.Text
    End Sub
    Private Sub frmConf_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        InitForm(Me)
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        Me.Text = "Configuration"
        lblAnime.TextAlign = ContentAlignment.MiddleRight
        lblBGM.TextAlign = ContentAlignment.MiddleRight
        lblSE.TextAlign = ContentAlignment.MiddleRight
        btnDown.TextAlign = ContentAlignment.MiddleRight
        btnUp.TextAlign = ContentAlignment.MiddleCenter
        btnDown.TextAlign = ContentAlignment.MiddleCenter
        lblSecond.TextAlign = ContentAlignment.MiddleRight

        tb_BGM.Minimum = 0
        tb_BGM.Maximum = 100 '音量は 0 - 100 である
        tb_BGM.SmallChange = 10 'キーで操作した時は、10ずつ動く
        tb_BGM.LargeChange = 10 'マウスからクリックして動かす時は、10ずつ動く
        ' The volume is divided by 10 to fit the slider: a volume of 500 shows as 50, and the
        ' scroll handler turns 50 back into 500.
        tb_BGM.Value = Lib_frmBGM.getVolume / 10

        tb_SE.Minimum = 0
        tb_SE.Maximum = 100 '音量は 0 - 100 である
        tb_SE.SmallChange = 10 'キーで操作した時は、10ずつ動く
        tb_SE.LargeChange = 10 'マウスからクリックして動かす時は、10ずつ動く
        tb_SE.Value = modSoundSE.getVolume / 10


        tb_Voice.Minimum = 0
        tb_Voice.Maximum = 100 '音量は 0 - 100 である
        tb_Voice.SmallChange = 10 'キーで操作した時は、10ずつ動く
        tb_Voice.LargeChange = 10 'マウスからクリックして動かす時は、10ずつ動く
        tb_Voice.Value = modSoundVoice.getVolume / 10

        tb_Anime.Minimum = 0
        tb_Anime.Maximum = 100 '音量は 0 - 100 である
        tb_Anime.SmallChange = 10 'キーで操作した時は、10ずつ動く
        tb_Anime.LargeChange = 10 'マウスからクリックして動かす時は、10ずつ動く
        tb_Anime.Value = frmVideo2.getVolume()

        lblBGM.Text = "BGM"
        lblSE.Text = "SE"
        lblVoice.Text = "ボイス"
        lblAnime.Text = "アニメ"
        btnClose.Text = "Close"
        lblAnime.Enabled = False
        tb_Anime.Enabled = False

        lblSecond1.Text = "自動的に読み進む時の待ち時間"
        lblSecond2.Text = "秒"
        btnUp.Text = "+"
        btnDown.Text = "-"
        ' The interval is in milliseconds, so 2500 shows as 2.5 seconds.
        lblSecond.Text = frmDrama.Timer1.Interval / 1000

        ' The anime volume controls are disabled and hidden, so the user cannot change the anime
        ' volume from this dialog.
        lblAnime.Hide()
        tb_Anime.Hide()
    End Sub

    Private Sub tb_BGM_Scroll(sender As Object, e As System.EventArgs) Handles tb_BGM.Scroll
        ' The volume is applied whenever the user moves the slider, by mouse, wheel or keys, scaled
        ' back up by 10.
        Lib_frmBGM.setVolume(tb_BGM.Value * 10)
    End Sub
    Private Sub tb_SE_Scroll(sender As Object, e As System.EventArgs) Handles tb_SE.Scroll
        modSoundSE.setVolume(tb_SE.Value * 10)
    End Sub
    Private Sub tb_Voice_Scroll(sender As Object, e As System.EventArgs) Handles tb_Voice.Scroll
        modSoundVoice.setVolume(tb_Voice.Value * 10)
    End Sub

    '0 - 100 の中 (110 以上は無理)
    Private Sub tb_Anime_MouseUp1(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles tb_Anime.MouseUp
        ' Unlike the other sliders, this value is passed on without scaling.
        frmVideo2.setVolume(tb_Anime.Value)
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnUp_Click(sender As System.Object, e As System.EventArgs) Handles btnUp.Click
        ' There is no upper limit; each click adds one second.
        lblSecond.Text = toNum(lblSecond.Text) + 1
    End Sub

    Private Sub btnDown_Click(sender As System.Object, e As System.EventArgs) Handles btnDown.Click
        lblSecond.Text = toNum(lblSecond.Text) - 1
        ' Keeps the wait at 1 second or more: from 1, a click gives 0, which is then reset to 1.
        If 0 >= toNum(lblSecond.Text) Then lblSecond.Text = 1
    End Sub
End Class
End Namespace
