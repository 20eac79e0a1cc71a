' Title screen form: the Load handler anchors the buttons, runs InitForm, draws the settings label
' and colours it from the system settings, and FormLoad2 then maximizes the form and fills in
' images, captions, font, background, music and sound from the title script before closing the
' loading form. The buttons lead elsewhere: a new game records the start time, sets the first
' script and hands over to frmDrama; Load opens frmSaveLoad without its save option; shut-down
' closes MDIParent1.
Namespace SimuTukuReru
Public Class frmTitle

    Public Sub FormLoad2()

        Me.WindowState = FormWindowState.Maximized

        ' AutoSize is turned on before the images and captions are applied, so each button resizes
        ' to its content.
        Me.btnNewGame.AutoSize = True
        Me.btnLoad.AutoSize = True
        Me.btnShutDown.AutoSize = True

        SetBGI(Me.btnNewGame, PATH_BUTTON, clsTitleScript.Data("ImgNewGame"))
        SetBGI(Me.btnLoad, PATH_BUTTON, clsTitleScript.Data("ImgLoad"))
        SetBGI(Me.btnShutDown, PATH_BUTTON, clsTitleScript.Data("ImgShutDown"))

        Me.btnNewGame.Text = clsTitleScript.Data("TextNewGame")
        Me.btnLoad.Text = clsTitleScript.Data("TextLoad")
        Me.btnShutDown.Text = clsTitleScript.Data("TextShutDown")

        ' One Font object from getFont is shared by all three buttons.
        Dim FontForButton = getFont(clsTitleScript.Data("FontSize"))

        Me.btnNewGame.Font = FontForButton
        Me.btnLoad.Font = FontForButton
        Me.btnShutDown.Font = FontForButton

        SetBGI(Me, PATH_BGI, clsTitleScript.Data("BGIForm"))

        Lib_frmBGM.PlayBGM(clsTitleScript.Data("BGMForm"))

        PlaySE(clsTitleScript.Data("SoundEfectForm"))

        ' The loading form is closed only after the title screen is fully set up.
        frmLoadingData.CloseFrm()

    End Sub

    Private Sub frmTitle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Anchoring to Bottom alone keeps the buttons a fixed distance above the bottom edge once
        ' the form is maximized.
        Me.btnNewGame.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnLoad.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnShutDown.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCreator.Anchor = System.Windows.Forms.AnchorStyles.Bottom

        InitForm(Me)

        Me.Text = "Title"

        DrowConf(Me.lblConf)

        Me.btnCreator.Text = "ゲーム作成画面起動"

        With Me
            ' The setting is a packed ARGB integer, which is the form FromArgb(Int32) expects.
            Me.lblConf.ForeColor = System.Drawing.Color.FromArgb(toNum(clsSystemInit.Data("MenuTextColor")))
        End With
    End Sub

    Private Sub btnNewGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewGame.Click

        PlaySE(clsTitleScript.Data("SoundEfectNewGame"))

        datetimeStart = Now

        frmSaveLoad.Hide()

        ' The next script is set before this form closes and frmDrama.FormLoad2 is called.
        sNextScriptFile = FIRST_SCRIPT_FILE

        CloseFrm(Me)

        frmDrama.FormLoad2(Nothing, "0", False)

    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click

        PlaySE(clsTitleScript.Data("SoundEfectLoad"))

        ' The flag is set before Show, so the form is configured when it appears.
        frmSaveLoad.parameterShowBtnSave = False

        frmSaveLoad.Show()

    End Sub

    Private Sub btnShutDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShutDown.Click

        PlaySE(clsTitleScript.Data("SoundEfectShutDown"))

        ' Closing an MDI parent also closes its child forms.
        MDIParent1.Close()

    End Sub

    Private Sub btnCreator_Click(ByVal sender As System.Object,
                                 ByVal e As System.EventArgs) _
               Handles btnCreator.Click
        BORDER_STYLE = BorderStyle.FixedSingle
        C_frmMenu.Show()
    End Sub

    Private Sub lblConf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblConf.Click
        frmConf.Show()
    End Sub
End Class
End Namespace
