' The form shows ten numbered save slots, saves the current game into the focused slot, and loads
' a slot or the automatic save, then switches to the form recorded in that save. At load it builds
' the list columns and reads each slot's tab-separated status line into a row and three hashtables
' keyed by the slot number text. It then styles the controls from a script file, preselects the
' newest save, and reads the automatic save's next script file. Load goes through subLoad2, which
' restores the player data and reopens the game forms. Save goes through SaveFiles, which adds the
' time played since datetimeStart and then resets it.
Namespace SimuTukuReru
Public Class frmSaveLoad

#Region "Globals"
    ''' <summary>
    ''' Field positions in a tab-separated status line. SaveFiles writes its eight fields in this
    ''' order and leaves positions 2 and 3 empty.
    ''' </summary>
    Private Const PLAY_TIME As Integer = 0
    Private Const DATE_TIME_SAVED As Integer = 1
    Private Const NUMBER_OF_EPISODE As Integer = 2
    Private Const TITLE_OF_EPISODE As Integer = 3
    Private Const PLACE As Integer = 4
    Private Const NEXT_FORM As Integer = 5
    Private Const NEXT_SCRIPT_FILE As Integer = 6
    Private Const START_INDEX As Integer = 7

    ''' <summary>
    ''' parameterShowBtnSave is read once, at load, to enable Save. parameterNextForm and
    ''' parameterStartIndex are what btnSave_Click writes into the slot.
    ''' </summary>
    Public parameterShowBtnSave As Boolean
    Public parameterNextForm As String
    Public parameterStartIndex As String
    ''' <summary>
    ''' When True, Save and Load play their sound and stop without reading or writing any files.
    ''' </summary>
    Public parameterIsPrev = False

    Dim oScriptFile As clsDramaScriptFile
    Dim sListSE As String
    Dim sBtnSaveSE As String
    Dim sBtnLoadSE As String
    Dim sBtnLoadFileAutoSE As String
    Dim sBtnCloseSE As String

    ''' <summary>
    ''' Keyed by slot number text ("1" to "10") and filled by AddItem. An unused or unreadable slot
    ''' maps to empty strings.
    ''' </summary>
    Dim hashNextForm As Hashtable
    Dim hashNextScriptFile As Hashtable
    Dim hashStartIndex As Hashtable

    ''' <summary>
    ''' Next script file of the automatic save, or empty if its status could not be read; subLoad2
    ''' refuses an empty value.
    ''' </summary>
    Dim auto_NextScriptFile As String

    Dim iIndexLatest As Integer
    ''' <summary>
    ''' Set by the preselection at load or by a mouse-up with a focused row. Save and Load do
    ''' nothing while it is False.
    ''' </summary>
    Dim lvSelected = False

#End Region


#Region "frmSaveLoad_Load"
    Private Sub frmSaveLoad_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitForm(Me)
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        ' In this mode the automatic-save button is hidden and the form is shortened to fit
        ' without it.
        If (SIMU_TAK_NOVEL) Then
            btnLoadFileAuto.Visible = False
            Me.Height = 537
        End If

#Region "prepare listview"
        lv_List.View = View.Details
        lv_List.FullRowSelect = True
        lv_List.HideSelection = True
        ' The blank-headed column holds the slot number; subitems 1 to 3 hold play time, save time
        ' and place. Subitem 2 is the one searched for the newest save below.
        lv_List.Columns.Add("", 50, HorizontalAlignment.Left)
        lv_List.Columns.Add(clsMasterConvertTerms.Data("frmSaveLoad_PlayTime"), 160, HorizontalAlignment.Left)
        lv_List.Columns.Add(clsMasterConvertTerms.Data("frmSaveLoad_DateTimeSaved"), 240, HorizontalAlignment.Left)
        lv_List.Columns.Add(clsMasterConvertTerms.Data("frmSaveLoad_PlaceSaved"), 200, HorizontalAlignment.Left)
#End Region

#Region "hashtable"
        hashNextForm = New Hashtable
        hashNextScriptFile = New Hashtable
        hashStartIndex = New Hashtable
#End Region

#Region "AddItem"
        lv_List.HeaderStyle = ColumnHeaderStyle.Nonclickable

        ' Slots 1 to 10 are read from aryPATH_FILE_SAVED, so the row order follows the slot
        ' numbers.
        For iFileNo As Integer = 1 To 10
            AddItem(aryPATH_FILE_SAVED(iFileNo), iFileNo)
        Next

#End Region

#Region "init script file"

        Me.oScriptFile = New clsDramaScriptFile(FILE_SAVE_LOAD_SCRIPT, MAX_LINE_ON_SAVE_LOAD_FILE)

        With Me.oScriptFile
            ' The script object's own inx is the loop variable, so DrawForm reads the current line
            ' through Line(inx); each line styles one control.
            For .inx = 0 To .LastIndex
                DrawForm()
            Next
        End With

#End Region

        If (parameterShowBtnSave = True) Then
            btnSave.Enabled = True
        Else
            btnSave.Enabled = False
        End If

        Dim lviNewest As ListViewItem = Nothing
        ' Dates are parsed in the culture that wrote them. Unused slots leave this column blank, so
        ' they are no date, and with no saved slot nothing is preselected.
        Dim dDateTimeNewest As Date = Date.MinValue

        ' The comparison is strict, so of two rows with the same save time the earlier slot stays
        ' selected.
        For Each Item In lv_List.Items
            If IsDate(Item.SubItems(2).text) AndAlso CDate(Item.SubItems(2).text) > dDateTimeNewest Then
                dDateTimeNewest = CDate(Item.SubItems(2).text)
                lviNewest = Item
            End If
        Next

        If (lviNewest IsNot Nothing) Then
            ' HideSelection is True, so the list needs the focus for the preselected row to show;
            ' Focused makes it the FocusedItem that Save and Load read.
            lv_List.Focus()
            ' Selecting the row raises SelectedIndexChanged; sListSE is already set by DrawForm,
            ' so the list sound plays here.
            lviNewest.Selected = True
            lviNewest.Focused = True
            Me.lvSelected = True
        End If

#Region "SaveAuto"
        ' The automatic save's status is read like a slot's, but only its next script file is
        ' kept. A missing file or a line with fewer than seven fields leaves it empty.
        Dim fileSystemStatus As Integer = FreeFile()
        Dim sSystemStatusAuto As String
        Dim val() As String

        Try
            FileOpen(fileSystemStatus, PATH_FILE_SAVED_AUTO & FILE_SYSTEM_STATUS, OpenMode.Input)

            sSystemStatusAuto = LineInput(fileSystemStatus)

            val = Split(sSystemStatusAuto, vbTab)

            auto_NextScriptFile = val(NEXT_SCRIPT_FILE)

        Catch ex As Exception

            auto_NextScriptFile = ""

        End Try

        FileClose(fileSystemStatus)
#End Region

    End Sub
#End Region

#Region "DrawForm"
    ''' <summary>
    ''' Each script line is tab-separated: field 0 names the target, 1 the image, 3 the sound and 9
    ''' the caption. "FO" plays its sound at once, other targets store theirs for their handlers,
    ''' and unknown tags change nothing.
    ''' </summary>
    Private Sub DrawForm()
        Dim val(12) As String
        Dim i As Integer

        For i = 0 To 11
            val(i) = ""
            i += 1
        Next

        val = Split(Me.oScriptFile.Line(Me.oScriptFile.inx), vbTab)

        Select Case val(0)
            Case "FO"
                SetBGI(Me, PATH_BGI, val(1))
                PlaySE(val(3))
            Case "LI"
                SetBGI(lv_List, PATH_BGI, val(1))
                sListSE = val(3)
            Case "ButtonSave"
                SetBGI(btnSave, PATH_BUTTON, val(1))
                sBtnSaveSE = val(3)
                btnSave.Text = val(9)
            Case "ButtonLoad"
                SetBGI(btnLoad, PATH_BUTTON, val(1))
                sBtnLoadSE = val(3)
                btnLoad.Text = val(9)
            Case "ButtonLoadFileAuto"
                SetBGI(btnLoadFileAuto, PATH_BUTTON, val(1))
                sBtnLoadFileAutoSE = val(3)
                btnLoadFileAuto.Text = val(9)
            Case "ButtonClose"
                SetBGI(btnClose, PATH_BUTTON, val(1))
                sBtnCloseSE = val(3)
                btnClose.Text = val(9)
            Case Else
        End Select

    End Sub
