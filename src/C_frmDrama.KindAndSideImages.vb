' Event handlers of the drama editing form that fill its settings labels: side image file names,
' the left/right align code, and the kind code VO, NA or TI. The kind label lblKbn is the shared
' state. Each kind check box writes its code into lblKbn when it turns on, and lblKbn_TextChanged
' then enables the matching panels and checks the matching box. The bulk background button walks
' every list row through DrowDetail and MakeLine, carrying the last non-empty background forward.
' A one-shot timer tick after load selects and shows the row parameterInx when parameterGrep is
' set.
Namespace SimuTukuReru
Partial Public Class C_frmDrama

    ''' <summary>
    ''' 「右立ち絵画像をインポート」ボタン押下時
    ''' </summary>
    Private Sub btnImportFowordImgR_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnImportFowordImgR.Click
        ImportFile(C_frmMenu.fbd, PATH_FOWORD_IMG, Me)
    End Sub

    ''' <summary>
    ''' 「左立ち絵画像を選択」ボタン押下時
    ''' </summary>
    Private Sub btnFowordImgL_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFowordImgL.Click
        SelectFile(PATH_FOWORD_IMG, lblFowordImgL)
    End Sub

    ''' <summary>
    ''' 「右立ち絵画像を選択」ボタン押下時
    ''' </summary>
    Private Sub btnFowordImgR_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFowordImgR.Click
        SelectFile(PATH_FOWORD_IMG, lblFowordImgR)
    End Sub

    ''' <summary>
    ''' 「左立ち絵画像クリア」ボタン押下時
    ''' </summary>
    Private Sub btnClearFowordImgL_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClearFowordImgL.Click
        ' Only the label text is emptied here; nothing is written to oScriptFile by this handler.
        lblFowordImgL.Text = ""
    End Sub

    ''' <summary>
    ''' 「右立ち絵画像クリア」ボタン押下時
    ''' </summary>
    Private Sub btnClearFowordImgR_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClearFowordImgR.Click
        lblFowordImgR.Text = ""
    End Sub

    ''' <summary>
    ''' 区分チェックOFF→ON時
    ''' </summary>
    Private Sub kbnVO_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles kbnVO.CheckedChanged
        ' The handler also runs when the box turns off, but only the on transition writes the
        ' code, so a box being unchecked never overwrites the label.
        If kbnVO.Checked = True Then
            lblKbn.Text = "VO"
        End If
    End Sub

    ''' <summary>
    ''' 区分チェックOFF→ON時
    ''' </summary>
    Private Sub kbnNA_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles kbnNA.CheckedChanged
        If kbnNA.Checked = True Then
            lblKbn.Text = "NA"
        End If
    End Sub

    ''' <summary>
    ''' 区分チェックOFF→ON時
    ''' </summary>
    Private Sub kbnTI_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles kbnTI.CheckedChanged
        If kbnTI.Checked = True Then
            lblKbn.Text = "TI"
        End If
    End Sub

    ''' <summary>
    ''' 区分変更時
    ''' </summary>
    Private Sub lblKbn_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lblKbn.TextChanged
        ' Text other than the three codes matches no case and leaves panels and boxes unchanged.
        ' Checking the box here keeps the boxes in step when the label is set directly rather than
        ' through a box.
        Select Case lblKbn.Text
            Case "VO"
                'パネル１：本編設定（VO）
                Panel1.Enabled = True
                'パネル２：本編設定（NA）
                Panel2.Enabled = False
                'パネル３：テロップ設定
                Panel3.Enabled = True
                '本編（VO）チェック
                kbnVO.Checked = True
            Case "NA"
                'パネル１：本編設定（VO）
                Panel1.Enabled = False
                'パネル２：本編設定（NA）
                Panel2.Enabled = True
                'パネル３：テロップ設定
                Panel3.Enabled = True
                '本編（NA）チェック
                kbnNA.Checked = True
            Case "TI"
                'パネル１：本編設定（VO）
                Panel1.Enabled = False
                'パネル２：本編設定（NA）
                Panel2.Enabled = False
                'パネル３：テロップ設定
                Panel3.Enabled = False
                'テロップチェック
                kbnTI.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' 「すべて設定」ボタン押下時
    ''' </summary>
    Private Sub btnSetBGI_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSetBGI.Click
        Dim oldBGI As String = ""

        'OKを押したとき
        If MsgBox("すべての背景画像に一括でファイル名を設定します。※背景画像が空の場合は1つ前の背景画像と同じ背景画像ファイルが設定されます。", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            ' An empty list skips the loop entirely. Row 0 is only drawn and never written back,
            ' so an empty background on row 0 stays empty.
            For i As Integer = 0 To lv_List.Items.Count - 1

                If i <= 0 Then
                    oldBGI = ""

                    'i番目の行を出力
                    DrowDetail(i)
                Else

                    '画面に出力しているBGI名を保存
                    oldBGI = lblBGI.Text

                    'i番目の行を出力
                    DrowDetail(i)

                    '画面上のBGIが空の場合、保存していたBGIを設定
                    If lblBGI.Text = "" Then
                        ' The label keeps the filled-in value, so the next row saves it again and
                        ' a run of empty rows all inherit it. For example, if rows 1 to 3 hold a,
                        ' empty, empty, then rows 2 and 3 both get a.
                        lblBGI.Text = oldBGI
                    End If

                    '一覧のi番目情報を更新
                    oScriptFile.Line(i) = MakeLine()

                End If

            Next

        End If

    End Sub

    ''' <summary>
    ''' 画像ＬＲ位置合わせ(Small)
    ''' </summary>
    Private Sub btnFowordImgLRAlignS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFowordImgLRAlignS.Click
        lblFowordImgLRAlign.Text = "S"
    End Sub

    ''' <summary>
    ''' 画像ＬＲ位置合わせ(Center)
    ''' </summary>
    Private Sub btnFowordImgLRAlignC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFowordImgLRAlignC.Click
        lblFowordImgLRAlign.Text = "C"
    End Sub

    ''' <summary>
    ''' フォームロード
    ''' </summary>
    Private Sub tmrFormLoaded_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrFormLoaded.Tick
        '2回目を防ぐ
        tmrFormLoaded.Enabled = False

        ' The timer disables itself first, so this body runs only once. parameterInx must be a
        ' valid row index whenever parameterGrep is True, or Items(parameterInx) throws.
        If parameterGrep = True Then
            'フォーカスを移しておく
            lv_List.Focus()

            '検索箇所選択
            lv_List.Items(parameterInx).Selected = True

            '検索箇所フォーカス
            lv_List.Items(parameterInx).Focused = True

            '検索箇所表示
            lv_List.EnsureVisible(parameterInx)

            '明細を表示
            DrowDetail(parameterInx)
        End If

    End Sub

End Class
End Namespace
