' Main menu that sends the user to the other editor screens. Each navigation button opens the
' target form's default instance and then closes this menu. Some targets are told which mode to
' run in by setting their shared parameter fields before Show. The scenario button first checks
' and normalizes the number typed in txtScenario. Other buttons delete save files, clear the
' read-history list, launch an external deletion program, or close MDIParent1.
Namespace SimuTukuReru
Public Class C_frmMenu

    Private Sub btnFrmFukidasi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFrmFukidasi.Click
        C_frmFukidasi.Show()
        Me.Close()

    End Sub

    Private Sub btnFrmNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNote.Click
        ' The same form serves both notes (1) and narration (2, below). The mode is assigned
        ' before Show so it is already in place when the form is displayed.
        C_frmNoteNarration.parameterKbn = 1
        C_frmNoteNarration.Show()
        Me.Close()

    End Sub

    Private Sub btnNarration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNarration.Click
        C_frmNoteNarration.parameterKbn = 2
        C_frmNoteNarration.Show()
        Me.Close()
    End Sub

    Private Sub btnShutDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShutDown.Click
        ' Closing the MDI parent rather than Me also closes its child forms, including this menu.
        MDIParent1.Close()

    End Sub

    Private Sub C_frmMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With SIMU_TAK_NOVEL set, every control inside Panel1 and Panel2 is disabled. Buttons
        ' outside those panels stay usable.
        If SIMU_TAK_NOVEL Then
            Me.Panel1.Enabled = False
            Me.Panel2.Enabled = False
        End If
    End Sub

    Private Sub btnSaveLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveLoad.Click
        C_frmSaveLoad.Show()
        Me.Close()

    End Sub

    Private Sub btnFrmConf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFrmConf.Click
        C_frmConf.Show()
        Me.Close()

    End Sub

    Private Sub btnScenario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScenario.Click
        ' Accepts 1 through 9999 as read by toNum. For example, 0 or 10000 fails, shows the
        ' prompt, and returns focus to the box without leaving the menu.
        If toNum(Me.txtScenario.Text) < 1 Or 9999 < toNum(Me.txtScenario.Text) Then
            MsgBox("1～9999を入力してください。")
            Me.txtScenario.Focus()
            Exit Sub
        Else
            ' The padded text is written back to the box and passed on as the scenario, so the
            ' target receives a four-character value.
            Me.txtScenario.Text = Pad0(Me.txtScenario.Text, 4)
            C_frmScenarioMain.parameterScenario = Me.txtScenario.Text
            ' A scenario opened from the menu always starts at the first episode.
            C_frmScenarioMain.parameterEpisode = "0001"
            C_frmScenarioMain.Show()
            Me.Close()
        End If

    End Sub

    Private Sub btnTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTitle.Click
        C_frmTitle.Show()
        Me.Close()
    End Sub

    Private Sub btnDelSaveData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelSaveData.Click
        Dim ans As DialogResult
        Dim i As Integer

        ans = MsgBox("SaveLoad画面でセーブしたセーブデータを削除します。", MsgBoxStyle.OkCancel)
        If ans = MsgBoxResult.Ok Then
            ' Kill raises an error when no file matches the pattern. Resuming lets every slot and
            ' the auto-save folder still be processed when some are already empty.
            On Error Resume Next
            '１～10の番号セーブファイル
            For i = 1 To 10
                ' Deletes only .txt files under each of the ten slot paths, i from 1 to 10.
                Kill(aryPATH_FILE_SAVED(i) & "*.txt")
            Next

            '上記１～10上書き用にコピーされるオートセーブファイル
            Kill(PATH_FILE_SAVED_AUTO & "*.txt")

            ' Restores normal error handling so any later failure is not silently skipped.
            On Error GoTo 0
            MsgBox("削除しました。")
        End If

    End Sub

    Private Sub btnDelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelAll.Click
        Dim ans As DialogResult
        ans = MsgBox("SimuTakを終了してファイル削除用プログラムを起動します。", MsgBoxStyle.OkCancel)
        If ans = MsgBoxResult.Ok Then
            ' Shell returns without waiting, so the helper program starts before MDIParent1.Close
            ' shuts this application down.
            Call Shell(Application.StartupPath & "\GameData\SimuTakDelAllFile.exe", AppWinStyle.NormalFocus)
            MDIParent1.Close()
        End If

    End Sub

    Private Sub btnMsg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMsg.Click
        MsgBox("メッセージ画面作成機能はまだ作ってません。")
    End Sub

    Private Sub btnMaster_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaster.Click
        C_frmMaster.Show()
        Me.Close()
    End Sub

    Private Sub btnFrmItemC_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFrmItemC.Click
        C_frmItemC.Show()
        Me.Close()
    End Sub

    Private Sub btnFrmItemE_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFrmItemE.Click
        C_frmItemE.Show()
        Me.Close()

    End Sub

    Private Sub btnFrmUnit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFrmUnit.Click
        C_frmUnit.Show()
        Me.Close()
    End Sub

    Private Sub btnMagic1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMagic1.Click
        ' Magic form modes 1, 2 and 3 come from the three magic buttons. Each sets parameterKbn
        ' just before Show.
        C_frmMagic.parameterKbn = 1
        C_frmMagic.Show()
        Me.Close()

    End Sub

    Private Sub btnMagic2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMagic2.Click
        C_frmMagic.parameterKbn = 2
        C_frmMagic.Show()
        Me.Close()

    End Sub

    Private Sub btnMagic3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMagic3.Click
        C_frmMagic.parameterKbn = 3
        C_frmMagic.Show()
        Me.Close()

    End Sub

    Private Sub btnShop_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShop.Click
        MsgBox("ショップ画面作成機能はまだ作ってません。")
    End Sub

    Private Sub btnUnit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnit.Click
        MsgBox("ユニット画面作成機能はまだ作ってません。")

    End Sub

    Private Sub btnTeam_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeam.Click
        MsgBox("ゲーム開始時部隊編成画面作成機能はまだ作ってません。")
    End Sub

    Private Sub CheckErr_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckErr.Click
        MsgBox("整合性チェック機能はまだ作ってません。")
    End Sub

    Private Sub txtScenario_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtScenario.LostFocus
        ' Runs whenever the box loses focus. btnScenario_Click still checks the range itself, so
        ' it does not rely on this.
        ChkNum(Me.txtScenario)

    End Sub

    Private Sub btnClearReaded_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearReaded.Click
        Dim ans As DialogResult

        ans = MsgBox("既読記録を削除します。※削除するとドラマパート画面で「このパートを読まずに次へ」が表示されなくなります。", MsgBoxStyle.OkCancel)
        If ans = MsgBoxResult.Ok Then
            '既読記録をクリアしてメモリに保存してからファイル書込み
            clsReadedScriptFileList.Data.Clear()
            clsReadedScriptFileList.HashToFile()
            MsgBox("削除しました。")
        End If

    End Sub
End Class
End Namespace
