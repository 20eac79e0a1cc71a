' Edits and stores Note or narration entries in a clsMasterConf2 set. Each entry is an ID with a
' background image name, a foreground image name, and a text position and size. Load reads
' parameterKbn to pick the mode and binds the shared fields clsC, path, lblF and lblB, which the
' later handlers use, so parameterKbn must be set before the form loads. DrowListItem fills the
' list from clsC, and selecting a row copies its values into the inputs. Any edit or image choice
' calls ShowPrev to redraw the preview, while Add and Delete write clsC out with HashToFile and
' then redraw the list.
Namespace SimuTukuReru
Public Class C_frmNoteNarration

    ''' <summary>
    ''' Set by the caller before Load runs; only the values 1 and 2 have a branch, and no code in
    ''' this form changes it afterwards.
    ''' </summary>
    Public parameterKbn As Integer  '1:ノート　2:ナレーション
    ''' <summary>
    ''' Record set under edit: seven collections keyed by the same ID, and Add, Delete and the list
    ''' all read or write them with one shared key.
    ''' </summary>
    Private clsC As clsMasterConf2
    ''' <summary>
    ''' Folder used for image selection, import and the narration preview in the current mode.
    ''' </summary>
    Private path As String
    ''' <summary>
    ''' In narration mode this and lblB point at labels on C_frmNarration, so ShowPrev moves and
    ''' sizes that form's controls, not this form's.
    ''' </summary>
    Private lblF As Label   '管理対象(Note部分)のlabel
    Private lblB As Label   '管理対象の背景label

    '-------------------------------------------------------------------------------
    ' * *      ロード処理          1:ノート　2:ナレーション       * *
    '-------------------------------------------------------------------------------
    Private Sub C_frmNoteNarration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only these two branches assign clsC, path, lblF and lblB, which the lines after End
        ' Select and every other handler read.
        Select Case parameterKbn
            Case 1         'Note
                Me.lblNote.Visible = True
                Me.lblNoteBase.Visible = True

                clsC = clsMasterConfNote
                path = PATH_NOTE
                lblF = lblNote
                lblB = lblNoteBase
                lblID.Text = "Note部設定ID"
                Me.Text = "Note登録"
            Case 2    'ナレーション
                Me.lblNote.Visible = False
                Me.lblNoteBase.Visible = False
                ' The narration preview form is shown first, so its labels are on screen before
                ' lblF and lblB are bound to them.
                C_frmNarration.Show()

                clsC = clsMasterConfNarration
                path = PATH_NARRATION

                lblF = C_frmNarration.lblNarration
                lblB = C_frmNarration.lblNarrationBase
                lblID.Text = "ナレーション部設定ID"
                Me.Text = "ナレーション登録"
        End Select

        '使用デフォルトフォント設定
        lblF.Font = getDefaulFont()
        ' Fills the preview label with repeated text, so its position and size can be judged
        ' against the images.
        lblF.Text = "Test Data Test Data Test Data Test Data Test Data Test Data Test Data Test Data Test Data Test Data Test Data Test Data Test Data Test Data Test Data Test Data "

        Me.lv_List.View = View.Details
        Me.lv_List.HideSelection = False
        Me.lv_List.FullRowSelect = True
        Me.lv_List.CheckBoxes = False
        Me.lv_List.HeaderStyle = ColumnHeaderStyle.Nonclickable
        ' The seven columns follow the order in which DrowListItem adds values: ID as the item
        ' text, then six subitems.
        Me.lv_List.Columns.Add("ID", 50, HorizontalAlignment.Left)
        Me.lv_List.Columns.Add("背景画像", 110, HorizontalAlignment.Left)
        Me.lv_List.Columns.Add("前景画像", 110, HorizontalAlignment.Left)
        Me.lv_List.Columns.Add("テキストX", 80, HorizontalAlignment.Left)
        Me.lv_List.Columns.Add("テキストY", 80, HorizontalAlignment.Left)
        Me.lv_List.Columns.Add("テキスト幅", 80, HorizontalAlignment.Left)
        Me.lv_List.Columns.Add("テキスト高", 80, HorizontalAlignment.Left)

        DrowListItem()

    End Sub

    '-------------------------------------------------------------------------------
    ' * *      リストアイテムの描画     * *
    '-------------------------------------------------------------------------------
    Private Sub DrowListItem()

        ' Cleared first, so the redraws after Add or Delete don't duplicate rows.
        lv_List.Items.Clear()

        Dim item As ListViewItem
        Dim key As Object

        With clsC
            ' Rows come from the ID collection's keys, and the same key reads the other six
            ' collections for each row.
            For Each key In .ID.Keys
                item = New ListViewItem
                item.Text = .ID(key)
                item.SubItems.Add(.Img(key))
                item.SubItems.Add(.ImgForward(key))
                item.SubItems.Add(.LocationX(key))
                item.SubItems.Add(.LocationY(key))
                item.SubItems.Add(.Width(key))
                item.SubItems.Add(.Height(key))
                Me.lv_List.Items.Add(item)
            Next
        End With

        ' ListView sorts by item text as strings, so IDs "10" and "2" are listed as "10" then "2".
        Me.lv_List.Sorting = SortOrder.Ascending
    End Sub

    '-------------------------------------------------------------------------------
    ' * *     画像のインポート           * *
    '-------------------------------------------------------------------------------
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        With C_frmMenu
            ' Passes the menu form's folder browser and the current mode's folder, so imported
            ' files land where the image buttons and the preview look.
            ImportFile(.fbd, path, Me)
        End With
    End Sub

    '-------------------------------------------------------------------------------
    ' * *      Closeイベント           * *
    '-------------------------------------------------------------------------------
    Private Sub C_frmNoteNarration_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'NoteフォームのクローズでもNoteの背景フォームをクローズする
        C_frmNarration.Close()
        ' Shows the menu form again whenever this form closes, in either mode.
        C_frmMenu.Show()
    End Sub

    '-------------------------------------------------------------------------------
    ' * *      追加ボタン処理           * *
    '-------------------------------------------------------------------------------
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' SaveFile returns without saving when the ID is empty; the list is redrawn in both cases.
        Call SaveFile() 'クラスの内容をファイル(クラス)へ保存
        'LISTVIEWの再表示
        Call DrowListItem()
    End Sub

    '-------------------------------------------------------------------------------
    ' * *      削除ボタンの処理           * *
    '-------------------------------------------------------------------------------
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' Trimmed the same way as in SaveFile, so " A1 " deletes the entry that was saved as "A1".
        Dim id As String = Trim(txtID.Text)

        If id = "" Then Exit Sub

        Dim c As clsMasterConf2
        c = clsC
        ' The same key is removed from all seven collections so they stay aligned; the change
        ' reaches the file only through HashToFile below.
        c.ID.Remove(id)
        c.Img.Remove(id)
        c.ImgForward.Remove(id)
        c.LocationX.Remove(id)
        c.LocationY.Remove(id)
        c.Width.Remove(id)
        c.Height.Remove(id)
        c.HashToFile()        '内容をファイルへ
        c = Nothing

        'LISTVIEWの再表示
        Call DrowListItem()
    End Sub

    '-------------------------------------------------------------------------------
    ' * *      位置調整ボタン処理           * *
    '-------------------------------------------------------------------------------
    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        ' toNum takes the box's number, 0 for an empty box: "12" becomes "11". Up lowers Y because
        ' screen Y grows downward.
        txtLocationY.Text = toNum(txtLocationY.Text) - 1
    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        ' toNum takes the box's number, so this adds rather than joins strings: "12" becomes "13".
        txtLocationY.Text = toNum(txtLocationY.Text) + 1
    End Sub

    ''' <summary>
    ''' Setting the text fires txtLocationX_TextChanged, so each click moves the preview one pixel
    ''' left; "0" becomes "-1" because nothing here limits the value.
    ''' </summary>
    Private Sub btnLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeft.Click
        txtLocationX.Text = toNum(txtLocationX.Text) - 1
    End Sub

    Private Sub btnRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRight.Click
        txtLocationX.Text = toNum(txtLocationX.Text) + 1
    End Sub

    '-------------------------------------------------------------------------------
    ' * *      画像の設定           * *
    '-------------------------------------------------------------------------------
    Private Sub btnImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImg.Click
        ' SelectFile puts the chosen name into lblImg, which ShowPrev and SaveFile then read.
        Call SelectFile(path, lblImg)
        Call ShowPrev()
    End Sub

    Private Sub btnImgForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImgForward.Click
        Call SelectFile(path, lblImgForward)
        Call ShowPrev()
    End Sub

    '-------------------------------------------------------------------------------
    ' * *      数値項目の制限           * *
    '-------------------------------------------------------------------------------
    Private Sub txtWidth_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWidth.LostFocus
        ' Checked only when focus leaves the box, while TextChanged redraws the preview on every
        ' keystroke, so ShowPrev can receive text that ChkNum hasn't checked yet.
        Call ChkNum(txtWidth)
    End Sub
    Private Sub txtWidth_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWidth.TextChanged
        Call ShowPrev()
    End Sub
    Private Sub txtHeight_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHeight.LostFocus
        Call ChkNum(txtHeight)
    End Sub
    Private Sub txtHeight_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHeight.TextChanged
        Call ShowPrev()
    End Sub

    '-------------------------------------------------------------------------------
    ' * *      リストボックス選択処理           * *
    '-------------------------------------------------------------------------------
    Private Sub lv_List_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv_List.KeyDown
        Call NoShiftKey(e)
    End Sub

    Private Sub lv_List_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv_List.SelectedIndexChanged

        'キーのチェック
        If lv_List.Items.Count <= 0 Then
            Exit Sub
        End If

        '内容の設定
        Dim key As String = lv_List.FocusedItem.Text
        With clsC
            txtID.Text = .ID.Item(key)
            lblImg.Text = .Img.Item(key)
            lblImgForward.Text = .ImgForward.Item(key)
            txtLocationX.Text = .LocationX.Item(key)
            txtLocationY.Text = .LocationY.Item(key)
            txtWidth.Text = .Width.Item(key)
            txtHeight.Text = .Height.Item(key)
        End With

        ' Setting the four text boxes above already runs ShowPrev through their TextChanged
        ' handlers; this last call covers the two image labels, which have no such handler.
        Call ShowPrev()

    End Sub

    '-------------------------------------------------------------------------------
    ' * *      フォームクリア           * *
    '-------------------------------------------------------------------------------
    Private Sub btnClearImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearImg.Click
        ' Empties the name, so ShowPrev runs with no background image and a later Add stores an
        ' empty string for it.
        lblImg.Text = ""
        Call ShowPrev()
    End Sub

    Private Sub btnClearImgForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearImgForward.Click
        lblImgForward.Text = ""
        Call ShowPrev()
    End Sub

    '-------------------------------------------------------------------------------
    ' *   閉じる
    '-------------------------------------------------------------------------------
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    '-------------------------------------------------------------------------------
    ' *   位置座標サイズの変更
    '-------------------------------------------------------------------------------
    Private Sub txtLocationX_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLocationX.LostFocus
        Call ChkNum(txtLocationX)
    End Sub

    Private Sub txtLocationX_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLocationX.TextChanged
        Call ShowPrev()
    End Sub

    Private Sub txtLocationY_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLocationY.LostFocus
        Call ChkNum(txtLocationY)
    End Sub

    Private Sub txtLocationY_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLocationY.TextChanged
        Call ShowPrev()
    End Sub

    '-------------------------------------------------------------------------------
    ' * プレビューへ表示　  * *
    '-------------------------------------------------------------------------------
    Private Sub ShowPrev()

        ' Note mode leaves drawing to frmSelect.PrevNote and passes the raw texts; narration mode
        ' draws directly on the C_frmNarration labels bound at Load.
        Select Case parameterKbn
            Case 1         'note
                With frmSelect
                    .PrevNote(lblImg.Text, lblImgForward.Text, txtLocationX.Text, txtLocationY.Text, txtWidth.Text, txtHeight.Text)
                End With
            Case 2         'ナレーション
                Call SetBGI(lblB, path, lblImg.Text) '背景画像の設定
                Call SetBGI(lblF, path, lblImgForward.Text)
                Call setLocation(lblF, txtLocationX.Text, txtLocationY.Text)
                Call setSize(lblF, txtWidth.Text, txtHeight.Text)
                ' The background label takes its image's height only when an image is set, and its
                ' width stays as it is, so clearing the image keeps the last height.
                If Not lblB.Image Is Nothing Then
                    lblB.Height = lblB.Image.Height
                End If
        End Select

        Exit Sub

    End Sub

    '-------------------------------------------------------------------------------
    ' * * クラスの内容をファイル(クラス)へ保存  * *
    '-------------------------------------------------------------------------------
    Private Sub SaveFile()

        Dim id As String = Trim(txtID.Text)
        If id = "" Then
            MsgBox("IDを入力してください。")
            txtID.Focus()
            Exit Sub
        End If
        '入力がなければデフォルト値を入れる
        If parameterKbn = 1 Then
            If txtLocationX.Text = "" Then txtLocationX.Text = 550
            If txtLocationY.Text = "" Then txtLocationY.Text = 570
            If txtWidth.Text = "" Then txtWidth.Text = 400
            If txtHeight.Text = "" Then txtHeight.Text = 250
        End If
        ' Narration defaults: an entry saved with empty boxes lands at X 246, Y 152 with size 516
        ' by 334.
        If parameterKbn = 2 Then
            If txtLocationX.Text = "" Then txtLocationX.Text = 246
            If txtLocationY.Text = "" Then txtLocationY.Text = 152
            If txtWidth.Text = "" Then txtWidth.Text = 516
            If txtHeight.Text = "" Then txtHeight.Text = 334
        End If

        '内容のセット
        With clsC
            ' Rows are keyed by the trimmed ID, which is also stored as the ID value, so the row's
            ' text finds its entry. Writing through Item is used for both update and register.
            .ID.Item(id) = id
            .Img.Item(id) = lblImg.Text
            .ImgForward.Item(id) = lblImgForward.Text
            .LocationX.Item(id) = txtLocationX.Text
            .LocationY.Item(id) = txtLocationY.Text
            .Width.Item(id) = txtWidth.Text
            .Height.Item(id) = txtHeight.Text
            ' Written once, after all seven values for this ID are set.
            .HashToFile()        '内容をファイルへ
        End With

    End Sub

End Class
End Namespace