#End Region

#Region "AddItem"
    ''' <summary>
    ''' Builds the row for slot inx from the first line of its status file and records the slot's
    ''' next form, script file and start index.
    ''' </summary>
    Private Sub AddItem(ByVal path As String, ByVal inx As Integer)
        Dim fileSystemStatus As Integer
        Dim sSystemStatus As String
        Dim val() As String

        Dim lvi As New ListViewItem

        fileSystemStatus = FreeFile()

        Try
            FileOpen(fileSystemStatus, path & FILE_SYSTEM_STATUS, OpenMode.Input)

            sSystemStatus = LineInput(fileSystemStatus)

            val = Split(sSystemStatus, vbTab)

            ' The number becomes text here; that text is both the hashtable key and, converted
            ' back, the index into aryPATH_FILE_SAVED.
            lvi.Text = inx
            lvi.SubItems.Add(val(PLAY_TIME))
            lvi.SubItems.Add(val(DATE_TIME_SAVED))
            lvi.SubItems.Add(val(PLACE))
            ' With a status line of six fields, this key is set before val(NEXT_SCRIPT_FILE)
            ' throws; the Catch then resets all three keys to empty.
            hashNextForm(lvi.Text) = val(NEXT_FORM)

            hashNextScriptFile(lvi.Text) = val(NEXT_SCRIPT_FILE)
            hashStartIndex(lvi.Text) = val(START_INDEX)

        Catch ex As Exception
            ' A fresh row, so no column a short status line filled stays.
            lvi = New ListViewItem
            lvi.Text = inx
            ' An unused slot shows this label in the play time column and no save time, so it is
            ' never chosen as newest.
            lvi.SubItems.Add("未使用")
            lvi.SubItems.Add("")
            lvi.SubItems.Add("")
            hashNextForm(lvi.Text) = ""

            hashNextScriptFile(lvi.Text) = ""
            hashStartIndex(lvi.Text) = ""

        End Try

        lv_List.Items.Add(lvi)

        FileClose(fileSystemStatus)
    End Sub
