Namespace SimuTukuReru
''' <summary>
''' Title screen creation: edits the title script's values, the keys frmTitle.FormLoad2 reads.
''' Each key has a text box named "txt" and the key; the file keys also a select button "btn" and
''' the key.
''' </summary>
Public Class C_frmTitle

    Private ReadOnly Keys() As String = {"BGIForm", "BGMForm", "FontSize", "ImgNewGame", "ImgLoad", "ImgShutDown", _
                                         "TextNewGame", "TextLoad", "TextShutDown", "SoundEfectForm", _
                                         "SoundEfectNewGame", "SoundEfectLoad", "SoundEfectShutDown"}
    ''' <summary>
    ''' The values as registered, put back on closing so that a preview left unregistered is dropped.
    ''' </summary>
    Private Saved As Hashtable

    Private Sub C_frmTitle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Saved = clsTitleScript.Data.Clone()
        For Each key In Keys
            Me.Controls("txt" & key).Text = clsTitleScript.Data(key)
        Next
    End Sub

    Private Sub SetData()
        For Each key In Keys
            clsTitleScript.Data(key) = Me.Controls("txt" & key).Text
        Next
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        SetData()
        clsTitleScript.HashToFile()
        Saved = clsTitleScript.Data.Clone()
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        SetData()
        ' Minimised first, as ChangeFrm leaves a screen, so that FormLoad2's maximising brings the
        ' title in front of a screen that a bubble or note preview maximised.
        frmTitle.WindowState = FormWindowState.Minimized
        frmTitle.FormLoad2()
        frmTitle.Activate()
    End Sub

    Private Sub btnFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBGIForm.Click, _
            btnBGMForm.Click, btnImgNewGame.Click, btnImgLoad.Click, btnImgShutDown.Click, btnSoundEfectForm.Click, _
            btnSoundEfectNewGame.Click, btnSoundEfectLoad.Click, btnSoundEfectShutDown.Click
        Dim key As String = Mid(sender.Name, 4)
        Select Case Strings.Left(key, 3)
            Case "BGI"
                SelectFile(PATH_BGI, Me.Controls("txt" & key))
            Case "BGM"
                SelectFile(PATH_BGM, Me.Controls("txt" & key))
            Case "Img"
                SelectFile(PATH_BUTTON, Me.Controls("txt" & key))
            Case Else
                SelectFile(PATH_SE, Me.Controls("txt" & key))
        End Select
    End Sub

    Private Sub txtFontSize_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFontSize.LostFocus
        ChkNum(txtFontSize)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub C_frmTitle_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        clsTitleScript.Data = Saved
        frmTitle.WindowState = FormWindowState.Minimized
        frmTitle.FormLoad2()
        C_frmMenu.Show()
    End Sub
End Class
End Namespace
