Namespace SimuTukuReru
''' <summary>
''' Picks a text colour by one of the names modCom.GetColor knows.
''' </summary>
Public Class C_frmColor

    ''' <summary>The caller's label that gets the chosen name; set before Show.</summary>
    Public parameterObj As Control

    Private Sub C_frmColor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lv_List.View = View.Details
        lv_List.HideSelection = False
        lv_List.FullRowSelect = True
        lv_List.MultiSelect = False
        lv_List.HeaderStyle = ColumnHeaderStyle.Nonclickable
        lv_List.Columns.Add("Color", 250, HorizontalAlignment.Left)
        For Each sColor As String In {"Black", "White", "Blue", "Red", "Green", "Gray", "Yellow", "Pink", "Brown", "Orange", "Purple"}
            lv_List.Items.Add(sColor)
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If lv_List.SelectedItems.Count = 0 Then Exit Sub
        parameterObj.Text = lv_List.SelectedItems(0).Text
        Me.Close()
    End Sub
End Class
End Namespace