#End Region

#Region "btnClose_Click"
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        PlaySE(sBtnCloseSE)

        Me.Close()

    End Sub
#End Region

    ''' <summary>
    ''' Unless parameterIsPrev is set, this rejects a blank script file and reloads the eight player
    ''' data tables from path. It then closes this form and the four game forms and reopens the
    ''' saved form: "DO" resumes the drama at StartIndex, "CA" reopens that form, and other codes go
    ''' through ChangeFrm.
    ''' </summary>
    Private Sub subLoad2(ByRef SE As String, ByRef path As String, ByRef NextForm As String, ByRef NextScriptFile As String, Optional ByVal StartIndex As String = "")
        PlaySE(SE)
        If parameterIsPrev Then
            Return
        Else

            If (Trim(NextScriptFile) = "") Then
                MsgBox(clsMasterConvertTerms.Data("frmSaveLoad_Msg_Can'tLoad"))
                Exit Sub
            End If

            ' Play time restarts from the load, since SaveFiles adds the span since datetimeStart
            ' to the stored time.
            datetimeStart = Now()

            clsUnitPlayres.FileToHash(path & FILE_UNIT_PLAYRES)
            clsItemCPlayres.FileToHash(path & FILE_ITEM_C_PLAYRES)
            clsItemEPlayres.FileToHash(path & FILE_ITEM_E_PLAYRES)
            clsItemEquippedPlayres.FileToHash(path & FILE_ITEM_EQUIPPED_PLAYRES)
            clsMoneyPlayres.FileToHash(path & FILE_MONEY)
            clsMatterAttack.FileToHash(path & FILE_MATTER_ATTACK_PLAYRES)
            clsMagicAttack.FileToHash(path & FILE_MAGIC_ATTACK_PLAYRES)
            clsMagicRecovery.FileToHash(path & FILE_MAGIC_RECOVERY_PLAYRES)
            Me.Close()

            CloseFrm(frmTitle)
            CloseFrm(frmDrama)
            CloseFrm(frmSelect)
            CloseFrm(frmCampe)

            sNextScriptFile = Trim(NextScriptFile)

            Select Case NextForm
                Case "DO"
                    frmDrama.FormLoad2(Nothing, StartIndex, True)
                Case "CA"
                    frmCampe.FormLoad2(False)
                Case Else
                    ChangeFrm(NextForm, Nothing, "")
            End Select

        End If

    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        If Not Me.lvSelected Then
            Exit Sub
        End If

        Dim iFileNo As String
        ' The row text is the slot number. An unused slot has an empty script file, so subLoad2
        ' shows the cannot-load message.
        iFileNo = lv_List.FocusedItem.Text
        Me.subLoad2(sBtnLoadSE, aryPATH_FILE_SAVED(iFileNo), hashNextForm.Item(iFileNo), hashNextScriptFile.Item(iFileNo), hashStartIndex(iFileNo))
    End Sub


    Private Sub btnLoadFileAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFileAuto.Click
        ' The automatic save always opens as "CA" with no start index, whatever form its status
        ' line records.
        Me.subLoad2(sBtnLoadFileAutoSE, PATH_FILE_SAVED_AUTO, "CA", auto_NextScriptFile, "")

    End Sub

