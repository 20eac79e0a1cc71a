Namespace SimuTukuReru
''' <summary>
''' One episode of a scenario: its drama parts 1 to 6, each opened in C_frmDrama.
''' </summary>
Public Class C_frmScenarioMain

    ''' <summary>Set by C_frmMenu before Show, four digits each.</summary>
    Public parameterScenario, parameterEpisode As String

    Private Sub C_frmScenarioMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lv_List.View = View.Details
        lv_List.HideSelection = False
        lv_List.FullRowSelect = True
        ' Single selection lets btnDrama take SelectedItems(0) as the one part to open.
        lv_List.MultiSelect = False
        lv_List.HeaderStyle = ColumnHeaderStyle.Nonclickable
        lv_List.Columns.Add("パート", 50, HorizontalAlignment.Left)
        lv_List.Columns.Add("作成済", 50, HorizontalAlignment.Left)
        lv_List.Columns.Add("ファイル", 400, HorizontalAlignment.Left)

        subLoad()
    End Sub

    ''' <summary>
    ''' Shows the scenario and episode and lists the episode's drama parts; C_frmDrama calls it
    ''' on closing, when its part has been written.
    ''' </summary>
    Public Sub subLoad()
        lblScenario.Text = parameterScenario
        lblEpisode.Text = parameterEpisode

        lv_List.Items.Clear()
        ' Always six rows, whether or not a part's file exists.
        For i As Integer = 1 To 6
            Dim sFile As String = MakeScriptFileName("DO", parameterScenario, parameterEpisode, i)
            Dim oOneItem As New ListViewItem(Pad0(i, 2))
            ' The mark shows whether the part's file exists. It refreshes only when subLoad runs
            ' again.
            oOneItem.SubItems.Add(If(IO.File.Exists(PATH_DRAMA_SCRIPT & sFile), "○", ""))
            oOneItem.SubItems.Add(sFile)
            lv_List.Items.Add(oOneItem)
        Next
    End Sub

    Private Sub btnPrevEpisode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevEpisode.Click
        ' Keeps the episode between 1 and 9999. Prev stops at 1, next stops at 9999, and each
        ' change redraws the list.
        If toNum(parameterEpisode) > 1 Then
            parameterEpisode = Pad0(toNum(parameterEpisode) - 1, 4)
            subLoad()
        End If
    End Sub

    Private Sub btnNextEpisode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextEpisode.Click
        If toNum(parameterEpisode) < 9999 Then
            parameterEpisode = Pad0(toNum(parameterEpisode) + 1, 4)
            subLoad()
        End If
    End Sub

    Private Sub btnDrama_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrama.Click
        If lv_List.SelectedItems.Count = 0 Then
            MsgBox("作成するパートを一覧で選択してください。")
            Exit Sub
        End If
        C_frmDrama.parameterScenario = parameterScenario
        C_frmDrama.parameterEpisode = parameterEpisode
        ' The part number is the row's first column text, as shown in the list.
        C_frmDrama.parameterNo = lv_List.SelectedItems(0).Text
        ' The parameters are set on C_frmDrama's default instance before Show.
        C_frmDrama.Show()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub C_frmScenarioMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        C_frmMenu.Show()
    End Sub
End Class
End Namespace
