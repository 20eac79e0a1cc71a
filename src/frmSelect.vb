' Builds a selection screen from a tab-separated select script. Loading reads the file named by
' sNextScriptFile, and each record plays music, sets the background, shows a note, adds one of up
' to five choice buttons, or jumps straight to another form. While drawing, each button's sound,
' next form, next script and animation are stored in the Buttons structure; a click reads them
' back, sets sNextScriptFile and changes form. Preview mode, entered through FormLoad2Prev, plays
' preview music, and in it the buttons and save/load label only play sounds without navigating.
' PrevNote shows a note layout with sample text.
Namespace SimuTukuReru
Public Class frmSelect
    Private oScriptFile As clsDramaScriptFile
    ''' <summary>
    ''' Parallel arrays indexed by button slot 0 to 4, and inx is the next free slot while DrawForm
    ''' reads BU records.
    ''' </summary>
    Private Buttons As strctur_Buttons
    Private Structure strctur_Buttons
        Dim oBtn() As System.Windows.Forms.Button
        Dim inx As Integer
        Dim SE() As String
        Dim NextForm() As String
        Dim NextScriptFile() As String
        Dim NextAnime() As String
    End Structure

    ''' <summary>
    ''' Chooses between preview and normal behaviour for music, button clicks and the save/load
    ''' label.
    ''' </summary>
    Private isPrev As Boolean
    Private FCol As Color
    ''' <summary>
    ''' Note position taken from the conf note master in DrawForm and held as text until Timer1
    ''' applies it.
    ''' </summary>
    Dim LocX As String = "0"
    Dim LocY As String = "0"

    Public Sub FormLoad2()

        isPrev = False
        _FormLoad2()

    End Sub

    Public Sub FormLoad2Prev()

        isPrev = True
        _FormLoad2()
    End Sub

    ''' <summary>
    ''' Controls are shown again first because PrevNote hides them, and the loading form is closed
    ''' only after the script has been read and drawn.
    ''' </summary>
    Private Sub _FormLoad2()

        Application.DoEvents()

        btn0.Show()
        btn1.Show()
        btn2.Show()
        btn3.Show()
        btn4.Show()
        lblSaveLoad.Show()
        lblConf.Show()
        lblNextScriptFile.Show()

        WindowState = FormWindowState.Maximized

        ' The file name comes from sNextScriptFile, which the previous screen or an EN record
        ' sets.
        oScriptFile = New clsDramaScriptFile(PATH_SELECT_SCRIPT & sNextScriptFile, MAX_LINE_ON_SELECT_SCRIPT_FILE)

        DrawForm()

        DrowNextDramaScript(lblNextScriptFile)

        frmLoadingData.CloseFrm()


    End Sub

    ''' <summary>
    ''' Hides the select controls and shows only the note labels, laid out with the given images,
    ''' position and size.
    ''' </summary>
    Public Sub PrevNote(ByRef Img As String, ByRef ImgForward As String, ByRef LocationX As String, ByRef LocationY As String, ByRef Width As String, ByRef Height As String)

        ' Minimised first, as ChangeFrm leaves a screen, so that maximising brings the select screen
        ' in front of a screen that another preview maximised.
        WindowState = FormWindowState.Minimized
        WindowState = FormWindowState.Maximized

        btn0.Hide()
        btn1.Hide()
        btn2.Hide()
        btn3.Hide()
        btn4.Hide()
        lblSaveLoad.Hide()
        lblConf.Hide()
        lblNextScriptFile.Hide()

        lblNoteBase.Show()
        lblNote.Show()

        SetBGI(lblNoteBase, PATH_NOTE, Img)
        SetBGI(lblNote, PATH_NOTE, ImgForward)

        ' Position and size are applied before ChangeSize, which only adjusts lblNoteBase to its
        ' image height.
        setLocation(lblNote, LocationX, LocationY)
        setSize(lblNote, Width, Height)

        ChangeSize()

        lblNote.Font = New Font("メイリオ", 15, FontStyle.Regular)
        lblNote.Text = "TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData TestData "
    End Sub

    Private Sub frmSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim FontForButton As New Font("メイリオ", 10, FontStyle.Bold)

        Dim FontForNote As Font = getDefaulFont()

        lblNoteBase.Anchor = AnchorStyles.Bottom
        lblNote.Anchor = AnchorStyles.Bottom

        InitForm(Me)

        Me.Text = "Select"

        lblNextScriptFile.Font = FontForButton
        lblNote.TextAlign = ContentAlignment.TopLeft
        lblNote.BackColor = Color.Transparent
        lblNoteBase.BackColor = Color.Transparent

        btn0.Font = FontForNote
        btn1.Font = FontForNote
        btn2.Font = FontForNote
        btn3.Font = FontForNote
        btn4.Font = FontForNote
        lblNote.Font = FontForNote

        btn0.AutoSize = True
        btn1.AutoSize = True
        btn2.AutoSize = True
        btn3.AutoSize = True
        btn4.AutoSize = True

        lblNote.AutoSize = False

        'ボタン定義
        ReDim Buttons.SE(5)
        ' ReDim with 5 gives six elements, 0 to 5, though only slots 0 to 4 are ever filled.
        ReDim Buttons.NextForm(5)
        ReDim Buttons.NextScriptFile(5)
        ReDim Buttons.NextAnime(5)

        ReDim Buttons.oBtn(5)
        Buttons.oBtn(0) = btn0
        Buttons.oBtn(1) = btn1
        Buttons.oBtn(2) = btn2
        Buttons.oBtn(3) = btn3
        Buttons.oBtn(4) = btn4

        DrowSaveLoad(lblSaveLoad)
        DrowConf(lblConf)

        ' The configured menu text colour is read as a number and turned into an ARGB colour for
        ' both menu labels.
        FCol = Color.FromArgb(toNum(clsSystemInit.Data("MenuTextColor")))

        lblSaveLoad.ForeColor = FCol
        lblConf.ForeColor = FCol

    End Sub

    Private Sub DrawForm()

        'ダブルバッファリング
        Me.SuspendLayout()
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        Dim sConfNoteID As String
        Dim sAry(13) As String
        For i As Integer = 0 To 12
            sAry(i) = ""
            i += 1
        Next i

        'ボタン初期化
        For iBtn As Integer = 0 To 4
            Buttons.oBtn(iBtn).Visible = False
        Next

        Buttons.inx = 0

        ' The script's own inx is the loop variable, so the Case Else message can print the
        ' current raw line.
        For oScriptFile.inx = 0 To oScriptFile.LastIndex

            sAry = Split(oScriptFile.Line(oScriptFile.inx), vbTab)
            ' Music is played from field 2 for every record, so each record needs at least three
            ' tab fields, and BU records need thirteen.
            If isPrev Then
                Lib_frmBGM.PlayBGMPrev(sAry(2))
            Else
                Lib_frmBGM.PlayBGM(sAry(2))
            End If

            Select Case sAry(0)

            Case "EN" : '情報終了 Next Scriptfile/Form..

                ' An EN record hands field 11 on as the next script and switches to the form in
                ' field 10.
                sNextScriptFile = Trim(sAry(11))
                ChangeFrm(sAry(10), Me, "")

            Case "FO" : '画面初期化

                SetBGI(Me, PATH_BGI, sAry(1))
                PlaySE(sAry(3))

            Case "NO" : 'お知らせ文書

                ' The note is kept when either its text field or its image field is non-blank, and
                ' hidden otherwise.
                If Trim(sAry(9)) <> "" Or Trim(sAry(1)) <> "" Then
                    lblNote.Font = getFont(sAry(7))
                    lblNote.Text = Replace(sAry(9), KAIGYO_CODE, vbNewLine)
                    ' A note an earlier script hid is shown again.
                    lblNote.Show()
                    With clsMasterConfNote
                        sConfNoteID = sAry(8)
                        If .ID.Contains(sConfNoteID) = True Then
                            SetBGI(lblNote, PATH_NOTE, .ImgForward(sConfNoteID))
                            SetBGI(lblNoteBase, PATH_NOTE, .Img(sConfNoteID))
                            ' The base label grows to its image height before the note label gets
                            ' the master's width and height.
                            ChangeSize()
                            setSize(lblNote, .Width(sConfNoteID), .Height(sConfNoteID))
                            LocX = .LocationX(sConfNoteID)
                            LocY = .LocationY(sConfNoteID)
                            ' The location is not set here: Timer1 applies LocX and LocY on its
                            ' next tick.
                            Timer1.Enabled = True
                        End If
                    End With
                Else
                    lblNote.Hide()
                End If

            Case "BU" : 'ボタン作成

                ' A sixth BU record reports an error and stops drawing, leaving the first five
                ' buttons as drawn.
                If Buttons.inx > 4 Then
                    ErrMsg("button records on ScriptFile is to meny.", sNextScriptFile)
                    Me.ResumeLayout()
                    Exit Sub
                End If

                SetBGI(Buttons.oBtn(Buttons.inx), PATH_BUTTON, sAry(1))
                Buttons.oBtn(Buttons.inx).Font = getFont(sAry(7))
                Buttons.oBtn(Buttons.inx).Text = Replace(sAry(9), KAIGYO_CODE, vbNewLine)
                Buttons.oBtn(Buttons.inx).Visible = True

                Buttons.SE(Buttons.inx) = sAry(3)
                Buttons.NextForm(Buttons.inx) = sAry(10)
                Buttons.NextScriptFile(Buttons.inx) = sAry(11)
                Buttons.NextAnime(Buttons.inx) = sAry(12)

                Buttons.inx += 1

            Case Else
                ErrMsg("division in ScriptFile is wrong. " & vbNewLine & vbNewLine & _
                       oScriptFile.Line(oScriptFile.inx), sNextScriptFile)
                Me.ResumeLayout()
                Exit Sub

            End Select

        Next

        ' The cursor is reset after a full pass, and it is reset at the start of each DrawForm as
        ' well.
        Buttons.inx = 0

        'ダブルバッファリング
        Me.ResumeLayout()

    End Sub

    ''' <summary>
    ''' Grows lblNoteBase upward to fit its image while keeping its bottom edge fixed. For example,
    ''' with Top 500, Height 100 and an image 150 high, the result is Top 450 and Height 150, so the
    ''' bottom stays at 600.
    ''' </summary>
    Private Sub ChangeSize()

        If lblNoteBase.Image Is Nothing = False Then
            If lblNoteBase.Height < lblNoteBase.Image.Height Then

                lblNoteBase.Top = lblNoteBase.Top - (lblNoteBase.Image.Height - lblNoteBase.Height)
                lblNoteBase.Height = lblNoteBase.Image.Height
            End If
        End If

    End Sub

    ''' <summary>
    ''' The sound plays in both modes, but in preview the click ends there, so no form changes.
    ''' </summary>
    Private Sub sub_btn_click(ByVal inx As Integer)

        PlaySE(Buttons.SE(inx))

        If isPrev = True Then
            Exit Sub
        End If


        sNextScriptFile = Trim(Buttons.NextScriptFile(inx))
        ChangeFrm(Buttons.NextForm(inx), Me, Buttons.NextAnime(inx))

    End Sub

    Private Sub btn0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn0.Click
        sub_btn_click(0)
    End Sub

    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click
        sub_btn_click(1)
    End Sub

    Private Sub btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click
        sub_btn_click(2)
    End Sub

    Private Sub btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3.Click
        sub_btn_click(3)
    End Sub

    Private Sub btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn4.Click
        sub_btn_click(4)
    End Sub

    Private Sub lblConfAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblConf.Click
        frmConf.Show()
    End Sub

    Private Sub lblSaveLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSaveLoad.Click
        If isPrev = True Then
            Exit Sub
        End If

        ' In normal mode the save/load form opens with its save button shown and "SE" as its next
        ' form.
        frmSaveLoad.parameterShowBtnSave = True
        frmSaveLoad.parameterNextForm = "SE"
        frmSaveLoad.Show()

    End Sub

    ''' <summary>
    ''' Runs once per enable because it disables itself before moving lblNote to the held location.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        setLocation(lblNote, LocX, LocY)

    End Sub
End Class
End Namespace
