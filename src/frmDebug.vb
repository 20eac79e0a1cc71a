Namespace SimuTukuReru
''' <summary>
''' A read-only window of the player's current data: next script, money, units with their sally
''' mark and item amounts. The camp screen opens it.
''' </summary>
Public Class frmDebug

    ''' <summary>
    ''' Drawn when the window opens, and again each time it comes to the front.
    ''' </summary>
    Private Sub DrawForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load, MyBase.Activated
        Dim s As String = ""

        Me.Text = "Debug"
        btnClose.Text = "Close"
        txtDebug.Font = getDefaulFont()

        s &= "NextScriptFile" & vbTab & sNextScriptFile & vbCrLf
        s &= "Money" & vbTab & clsMoneyPlayres.Money & vbCrLf
        s &= vbCrLf & "[Unit]" & vbTab & "Sally" & vbCrLf
        For i As Integer = 0 To clsUnitPlayres.getLastIndex
            s &= clsUnitPlayres.ID(i) & " " & clsUnitPlayres.Name(i) & vbTab & clsUnitPlayres.Sally(i) & vbCrLf
        Next
        s &= ItemAmounts("[ItemC]", clsItemCPlayres)
        s &= ItemAmounts("[ItemE]", clsItemEPlayres)
        s &= ItemAmounts("[ItemEquipped]", clsItemEquippedPlayres)

        txtDebug.Text = s
    End Sub

    Private Function ItemAmounts(ByVal sTitle As String, ByRef oItems As clsBase01) As String
        Dim s As String = vbCrLf & sTitle & vbTab & "Amount" & vbCrLf
        For i As Integer = 0 To oItems.getLastIndex
            s &= oItems.ID(i) & " " & oItems.Name(i) & vbTab & oItems.Amount(i) & vbCrLf
        Next
        Return s
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
End Namespace
