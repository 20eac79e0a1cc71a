' Shared settings and helpers for a forms-based scenario game. They cover global values, building
' and parsing script-file names, styling controls and loading their images, dialogs for files,
' fonts and folders, and switching screens. Script names follow "Scenario" + 4-char scenario + "_"
' + 4-char episode + "_" + 2-char number + "_" + kind suffix; MakeScriptFileName builds them and
' the Get...FromScriptFile functions read the fields back at fixed offsets, so both sides must
' keep the same widths. Screen changes go through ChangeFrm, which first minimizes the leaving
' form via CloseFrm and then loads the target form or plays a video.
Namespace SimuTukuReru
Module modCom


    '一覧
    Public SYSTEM_LANGUAGE = "jpn" 'jpn or eng
    Public SIMU_TAK_NOVEL = True
    Public Const SIMU_TAK_PLAYER = False


    '入力
    Public DEBUG As Boolean

    'Window
    Public Const WINDOW_TITLE = "SimuTak    Copyright(C) 2011 The Quadatix's Studio. All rights reserved. "
    Public Const WINDOW_WIDTH = 1024
    Public Const WINDOW_HEIGHT = 900

    Public Const KAIGYO_CODE = "<BR>"


    Public FACE_LOCATION = New Point(0, 584)

    Public MenuFontB = New Font("メイリオ", 10, FontStyle.Bold)
    Public MenuFont = New Font("メイリオ", 10)

    Public Const MAX_LINE_ON_DRAMA_SCRIPT_FILE = 9999
    Public Const MAX_LINE_ON_SELECT_SCRIPT_FILE = 7
    Public Const MAX_LINE_ON_CAMPE_SCRIPT_FILE = 42

    Public Const MAX_LINE_ON_SAVE_LOAD_FILE = 5
    Public Const MAX_MAGIC = 9999
    Public Const MAX_ITEM = 9999

    Public FIRST_SCRIPT_FILE = "Scenario0001_0001_01_DramaScript.txt"
    ''' <summary>
    ''' Holds the next script name between screens; DrowNextDramaScript shows it as label text.
    ''' </summary>
    Public sNextScriptFile = ""
    Public datetimeStart As Date

    Public BORDER_STYLE As BorderStyle

    ''' <summary>
    ''' Shows nothing unless DEBUG is set, so in normal runs errors reported here pass silently. The
    ''' loading form is closed first.
    ''' </summary>
    Sub ErrMsg(ByRef txt As String, ByRef path As String)
        If DEBUG = False Then Exit Sub
        frmLoadingData.Close()

        Dim s As String = ""
        s &= WINDOW_TITLE & vbCrLf
        s &= vbCrLf
        s &= "Error." & vbCrLf
        s &= vbCrLf
        s &= txt & vbCrLf
        s &= vbCrLf
        s &= path

        MsgBox(s)

    End Sub

    ''' <summary>
    ''' Unlike ErrMsg, this always shows its box, after closing the loading form.
    ''' </summary>
    Sub DebugMsg(ByRef msg As String)
        frmLoadingData.Close()
        MsgBox(msg)
    End Sub

    ''' <summary>
    ''' Remembers the previous key code across calls and across every text box. This lets CtrlA spot
    ''' Ctrl followed by A, but only when the KeyDown just before A was the Ctrl key itself.
    ''' </summary>
    Dim KeyCodePrev As Integer
    Sub CtrlA(ByRef txt As TextBox, ByRef e As KeyEventArgs)
        If KeyCodePrev = Keys.ControlKey And e.KeyCode = Keys.A Then
            txt.SelectAll()
        End If
        KeyCodePrev = e.KeyCode
    End Sub

    Sub DrowNextDramaScript(ByRef lbl As Label)
        lbl.Visible = True
        lbl.Text = sNextScriptFile
        lbl.BackColor = System.Drawing.Color.Transparent
    End Sub

    Sub SetBGI(ByRef oIn As Object, ByRef sFolder As String, ByRef sFile As String)

        Dim sPath As String = Trim(sFolder) & Trim(sFile)
        ' The first three letters of the runtime type name choose the property. Types starting
        ' "frm", "Lis" or "MDI" get BackgroundImage; "But", "Lab" or "Pic" get Image; any other
        ' prefix is left untouched.
        Dim s As String = Left(Trim(oIn.GetType.Name()), 3)
        Try
            Select Case s
                Case "frm", "Lis", "MDI"
                    ' Cleared first, so an empty sFile removes the image. A failed load also leaves
                    ' it empty, because the exception is swallowed.
                    ' The replaced image is disposed, which releases its file.
                    If oIn.BackgroundImage IsNot Nothing Then oIn.BackgroundImage.Dispose()
                    oIn.BackgroundImage = Nothing
                    If Trim(sFile) <> "" Then
                        oIn.BackgroundImage = System.Drawing.Image.FromFile(sPath, False)
                    End If
                Case "But", "Lab", "Pic"
                    If oIn.Image IsNot Nothing Then oIn.Image.Dispose()
                    oIn.Image = Nothing
                    If Trim(sFile) <> "" Then
                        oIn.Image = System.Drawing.Image.FromFile(sPath)
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Sub NoShiftKey(ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.ShiftKey Then
            MsgBox("No shift key!")
        End If
    End Sub

    Sub ChkNum(ByRef txt As TextBox)
        ' Empty text is allowed; only non-empty text that isNum rejects is cleared and refocused.
        If txt.Text <> "" And Not isNum(txt.Text) Then
            MsgBox("数値を入力してください。")
            txt.Text = ""
            txt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Kbn picks the suffix: "DO" drama, "SE" select, "CA" campe, "BA" battle; any other code gives
    ''' an empty string. FIRST_SCRIPT_FILE shows the resulting pattern.
    ''' </summary>
    Public Function MakeScriptFileName(ByRef Kbn As String, ByRef Scenario As String, ByRef Episode As String, ByRef No As String) As String
        Dim sScenario As String = Pad0(Scenario, 4)
        Dim sEpisode As String = Pad0(Episode, 4)
        Dim sNo As String = Pad0(No, 2)

        Select Case Kbn
            Case "DO"
                MakeScriptFileName = "Scenario" & sScenario & "_" & sEpisode & "_" & sNo & "_DramaScript.txt"
            Case "SE"
                MakeScriptFileName = "Scenario" & sScenario & "_" & sEpisode & "_" & sNo & "_SelectScript.txt"
            Case "CA"
                MakeScriptFileName = "Scenario" & sScenario & "_" & sEpisode & "_" & sNo & "_CampeScript.txt"
            Case "BA"
                MakeScriptFileName = "Scenario" & sScenario & "_" & sEpisode & "_" & sNo & "_BattleScript.txt"
            Case Else
                MakeScriptFileName = ""
        End Select
    End Function

    Public Function GetKbnFromScriptFile(ByRef ScriptFileName As String) As String
        Dim s As String

        ' Skips the fixed 21-character prefix, so "Scenario0001_0001_01_DramaScript.txt" leaves
        ' "DramaScript.txt" and yields "DO". Names shorter than 21 characters make Substring
        ' throw.
        s = ScriptFileName.Substring(Len("Scenario0000_0000_00_"))

        If s = "DramaScript.txt" Then
            GetKbnFromScriptFile = "DO"
        ElseIf s = "SelectScript.txt" Then
            GetKbnFromScriptFile = "SE"
        ElseIf s = "CampeScript.txt" Then
            GetKbnFromScriptFile = "CA"
        Else
            GetKbnFromScriptFile = ""
        End If
    End Function

    Public Function GetScenarioFromScriptFile(ByRef ScriptFileName As String) As String
        Dim s As String
        ' Offset 8 is just past "Scenario"; for FIRST_SCRIPT_FILE this returns "0001".
        s = ScriptFileName.Substring(Len("Scenario"), 4)
        GetScenarioFromScriptFile = s
    End Function
    Public Function GetEpisodeFromScriptFile(ByRef ScriptFileName As String) As String
        Dim s As String
        ' Offset 13 skips "Scenario" plus four scenario characters and the underscore.
        s = ScriptFileName.Substring(Len("Scenario0000_"), 4)
        GetEpisodeFromScriptFile = s
    End Function
    Public Function GetNoFromScriptFile(ByRef ScriptFileName As String) As String
        Dim s As String
        ' Offset 18 reaches the two-character number, "01" in FIRST_SCRIPT_FILE.
        s = ScriptFileName.Substring(Len("Scenario0000_0000_"), 2)
        GetNoFromScriptFile = s
    End Function

    Public Sub setLocation(ByRef oLbl As Control, ByVal sX As String, ByVal sY As String)
        Dim s As Point

        ' The coordinates come in as text and are converted by toNum.
        s.X = toNum(sX)
        s.Y = toNum(sY)
        oLbl.Location = s
    End Sub

    Public Sub setSize(ByRef oLbl As Control, ByVal Width As String, ByVal Height As String)
        Dim s As Size

        s.Width = toNum(Width)
        s.Height = toNum(Height)
        oLbl.Size = s
    End Sub

    Public Sub MsgFrm(ByRef sMsg As String, ByRef FrmOwner As Form)
        ' Each KAIGYO_CODE marker in script text becomes a real line break. ShowDialog then blocks
        ' until the message form closes.
        frmCampeMsg.parameterMsg = Replace(sMsg, KAIGYO_CODE, vbCrLf)
        frmCampeMsg.Owner = FrmOwner
        frmCampeMsg.ShowDialog()
    End Sub

    Public Function EndGame(ByRef NextForm As String, ByRef NextScriptFile As String, ByRef oFrmClosing As Form) As Boolean
        ' Either value being empty ends the run: the closing form is minimized and the title
        ' screen reloads. True tells the caller to stop; False means the game continues.
        If NextForm = "" Or NextScriptFile = "" Then
            'タイトル画面へ戻る
            CloseFrm(oFrmClosing)
            frmTitle.FormLoad2()
            EndGame = True
        Else
            EndGame = False
        End If
    End Function

    Public Sub InitForm(ByRef oFrm As Form)

        ' Only the form's direct Controls are visited, so controls nested inside containers keep
        ' their designer settings.
        Dim DefaultFnt As Font = modFont.getDefaulFont()

        oFrm.ControlBox = False
        oFrm.BackgroundImageLayout = ImageLayout.None

        Dim c As Object
        For Each c In oFrm.Controls
            ' Matching is on the exact type name, so subclasses of these controls are not styled.
            ' Labels and buttons have their text cleared, so callers must set text after this
            ' runs.
            Select Case Trim(c.GetType.Name)
                Case "Label"
                    c.BorderStyle = BORDER_STYLE
                    c.AutoSize = False
                    c.Font = DefaultFnt
                    c.Text = ""
                    c.TextAlign = ContentAlignment.MiddleLeft
                    c.ImageAlign = ContentAlignment.MiddleCenter

                Case "PictureBox"
                    c.BorderStyle = BORDER_STYLE
                    c.SizeMode = PictureBoxSizeMode.CenterImage
                    c.BackgroundImageLayout = ImageLayout.Center


                Case "ListView"
                    c.Font = DefaultFnt
                    c.BorderStyle = BORDER_STYLE

                Case "Button"
                    c.Font = DefaultFnt
                    c.AutoSize = False
                    c.Text = ""
                    c.TextAlign = ContentAlignment.MiddleCenter
                    c.ImageAlign = ContentAlignment.MiddleCenter

            End Select
        Next


    End Sub

    Sub SelectFile(ByRef path As String, ByRef con As Control)
        ' Reuses the dialog owned by C_frmMenu, so the file name is reset to stop a previous
        ' choice showing up.
        C_frmMenu.ofd.FileName = ""
        C_frmMenu.ofd.InitialDirectory = path
        C_frmMenu.ofd.Filter = "すべてのファイル(*.*)|*.*"
        C_frmMenu.ofd.Title = "画像ファイルを選択してください"
        C_frmMenu.ofd.CheckFileExists = True
        If C_frmMenu.ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim a() As String
            a = Split(Replace(C_frmMenu.ofd.FileName, "/", "\"), "\")
            ' Keeps only the part after the last backslash or slash, which is the bare file name.
            con.Text = a(UBound(a))
        End If
    End Sub

    Sub ImportFile(ByRef fbd As FolderBrowserDialog, ByRef path As String, ByRef frm As Form)
        Dim stReturn As DialogResult = fbd.ShowDialog()
        If stReturn = Windows.Forms.DialogResult.OK Then
            If MsgBox("選択されたフォルダのすべてのファイルをSimuTakCreatorに取り込みます。", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                Try
                    ' Passing True overwrites files of the same name already in the target folder.
                    FileIO.FileSystem.CopyDirectory(fbd.SelectedPath, path, True)
                Catch ex As Exception
                    MsgBox("ファイルの取り込みに失敗しました。以下のフォルダにファイルをコピーしちゃってください。" & vbCrLf & path)
                End Try
                ' This box appears whether or not the copy succeeded, after any failure message.
                MsgBox("取り込みました。" & vbCrLf & "※もし取り込めていない場合は、以下のフォルダにファイルをコピーしちゃってください。" & vbCrLf & path)
            End If
        End If
    End Sub

    ''' <summary>
    ''' One Font instance is shared by every label that DrowSaveLoad and DrowConf style.
    ''' </summary>
    Dim Fnt = New Font("メイリオ", 10, FontStyle.Bold)

    Sub DrowSaveLoad(ByRef lbl As Label)
        lbl.Text = "Save/Load"
        lbl.Font = Fnt
        lbl.BackColor = System.Drawing.Color.Transparent
        lbl.Visible = True
    End Sub

    Sub DrowConf(ByRef lbl As Label)
        lbl.Font = Fnt
        lbl.BackColor = System.Drawing.Color.Transparent
        lbl.Text = "設定"
    End Sub

    Public Function SelectFont(ByRef fd As FontDialog, ByRef lblTxt As Control, ByRef lblSize As Control) As DialogResult
        fd.FontMustExist = True          '存在しないフォントが選択されたとき、エラーにする
        fd.AllowVerticalFonts = True    '縦書きフォントも選択する
        fd.ShowColor = False
        fd.ShowEffects = False
        Dim stRes As System.Windows.Forms.DialogResult = fd.ShowDialog()
        ' Any result other than Cancel counts as accepted. The font size is put into the label as
        ' text.
        If stRes <> Windows.Forms.DialogResult.Cancel Then
            lblTxt.Text = fd.Font.Name
            lblSize.Text = fd.Font.Size
        End If
        SelectFont = stRes
    End Function

    Function GetColor(ByRef pTextColor As String) As System.Drawing.Color
        ' Matching is exact and case-sensitive after trimming. Unknown names, including an empty
        ' one, fall back to Black.
        Select Case Trim(pTextColor)
            Case "Black"
                GetColor = System.Drawing.Color.Black
            Case "White"
                GetColor = System.Drawing.Color.White
            Case "Blue"
                GetColor = System.Drawing.Color.Blue
            Case "Red"
                GetColor = System.Drawing.Color.Red
            Case "Green"
                GetColor = System.Drawing.Color.Green
            Case "Gray"
                GetColor = System.Drawing.Color.Gray
            Case "Yellow"
                GetColor = System.Drawing.Color.Yellow
            Case "Pink"
                GetColor = System.Drawing.Color.Pink
            Case "Brown"
                GetColor = System.Drawing.Color.Brown
            Case "Orange"
                GetColor = System.Drawing.Color.Orange
            Case "Purple"
                GetColor = System.Drawing.Color.Purple
            Case Else
                GetColor = System.Drawing.Color.Black
        End Select
    End Function



    ''' <summary>
    ''' Minimizes rather than closes, so the form instance survives and can be maximized again.
    ''' Frm may be Nothing.
    ''' </summary>
    Sub CloseFrm(ByRef Frm As Form)
        ' The loading form is placed at the main window's position and shown. The calling thread
        ' then pauses for 300 ms before the leaving form is minimized.
        frmLoadingData.Location = MDIParent1.Location
        frmLoadingData.Show()
        System.Threading.Thread.Sleep(300)
        If Frm IsNot Nothing Then
            Frm.WindowState = System.Windows.Forms.FormWindowState.Minimized
        End If
    End Sub

    Public Sub OpenFrm(ByRef Frm As Form)
        Frm.WindowState = System.Windows.Forms.FormWindowState.Maximized
    End Sub
    ''' <summary>
    ''' The codes match the script Kbn codes, plus "MA" for the title screen.
    ''' </summary>
    Public Sub ChangeFrm(ByVal sFrmOpening As String, ByRef oFrmClosing As Form, ByRef PathAnime As String)
        CloseFrm(oFrmClosing)

        ' With no animation path, the target form loads directly. An unknown code only reaches
        ' ErrMsg, so outside DEBUG nothing opens after the old form is minimized.
        If Trim(PathAnime) = "" Then
            Select Case Trim(sFrmOpening)
                Case "MA"
                    frmTitle.FormLoad2()
                Case "DO"
                    frmDrama.FormLoad2(Nothing, "0", False)
                Case "SE"
                    frmSelect.FormLoad2()
                Case "CA"
                    frmCampe.FormLoad2(True)
                Case Else
                    ErrMsg("division error. ChangeFrm at modCom.vb", "division:" & sFrmOpening)
            End Select
        Else
            ' Background music is stopped before the video form receives both the target code and
            ' the animation path.
            Lib_frmBGM.StopBGM()
            frmVideo2.FormLoad2(sFrmOpening, PathAnime)
        End If

    End Sub

End Module
End Namespace