#Region "btnSave_Click"
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Not Me.lvSelected Then
            Exit Sub
        End If

        If (Me.lv_List.FocusedItem.Text = "") Then
            Exit Sub
        End If

        PlaySE(sBtnSaveSE)

        If parameterIsPrev Then
            Exit Sub
        End If

        Dim iFileNo As String
        iFileNo = lv_List.FocusedItem.Text

        ' Only the drama form needs a start index to resume at its position.
        If (parameterNextForm = "DO") Then
            SaveFiles(aryPATH_FILE_SAVED(iFileNo), parameterNextForm, sNextScriptFile, parameterStartIndex)
        Else
            SaveFiles(aryPATH_FILE_SAVED(iFileNo), parameterNextForm, sNextScriptFile)
        End If

        MsgBox(clsMasterConvertTerms.Data("frmSaveLoad_Msg_Saved"))

        Me.Close()

    End Sub
#End Region

#Region "SaveFiles"
    ''' <summary>
    ''' Reads the slot's stored play time, or "00:00:00" if its status can't be read. It adds the
    ''' span since datetimeStart, rewrites the status line, and then writes the eight player data
    ''' tables beside it.
    ''' </summary>
    Sub SaveFiles(ByRef path As String, ByVal NextForm As String, ByRef NextScriptFile As String, Optional ByVal StartIndex As String = "")
        Dim sSystemStatus As String
        Dim val() As String

        Dim fileSystemStatus As Integer = FreeFile()
        Dim sDrama As String
        Dim sConsumed As String

        Try

            FileOpen(fileSystemStatus, path & FILE_SYSTEM_STATUS, OpenMode.Input)
            sSystemStatus = LineInput(fileSystemStatus)
            val = Split(sSystemStatus, vbTab)
            sConsumed = val(PLAY_TIME)

            FileClose(fileSystemStatus)
        Catch ex As Exception
            ' A status file that opened but could not be read is closed, so it can be rewritten.
            FileClose(fileSystemStatus)
            sConsumed = "00:00:00"
        End Try

        sConsumed = AddHMS(sConsumed, DiffHMS(datetimeStart, Now()))

        ' The place column gets a translated name for the form code; an unknown code leaves it
        ' empty.
        Select Case NextForm
            Case "DO"
                sDrama = clsMasterConvertTerms.Data("frmSaveLoad_Drama")
            Case "SE"
                sDrama = clsMasterConvertTerms.Data("frmSaveLoad_Select")
            Case "CA"
                sDrama = clsMasterConvertTerms.Data("frmSaveLoad_Campe")
            Case "BA"
                sDrama = clsMasterConvertTerms.Data("frmSaveLoad_Battle")
            Case Else
                sDrama = ""
        End Select

        sSystemStatus = ""
        sSystemStatus += sConsumed & vbTab
        ' The save time is written in the current culture's format, which the form's load code
        ' later parses with IsDate and CDate to find the newest slot.
        sSystemStatus += Now.ToString & vbTab
        sSystemStatus += "" & vbTab
        sSystemStatus += "" & vbTab
        sSystemStatus += sDrama & vbTab
        sSystemStatus += NextForm & vbTab
        sSystemStatus += NextScriptFile & vbTab
        sSystemStatus += StartIndex & vbNewLine

        fileSystemStatus = FreeFile()
        ' Output mode replaces the previous status line of this slot.
        FileOpen(fileSystemStatus, path & FILE_SYSTEM_STATUS, OpenMode.Output)
        Print(fileSystemStatus, sSystemStatus)
        FileClose(fileSystemStatus)

        clsUnitPlayres.HashToFile(path & FILE_UNIT_PLAYRES)
        clsItemCPlayres.HashToFile(path & FILE_ITEM_C_PLAYRES)
        clsItemEPlayres.HashToFile(path & FILE_ITEM_E_PLAYRES)
        clsItemEquippedPlayres.HashToFile(path & FILE_ITEM_EQUIPPED_PLAYRES)
        clsMoneyPlayres.HashToFile(path & FILE_MONEY)
        clsMatterAttack.HashToFile(path & FILE_MATTER_ATTACK_PLAYRES)
        clsMagicAttack.HashToFile(path & FILE_MAGIC_ATTACK_PLAYRES)
        clsMagicRecovery.HashToFile(path & FILE_MAGIC_RECOVERY_PLAYRES)

        ' Restarting the clock keeps the next save from counting the same span twice.
        datetimeStart = Now()

    End Sub
#End Region

#Region "lv_KeyDown"
    Private Sub lv_SavedSystemStatusList_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv_List.KeyDown
        NoShiftKey(e)

    End Sub
#End Region

    ''' <summary>
    ''' A mouse-up in the list marks a slot as chosen for Save and Load, once a slot has the focus.
    ''' </summary>
    Private Sub lv_SavedSystemStatusList_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles lv_List.MouseUp
        Me.lvSelected = lv_List.FocusedItem IsNot Nothing
    End Sub

    Private Sub lv_SavedSystemStatusList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv_List.SelectedIndexChanged
        ' The sound plays on every selection change, including clicks that deselect a row.
        PlaySE(sListSE)

    End Sub
End Class
End Namespace
