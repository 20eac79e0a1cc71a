' Edits the speech-bubble entries held in clsMasterConfVoice, where each field is its own keyed
' collection and one ID ties an entry's values together across all of them. DrowListItem rebuilds
' the list view from those collections. Picking a row copies that entry into the text boxes and
' labels. Add or Delete writes or removes the entry under the trimmed ID in every collection,
' calls HashToFile, then rebuilds the list. Typed edits, arrow nudges, image labels and alignment
' buttons all end in ShowPrev, which hands the full current field set to frmDrama.PrevFukidasi so
' the preview follows the form; closing shows C_frmMenu again.
Namespace SimuTukuReru
Public Class C_frmFukidasi

    ''' <summary>
    ''' load時処理
    ''' </summary>
    Private Sub C_frmFukidasi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'ListViewコントロールの設定項目
        lv_List.View = View.Details             '表示方法：詳細表示
        lv_List.HideSelection = False           'フォーカスを失っても選択状態を表示
        lv_List.FullRowSelect = True            'クリック時に行を選択
        lv_List.CheckBoxes = False              'チェックボックスなし
        lv_List.HeaderStyle = ColumnHeaderStyle.Nonclickable    'ヘッダークリックに反応なし
        '項目を追加
        lv_List.Columns.Add("ID", 50, HorizontalAlignment.Left)
        ' Column order has to match the order of SubItems.Add in DrowListItem: the ID as the row
        ' text, then 21 sub-items. A column added, removed or moved here must be changed there
        ' too, or values land under the wrong header.
        lv_List.Columns.Add("ふきだし画像", 110, HorizontalAlignment.Left)
        lv_List.Columns.Add("名前画像", 110, HorizontalAlignment.Left)
        lv_List.Columns.Add("ふきだし前景画像", 110, HorizontalAlignment.Left)
        lv_List.Columns.Add("名前前景画像", 110, HorizontalAlignment.Left)
        lv_List.Columns.Add("セリフ背景X", 80, HorizontalAlignment.Left)
        lv_List.Columns.Add("セリフ背景Y", 80, HorizontalAlignment.Left)
        lv_List.Columns.Add("セリフ背景幅", 80, HorizontalAlignment.Left)
        lv_List.Columns.Add("セリフ背景高", 80, HorizontalAlignment.Left)
        lv_List.Columns.Add("名前背景X", 80, HorizontalAlignment.Left)
        lv_List.Columns.Add("名前背景Y", 80, HorizontalAlignment.Left)
        lv_List.Columns.Add("名前背景幅", 80, HorizontalAlignment.Left)
        lv_List.Columns.Add("名前背景高", 80, HorizontalAlignment.Left)

        ' The セリフ columns show the LocationForwardFukidasi and ForwardFukidasi values, and the 名前X
        ' to 名前高 columns show the LocationForwardName and ForwardName values, because DrowListItem
        ' fills them in that order.
        lv_List.Columns.Add("セリフX", 80, HorizontalAlignment.Left)
        lv_List.Columns.Add("セリフY", 80, HorizontalAlignment.Left)
        lv_List.Columns.Add("セリフ幅", 80, HorizontalAlignment.Left)
        lv_List.Columns.Add("セリフ高", 80, HorizontalAlignment.Left)
        lv_List.Columns.Add("名前X", 80, HorizontalAlignment.Left)
        lv_List.Columns.Add("名前Y", 80, HorizontalAlignment.Left)
        lv_List.Columns.Add("名前幅", 80, HorizontalAlignment.Left)
        lv_List.Columns.Add("名前高", 80, HorizontalAlignment.Left)
        lv_List.Columns.Add("文字位置", 80, HorizontalAlignment.Left)

        ' DrowListItem is private, so besides this call only Add and Delete refresh the rows.
        DrowListItem()
    End Sub


    ''' <summary>
    ''' リストアイテムの描画
    ''' </summary>
    Private Sub DrowListItem()

        ' Clearing first makes every call a full rebuild, so a saved ID shows once and a deleted
        ' one is gone.
        lv_List.Items.Clear()       'リストをクリア

        Dim lvi As ListViewItem   'リストビューアイテム
        ' The loop walks .ID.Keys, and every other collection is read with that same key.
        Dim key As Object

        With clsMasterConfVoice
            ' Only IDs present in the ID collection get a row. The other collections are read with
            ' the same key; SaveFile and btnDel_Click keep them in step by writing or removing all
            ' of them together.
            For Each key In .ID.Keys
                'リストビューアイテムの作成
                lvi = New ListViewItem
                ' SaveFile stores each ID under itself, so the row text equals the key.
                ' lv_List_SelectedIndexChanged relies on this to look the entry up again through
                ' FocusedItem.Text.
                lvi.Text = .ID(key)
                lvi.SubItems.Add(.ImgFukidasi(key))
                lvi.SubItems.Add(.ImgName(key))
                lvi.SubItems.Add(.ImgForwardFukidasi(key))
                lvi.SubItems.Add(.ImgForwardName(key))
                lvi.SubItems.Add(.LocationFukidasiX(key))
                lvi.SubItems.Add(.LocationFukidasiY(key))
                lvi.SubItems.Add(.FukidasiWidth(key))
                lvi.SubItems.Add(.FukidasiHeight(key))
                lvi.SubItems.Add(.LocationNameX(key))
                lvi.SubItems.Add(.LocationNameY(key))
                lvi.SubItems.Add(.NameWidth(key))
                lvi.SubItems.Add(.NameHeight(key))
                ' From here on, the sub-items take the forward bubble and forward name values,
                ' which the headers label セリフ and 名前.
                lvi.SubItems.Add(.LocationForwardFukidasiX(key))
                lvi.SubItems.Add(.LocationForwardFukidasiY(key))
                lvi.SubItems.Add(.ForwardFukidasiWidth(key))
                lvi.SubItems.Add(.ForwardFukidasiHeight(key))
                lvi.SubItems.Add(.LocationForwardNameX(key))
                lvi.SubItems.Add(.LocationForwardNameY(key))
                lvi.SubItems.Add(.ForwardNameWidth(key))
                lvi.SubItems.Add(.ForwardNameHeight(key))
                ' The last column, 文字位置, holds the alignment letter, which is L or C when set by
                ' the alignment buttons.
                lvi.SubItems.Add(.TextAlign(key))

                'リストビューに追加
                lv_List.Items.Add(lvi)
            Next
        End With

        'データソート
        lv_List.Sorting = SortOrder.Ascending

    End Sub

    ''' <summary>
    ''' FORMを閉じる前の処理
    ''' </summary>
    Private Sub C_frmFukidasi_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' Runs on every close, whether from btnClose or the window's own close box, so the menu
        ' form is shown again in both cases.
        C_frmMenu.Show()
    End Sub

    ''' <summary>
    ''' ファイルに保存
    ''' </summary>
    Private Sub SaveFile()

        'ID を取得する。パラメータに値が入っていなかったら、初期値を入れる。
        Dim strID As String = Trim(txtID.Text)
        ' Only the ID is required. Because it is trimmed first, an ID made only of spaces counts
        ' as empty, and nothing is stored or written.
        If strID = "" Then
            MsgBox("IDを入力してください。")
            txtID.Focus()
            ' Leaving here skips the save, but btnAdd_Click still calls DrowListItem afterwards,
            ' which redraws the same list.
            Exit Sub
        End If

        ' Empty boxes get default values written into the form itself, so the user sees what was
        ' saved, and each assignment fires TextChanged, which refreshes the preview. Only an
        ' exactly empty string is replaced; a box holding spaces is saved as it is.
        If txtLocationFukidasiX.Text = "" Then
            txtLocationFukidasiX.Text = "279"
        End If
        If txtLocationFukidasiY.Text = "" Then
            txtLocationFukidasiY.Text = "641"
        End If

        ' The forward bubble defaults lie inside the bubble defaults. X runs 339 to 339+634 = 973
        ' within 279 to 279+730 = 1009, and Y runs 666 to 666+176 = 842 within 641 to 641+223 =
        ' 864.
        If txtLocationForwardFukidasiX.Text = "" Then
            txtLocationForwardFukidasiX.Text = "339"
        End If
        If txtLocationForwardFukidasiY.Text = "" Then
            txtLocationForwardFukidasiY.Text = "666"
        End If

        ' The name defaults share the bubble X of 279, and the name area runs from Y 584 to 584+58
        ' = 642, one past the bubble's top of 641.
        If txtLocationNameX.Text = "" Then
            txtLocationNameX.Text = "279"
        End If
        If txtLocationNameY.Text = "" Then
            txtLocationNameY.Text = "584"
        End If

        ' The forward name defaults, X 339 to 973 and Y 597 to 597+32 = 629, sit inside the name
        ' defaults of 279 to 1009 and 584 to 642.
        If txtLocationForwardNameX.Text = "" Then
            txtLocationForwardNameX.Text = "339"
        End If
        If txtLocationForwardNameY.Text = "" Then
            txtLocationForwardNameY.Text = "597"
        End If

        If txtFukidasiWidth.Text = "" Then
            txtFukidasiWidth.Text = "730"
        End If
        If txtFukidasiHeight.Text = "" Then
            txtFukidasiHeight.Text = "223"
        End If

        If txtForwardFukidasiWidth.Text = "" Then
            txtForwardFukidasiWidth.Text = "634"
        End If
        If txtForwardFukidasiHeight.Text = "" Then
            txtForwardFukidasiHeight.Text = "176"
        End If

        If txtNameWidth.Text = "" Then
            txtNameWidth.Text = "730"
        End If
        If txtNameHeight.Text = "" Then
            txtNameHeight.Text = "58"
        End If

        If txtForwardNameWidth.Text = "" Then
            txtForwardNameWidth.Text = "634"
        End If
        If txtForwardNameHeight.Text = "" Then
            txtForwardNameHeight.Text = "32"
        End If

        ' lblTextAlign has no TextChanged handler, so this default does not refresh the preview
        ' the way the text box defaults do.
        If lblTextAlign.Text = "" Then
            lblTextAlign.Text = "L"
        End If


        ' Every field is keyed by the trimmed ID, and the trimmed ID is stored as the row's ID, so
        ' saving under an ID already in the list replaces that entry's values.
        With clsMasterConfVoice
            .ID.Item(strID) = strID
            ' Image fields come from the labels, not from text boxes. An empty label, such as one
            ' left by a clear button, is saved as an empty string.
            .ImgFukidasi.Item(strID) = lblImgFukidasi.Text
            .ImgName.Item(strID) = lblImgName.Text
            .ImgForwardFukidasi.Item(strID) = lblImgForwardFukidasi.Text
            .ImgForwardName.Item(strID) = lblImgForwardName.Text

            ' Values are stored as the text exactly as shown, not as numbers. Only the ID is
            ' trimmed, and numeric checking is left to the LostFocus handlers and ChkNum.
            .LocationFukidasiX.Item(strID) = txtLocationFukidasiX.Text
            .LocationFukidasiY.Item(strID) = txtLocationFukidasiY.Text
            .FukidasiWidth.Item(strID) = txtFukidasiWidth.Text
            .FukidasiHeight.Item(strID) = txtFukidasiHeight.Text

            .LocationNameX.Item(strID) = txtLocationNameX.Text
            .LocationNameY.Item(strID) = txtLocationNameY.Text
            .NameWidth.Item(strID) = txtNameWidth.Text
            .NameHeight.Item(strID) = txtNameHeight.Text

            .LocationForwardFukidasiX.Item(strID) = txtLocationForwardFukidasiX.Text
            .LocationForwardFukidasiY.Item(strID) = txtLocationForwardFukidasiY.Text
            .ForwardFukidasiWidth.Item(strID) = txtForwardFukidasiWidth.Text
            .ForwardFukidasiHeight.Item(strID) = txtForwardFukidasiHeight.Text

            .LocationForwardNameX.Item(strID) = txtLocationForwardNameX.Text
            .LocationForwardNameY.Item(strID) = txtLocationForwardNameY.Text
            .ForwardNameWidth.Item(strID) = txtForwardNameWidth.Text
            .ForwardNameHeight.Item(strID) = txtForwardNameHeight.Text

            .TextAlign.Item(strID) = lblTextAlign.Text

            ' HashToFile runs only after every collection holds this ID's new values.
            .HashToFile()
        End With
    End Sub

    ''' <summary>
    ''' 削除ボタン押下
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click

        'ID を取得
        Dim strID As String = Trim(txtID.Text)
        ' An empty or spaces-only ID deletes nothing, and neither writes the file nor redraws the
        ' list.
        If strID = "" Then
            Exit Sub
        End If

        With clsMasterConfVoice
            ' The entry is removed from all 22 collections under the same trimmed key, which keeps
            ' them in step for DrowListItem. An ID that is not in the list goes through the same
            ' calls.
            .ID.Remove(strID)

            .ImgFukidasi.Remove(strID)
            .ImgName.Remove(strID)
            .ImgForwardFukidasi.Remove(strID)
            .ImgForwardName.Remove(strID)

            .LocationFukidasiX.Remove(strID)
            .LocationFukidasiY.Remove(strID)
            .FukidasiWidth.Remove(strID)
            .FukidasiHeight.Remove(strID)

            .LocationNameX.Remove(strID)
            .LocationNameY.Remove(strID)
            .NameWidth.Remove(strID)
            .NameHeight.Remove(strID)

            .LocationForwardFukidasiX.Remove(strID)
            .LocationForwardFukidasiY.Remove(strID)
            .ForwardFukidasiWidth.Remove(strID)
            .ForwardFukidasiHeight.Remove(strID)

            .LocationForwardNameX.Remove(strID)
            .LocationForwardNameY.Remove(strID)
            .ForwardNameWidth.Remove(strID)
            .ForwardNameHeight.Remove(strID)

            .TextAlign.Remove(strID)

            ' The write happens after every Remove and before the list is redrawn.
            .HashToFile()
        End With

        ' The form fields still hold the deleted entry's values, so pressing Add right away would
        ' store it again.
        DrowListItem()
    End Sub


    '*******************************************************************************************************
    ''' <summary>
    ''' セリフ位置調整
    ''' </summary>
    Private Sub btnTextUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFFUp.Click
        ' toNum turns the box text into a number and one is subtracted. The result is written back
        ' as text, so 666 becomes 665, and this fires TextChanged, which refreshes the preview. Up
        ' subtracts from Y, Down adds to it, Left subtracts from X and Right adds to it.
        txtLocationForwardFukidasiY.Text = toNum(txtLocationForwardFukidasiY.Text) - 1
    End Sub
    Private Sub btnTextDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFFDown.Click
        txtLocationForwardFukidasiY.Text = toNum(txtLocationForwardFukidasiY.Text) + 1
    End Sub
    Private Sub btnTextLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFFLeft.Click
        txtLocationForwardFukidasiX.Text = toNum(txtLocationForwardFukidasiX.Text) - 1
    End Sub
    Private Sub btnTextRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFFRight.Click
        txtLocationForwardFukidasiX.Text = toNum(txtLocationForwardFukidasiX.Text) + 1
    End Sub
    ''' <summary>
    ''' The same one-step nudge is applied to the forward name position, for example 597 becoming
    ''' 596 on Up.
    ''' </summary>
    Private Sub btnNameUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFNUp.Click
        txtLocationForwardNameY.Text = toNum(txtLocationForwardNameY.Text) - 1
    End Sub
    Private Sub btnNameDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFNDown.Click
        txtLocationForwardNameY.Text = toNum(txtLocationForwardNameY.Text) + 1
    End Sub
    Private Sub btnNameLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFNLeft.Click
        txtLocationForwardNameX.Text = toNum(txtLocationForwardNameX.Text) - 1
    End Sub
    Private Sub btnNameRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFNRight.Click
        txtLocationForwardNameX.Text = toNum(txtLocationForwardNameX.Text) + 1
    End Sub


    ''' <summary>
    ''' 吹き出し画像を選択
    ''' </summary>
    Private Sub btnFukidasi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFukidasi.Click
        ' Both bubble images are chosen from PATH_FUKIDASI and both name images from
        ' PATH_IMG_NAME. The label passed in is the one SaveFile stores and ShowPrev previews, and
        ' its TextChanged handler refreshes the preview.
        SelectFile(PATH_FUKIDASI, lblImgFukidasi)
    End Sub

    ''' <summary>
    ''' 前景画像を選択
    ''' </summary>
    Private Sub btnImgForwardFukidasi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImgForwardFukidasi.Click
        SelectFile(PATH_FUKIDASI, lblImgForwardFukidasi)
    End Sub

    ''' <summary>
    ''' 名前背景画像を選択
    ''' </summary>
    Private Sub btnlblImgName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlblImgName.Click
        SelectFile(PATH_IMG_NAME, lblImgName)
    End Sub

    ''' <summary>
    ''' 名前前景画像を選択
    ''' </summary>
    Private Sub btnlblImgForwardName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlblImgForwardName.Click
        SelectFile(PATH_IMG_NAME, lblImgForwardName)
    End Sub

    ''' <summary>
    ''' キー制限
    ''' </summary>
    Private Sub lv_List_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv_List.KeyDown
        ' Each key press in the list is passed to NoShiftKey with its event args.
        NoShiftKey(e)
    End Sub

    ''' <summary>
    ''' リスト選択時
    ''' </summary>
    Private Sub lv_List_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv_List.SelectedIndexChanged
        'リストが0件なら何もしない
        If lv_List.Items.Count <= 0 OrElse lv_List.FocusedItem Is Nothing Then
            Exit Sub
        End If

        ' The focused row's text is the ID key as written by DrowListItem, so it indexes every
        ' collection directly.
        Dim strFocusID As String = lv_List.FocusedItem.Text

        With clsMasterConfVoice
            ' Each assignment below that changes a value fires that control's TextChanged, so
            ' ShowPrev runs with a mix of old and new values. The final ShowPrev is the one that
            ' sees the whole entry.
            txtID.Text = .ID(strFocusID)
            lblImgFukidasi.Text = .ImgFukidasi(strFocusID)
            lblImgName.Text = .ImgName(strFocusID)
            lblImgForwardFukidasi.Text = .ImgForwardFukidasi(strFocusID)
            lblImgForwardName.Text = .ImgForwardName(strFocusID)

            txtLocationFukidasiX.Text = .LocationFukidasiX(strFocusID)
            txtLocationFukidasiY.Text = .LocationFukidasiY(strFocusID)
            txtFukidasiWidth.Text = .FukidasiWidth(strFocusID)
            txtFukidasiHeight.Text = .FukidasiHeight(strFocusID)
            txtLocationNameX.Text = .LocationNameX(strFocusID)
            txtLocationNameY.Text = .LocationNameY(strFocusID)
            txtNameWidth.Text = .NameWidth(strFocusID)
            txtNameHeight.Text = .NameHeight(strFocusID)

            txtLocationForwardFukidasiX.Text = .LocationForwardFukidasiX(strFocusID)
            txtLocationForwardFukidasiY.Text = .LocationForwardFukidasiY(strFocusID)
            txtForwardFukidasiWidth.Text = .ForwardFukidasiWidth(strFocusID)
            txtForwardFukidasiHeight.Text = .ForwardFukidasiHeight(strFocusID)

            txtLocationForwardNameX.Text = .LocationForwardNameX(strFocusID)
            txtLocationForwardNameY.Text = .LocationForwardNameY(strFocusID)
            txtForwardNameWidth.Text = .ForwardNameWidth(strFocusID)
            txtForwardNameHeight.Text = .ForwardNameHeight(strFocusID)

            ' lblTextAlign has no TextChanged handler, which is one reason ShowPrev is called
            ' again below.
            lblTextAlign.Text = .TextAlign(strFocusID)
        End With

        ShowPrev()
    End Sub

    ''' <summary>
    ''' クリアボタン押下
    ''' </summary>
    Private Sub btnClearImgFukidasi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearImgFukidasi.Click
        ' Clearing leaves an empty image name, which is stored that way on the next Add. The
        ' label's TextChanged handler refreshes the preview.
        lblImgFukidasi.Text = ""
    End Sub
    Private Sub btnClearImgForwardFukidasi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearImgForwardFukidasi.Click
        lblImgForwardFukidasi.Text = ""
    End Sub
    Private Sub btnClearImgName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearImgName.Click
        lblImgName.Text = ""
    End Sub
    Private Sub btnClearImgForwardName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearImgForwardName.Click
        lblImgForwardName.Text = ""
    End Sub

    ''' <summary>
    ''' 背景画像を取り込む
    ''' </summary>
    Private Sub btnImportFukidasi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportFukidasi.Click
        ' Passes the menu form's fbd, the target folder constant and this form. The bubble import
        ' targets PATH_FUKIDASI and the name import targets PATH_IMG_NAME, the same folders the
        ' matching select buttons use.
        ImportFile(C_frmMenu.fbd, PATH_FUKIDASI, Me)
    End Sub
    Private Sub btnImportName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportName.Click
        ImportFile(C_frmMenu.fbd, PATH_IMG_NAME, Me)
    End Sub

    ''' <summary>
    ''' 文字列を数値チェック
    ''' </summary>
    Private Sub txtForwardFukidasiWidth_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtForwardFukidasiWidth.LostFocus
        ' Every numeric box runs ChkNum when it loses focus; of the text boxes used here, only
        ' txtID has no such check.
        ChkNum(txtForwardFukidasiWidth)
    End Sub
    Private Sub txtForwardFukidasiHeight_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtForwardFukidasiHeight.LostFocus
        ChkNum(txtForwardFukidasiHeight)
    End Sub
    Private Sub txtLocationForwardFukidasiY_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLocationForwardFukidasiY.LostFocus
        ChkNum(txtLocationForwardFukidasiY)
    End Sub
    Private Sub txtLocationFukidasiX_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLocationFukidasiX.LostFocus
        ChkNum(txtLocationFukidasiX)
    End Sub
    Private Sub txtLocationFukidasiY_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLocationFukidasiY.LostFocus
        ChkNum(txtLocationFukidasiY)
    End Sub
    Private Sub txtLocationNameX_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLocationNameX.LostFocus
        ChkNum(txtLocationNameX)
    End Sub
    Private Sub txtLocationNameY_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLocationNameY.LostFocus
        ChkNum(txtLocationNameY)
    End Sub

    '*******************************************************************************************************
    ''' <summary>
    ''' 吹き出し・名前位置調整
    ''' </summary>
    Private Sub btnFUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFUp.Click
        ' The same nudge for the bubble position: Y 641 becomes 640 on Up and 642 on Down.
        txtLocationFukidasiY.Text = toNum(txtLocationFukidasiY.Text) - 1
    End Sub
    Private Sub btnFDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFDown.Click
        txtLocationFukidasiY.Text = toNum(txtLocationFukidasiY.Text) + 1
    End Sub
    Private Sub btnFLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFLeft.Click
        txtLocationFukidasiX.Text = toNum(txtLocationFukidasiX.Text) - 1
    End Sub
    Private Sub btnFRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFRight.Click
        txtLocationFukidasiX.Text = toNum(txtLocationFukidasiX.Text) + 1
    End Sub
    ''' <summary>
    ''' The nudge for the name position: Y 584 becomes 583 on Up.
    ''' </summary>
    Private Sub btnNUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNUp.Click
        txtLocationNameY.Text = toNum(txtLocationNameY.Text) - 1
    End Sub
    Private Sub btnNDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNDown.Click
        txtLocationNameY.Text = toNum(txtLocationNameY.Text) + 1
    End Sub
    Private Sub btnNLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNLeft.Click
        txtLocationNameX.Text = toNum(txtLocationNameX.Text) - 1
    End Sub
    Private Sub btnNRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNRight.Click
        txtLocationNameX.Text = toNum(txtLocationNameX.Text) + 1
    End Sub

    '*******************************************************************************************************
    ''' <summary>
    ''' 文字列を数値チェック
    ''' </summary>
    Private Sub txtLocationForwardFukidasiX_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLocationForwardFukidasiX.LostFocus
        ChkNum(txtLocationForwardFukidasiX)
    End Sub
    Private Sub txtLocationForwardNameY_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLocationForwardNameY.LostFocus
        ChkNum(txtLocationForwardNameY)
    End Sub
    Private Sub txtLocationForwardNameX_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLocationForwardNameX.LostFocus
        ChkNum(txtLocationForwardNameX)
    End Sub


    Private Sub txtFukidasiWidth_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFukidasiWidth.LostFocus
        ChkNum(txtFukidasiWidth)
    End Sub
    Private Sub txtFukidasiHeight_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFukidasiHeight.LostFocus
        ChkNum(txtFukidasiHeight)
    End Sub

    Private Sub txtNameWidth_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNameWidth.LostFocus
        ChkNum(txtNameWidth)
    End Sub

    Private Sub txtNameHeight_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNameHeight.LostFocus
        ChkNum(txtNameHeight)
    End Sub

    Private Sub txtForwardNameWidth_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtForwardNameWidth.LostFocus
        ChkNum(txtForwardNameWidth)
    End Sub

    Private Sub txtForwardNameHeight_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtForwardNameHeight.LostFocus
        ChkNum(txtForwardNameHeight)
    End Sub

    '*******************************************************************************************************

    Private Sub btnTextAlignL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextAlignL.Click
        ' The alignment is kept as one letter, which SaveFile stores and ShowPrev passes on.
        ' ShowPrev is called here by hand because lblTextAlign raises no handled TextChanged.
        lblTextAlign.Text = "L"
        ShowPrev()
    End Sub

    Private Sub btnTextAlignC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextAlignC.Click
        lblTextAlign.Text = "C"
        ShowPrev()
    End Sub

    ''' <summary>
    ''' プレビュー表示（プレビュー画面の更新）
    ''' </summary>
    Private Sub ShowPrev()
        ' All 21 values are passed as the raw control text, grouped the same way they are stored:
        ' images, bubble rectangle, name rectangle, forward bubble rectangle, forward name
        ' rectangle, then alignment. Nothing is parsed here, so how an empty or half-typed box is
        ' previewed depends on PrevFukidasi.
        frmDrama.PrevFukidasi(lblImgFukidasi.Text, lblImgName.Text, lblImgForwardFukidasi.Text, _
                        lblImgForwardName.Text, _
                        txtLocationFukidasiX.Text, txtLocationFukidasiY.Text, _
                        txtFukidasiWidth.Text, txtFukidasiHeight.Text, _
                        txtLocationNameX.Text, txtLocationNameY.Text, _
                        txtNameWidth.Text, txtNameHeight.Text, _
                        txtLocationForwardFukidasiX.Text, txtLocationForwardFukidasiY.Text, _
                        txtForwardFukidasiWidth.Text, txtForwardFukidasiHeight.Text, _
                        txtLocationForwardNameX.Text, txtLocationForwardNameY.Text, _
                        txtForwardNameWidth.Text, txtForwardNameHeight.Text, _
                        lblTextAlign.Text)
    End Sub

    ''' <summary>
    ''' Every numeric text box and image label routes its TextChanged to ShowPrev, so the preview
    ''' follows each keystroke and nudge.
    ''' </summary>
    Private Sub txtLocationFukidasiX_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLocationFukidasiX.TextChanged
        ShowPrev()
    End Sub

    Private Sub txtLocationFukidasiY_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLocationFukidasiY.TextChanged
        ShowPrev()
    End Sub

    Private Sub txtFukidasiWidth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFukidasiWidth.TextChanged
        ShowPrev()
    End Sub

    Private Sub txtFukidasiHeight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFukidasiHeight.TextChanged
        ShowPrev()
    End Sub

    Private Sub txtLocationForwardFukidasiX_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLocationForwardFukidasiX.TextChanged
        ShowPrev()
    End Sub

    Private Sub txtLocationForwardFukidasiY_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLocationForwardFukidasiY.TextChanged
        ShowPrev()
    End Sub

    Private Sub txtForwardFukidasiWidth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtForwardFukidasiWidth.TextChanged
        ShowPrev()
    End Sub

    Private Sub txtForwardFukidasiHeight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtForwardFukidasiHeight.TextChanged
        ShowPrev()
    End Sub

    Private Sub txtLocationNameX_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLocationNameX.TextChanged
        ShowPrev()
    End Sub

    Private Sub txtLocationNameY_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLocationNameY.TextChanged
        ShowPrev()
    End Sub

    Private Sub txtNameWidth_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNameWidth.TextChanged
        ShowPrev()
    End Sub

    Private Sub txtNameHeight_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNameHeight.TextChanged
        ShowPrev()
    End Sub

    Private Sub txtLocationForwardNameX_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLocationForwardNameX.TextChanged
        ShowPrev()
    End Sub

    Private Sub txtLocationForwardNameY_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLocationForwardNameY.TextChanged
        ShowPrev()
    End Sub

    Private Sub txtForwardNameWidth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtForwardNameWidth.TextChanged
        ShowPrev()
    End Sub

    Private Sub txtForwardNameHeight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtForwardNameHeight.TextChanged
        ShowPrev()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' SaveFile may return early on an empty ID; the list is redrawn either way.
        SaveFile()
        DrowListItem()
    End Sub

    ''' <summary>
    ''' Image label changes, whether from row selection or a clear button, also refresh the preview.
    ''' </summary>
    Private Sub lblImgFukidasi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblImgFukidasi.TextChanged
        ShowPrev()
    End Sub

    Private Sub lblImgForwardFukidasi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblImgForwardFukidasi.TextChanged
        ShowPrev()
    End Sub

    Private Sub lblImgName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblImgName.TextChanged
        ShowPrev()
    End Sub

    Private Sub lblImgForwardName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblImgForwardName.TextChanged
        ShowPrev()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing fires FormClosing, which shows C_frmMenu.
        Me.Close()
    End Sub
End Class
End Namespace
