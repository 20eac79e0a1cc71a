Namespace SimuTukuReru
Public Class frmUnit
    Inherits System.Windows.Forms.Form
    Friend WithEvents lv_UnitList As New ListView
    Friend WithEvents lv_Magic As New ListView
    Friend WithEvents lblName As New Label
    Friend WithEvents lblPosition As New Label
    Friend WithEvents lblImg As New Label
    Friend WithEvents lblNote As New Label
    Friend WithEvents lblJob As New Label
    Friend WithEvents lblSex As New Label
    Friend WithEvents lblUnitType As New Label
    Friend WithEvents lblEquipmentRight As New Label
    Friend WithEvents lblEquipmentLeft As New Label
    Friend WithEvents lblEquipmentHead As New Label
    Friend WithEvents lblEquipmentBody As New Label
    Friend WithEvents lblEquipmentFoot As New Label
    Friend WithEvents lblEquipmentAccessories As New Label
    Friend WithEvents lblLV As New Label
    Friend WithEvents lblMovingRange As New Label
    Friend WithEvents lblRound As New Label
    Friend WithEvents lblSumUnit As New Label
    Friend WithEvents lblUnitID As New Label
    Friend WithEvents lblStatus2 As New Label
    Friend WithEvents btnEquipmentRight As New Button
    Friend WithEvents btnEquipmentLeft As New Button
    Friend WithEvents btnEquipmentHead As New Button
    Friend WithEvents btnEquipmentBody As New Button
    Friend WithEvents btnEquipmentFoot As New Button
    Friend WithEvents btnEquipmentAccessories As New Button
    Friend WithEvents btnMatterAttack As New Button
    Friend WithEvents btnMagicAttack As New Button
    Friend WithEvents btnMagicRecovery As New Button
    Friend WithEvents btnClose As New Button
    Public sUnitListSE, SEChangeEquipment, SEMatterAttack, SEMagicAttack, SEMagicRecovery, SE_BTN_ClOSE, parameterUnitID As String
    Public parameterShowCheckBox As Boolean

    Public Sub FormLoad9(ByVal UnitID As String, ByVal ShowCheckBox As Boolean)
        parameterUnitID = UnitID
        parameterShowCheckBox = ShowCheckBox
        Me.WindowState = FormWindowState.Maximized
        frmLoadingData.CloseFrm()
    End Sub
End Class
End Namespace
