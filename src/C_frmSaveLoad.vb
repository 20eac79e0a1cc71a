Namespace SimuTukuReru
''' <summary>
''' Save/Load screen creation: edits the rows of the save/load script that frmSaveLoad.DrawForm
''' reads, column 1 the image, 3 the sound and 9 the button caption. The boxes are named "txtImg",
''' "txtSE" and "txtText" and the row's name.
''' </summary>
Public Class C_frmSaveLoad

    Private Const IMG As Integer = 1
    Private Const SE As Integer = 3
    Private Const CAPTION As Integer = 9

    Dim oScriptFile As clsDramaScriptFile

    Private Sub C_frmSaveLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        oScriptFile = New clsDramaScriptFile(FILE_SAVE_LOAD_SCRIPT, MAX_LINE_ON_SAVE_LOAD_FILE)
        For i As Integer = 0 To oScriptFile.LastIndex
            Dim val() As String = Columns(i)
            If Me.Controls("txtImg" & val(0)) IsNot Nothing Then
                Me.Controls("txtImg" & val(0)).Text = val(IMG)
                Me.Controls("txtSE" & val(0)).Text = val(SE)
            End If
            If Me.Controls("txtText" & val(0)) IsNot Nothing Then
                Me.Controls("txtText" & val(0)).Text = val(CAPTION)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The columns of script line i, at least up to the caption.
    ''' </summary>
    Private Function Columns(ByVal i As Integer) As String()
        Dim val() As String = Split(oScriptFile.Line(i), vbTab)
        If UBound(val) < CAPTION Then ReDim Preserve val(CAPTION)
        Return val
    End Function

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        For i As Integer = 0 To oScriptFile.LastIndex
            Dim val() As String = Columns(i)
            If Me.Controls("txtImg" & val(0)) IsNot Nothing Then
                val(IMG) = Me.Controls("txtImg" & val(0)).Text
                val(SE) = Me.Controls("txtSE" & val(0)).Text
            End If
            If Me.Controls("txtText" & val(0)) IsNot Nothing Then
                val(CAPTION) = Me.Controls("txtText" & val(0)).Text
            End If
            oScriptFile.Line(i) = Join(val, vbTab)
        Next
        oScriptFile.Write(FILE_SAVE_LOAD_SCRIPT)
    End Sub

    ''' <summary>
    ''' Shows the save/load window as registered; with parameterIsPrev set its Save and Load do
    ''' nothing.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        frmSaveLoad.Close()
        frmSaveLoad.parameterIsPrev = True
        frmSaveLoad.parameterShowBtnSave = True
        frmSaveLoad.Show()
    End Sub

    Private Sub btnFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImgFO.Click, _
            btnImgLI.Click, btnImgButtonSave.Click, btnImgButtonLoad.Click, btnImgButtonLoadFileAuto.Click, btnImgButtonClose.Click, _
            btnSEFO.Click, btnSELI.Click, btnSEButtonSave.Click, btnSEButtonLoad.Click, btnSEButtonLoadFileAuto.Click, btnSEButtonClose.Click
        Dim name As String = Mid(sender.Name, 4)
        If Strings.Left(name, 2) = "SE" Then
            SelectFile(PATH_SE, Me.Controls("txt" & name))
        ElseIf name = "ImgFO" Or name = "ImgLI" Then
            SelectFile(PATH_BGI, Me.Controls("txt" & name))
        Else
            SelectFile(PATH_BUTTON, Me.Controls("txt" & name))
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub C_frmSaveLoad_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' A preview left open would keep parameterIsPrev for the game's own Load.
        frmSaveLoad.Close()
        C_frmMenu.Show()
    End Sub
End Class
End Namespace
