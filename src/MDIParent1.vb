Namespace SimuTukuReru
Public Class MDIParent1

    Private Sub MDIParent1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Both lists are written back to file when the window closes, once they have been read.
        If clsReadedScriptFileList Is Nothing Then Exit Sub
        clsReadedScriptFileList.HashToFile()
        clsSystemInit.HashToFile()
    End Sub

    Private Sub MDIParent1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BORDER_STYLE = BorderStyle.FixedSingle
        DEBUG = True

        ''
        ''実行フォルダにGameDataがなければ処理を停止する。
        If Dir(Application.StartupPath & "\GameData", FileAttribute.Directory) = "" Then
            MsgBox("GameDataフォルダがありません。GameDataフォルダとStartGame.exeを同じフォルダにおいてください。")
            Me.Close()
            Exit Sub
        End If

        If PrevInstance() Then
            MsgBox("SimuTak is still running. You can't run more than one instance of SimuTak.")
            Me.Close()
            Exit Sub
        End If


        ''
        ''ローディングフォームの表示と同時にメインフォームを表示する。
        frmLoadingData.Location = Me.Location
        frmLoadingData.Show()

        ''
        ''パス情報をセットする。
        Call SetPath()

        ' This must run before the font and SecondsAuto lines below, because they read
        ' clsSystemInit.Data.
        Call FileToHash()

        ''フォントを設定する。
        setDefaulFont(clsSystemInit.Data("Font"), clsSystemInit.Data("FontSize"))

        ''表示する。
        IniFrm(frmTitle)

        ''
        ''非表示にすると、formLoadイベントが反応しないVistaの不具合を回避するためにtimerをつかって反応するようにした。
        Timer1.Enabled = True
        
        ' Each screen is shown and then minimized, so its Load event runs; Timer1 then brings up
        ' frmTitle.
        IniFrm(frmCampe)
        IniFrm(frmDrama)
        IniFrm(frmEquipment)
        IniFrm(frmSelect)
        IniFrm(frmShop)
        IniFrm(frmUnit)
        IniFrm(frmVideo2)

        ' This matches the cap enforced in SizeChanged.
        Me.Width = WINDOW_WIDTH
        Me.Height = WINDOW_HEIGHT
        Me.Text = "SimuTak    Copyright(C) 2011 Sample Games. All rights reserved. "
        Me.MaximizeBox = False

        Lib_frmBGM.tmrBGM.Enabled = True

        ' Converts seconds to milliseconds, so 3 becomes 3000. toNum turns a missing, non-numeric
        ' or under-1 value into 0, which Timer.Interval rejects, so such a value keeps the drama
        ' screen's own wait.
        If toNum(clsSystemInit.Data("SecondsAuto")) >= 1 Then
            frmDrama.Timer1.Interval = toNum(clsSystemInit.Data("SecondsAuto")) * 1000
        End If

    End Sub

    ''
    ''画面の初期化
    Private Sub IniFrm(ByRef oFrm As Form)
        oFrm.MdiParent = Me
        oFrm.Show()
        oFrm.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled on its first tick, so FormLoad2 runs only once, about 2 seconds
        ' after Load.
        Timer1.Enabled = False
        frmTitle.FormLoad2()
    End Sub

    Private Sub MDIParent1_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged

        ' If either side grows too large, both sides are reset to WINDOW_WIDTH x WINDOW_HEIGHT.
        If Me.Height > WINDOW_HEIGHT Or Me.Width > WINDOW_WIDTH Then
            Dim MaxSize As Size
            MaxSize.Width = WINDOW_WIDTH
            MaxSize.Height = WINDOW_HEIGHT
            Me.Size = MaxSize
        End If

    End Sub
End Class
End Namespace
