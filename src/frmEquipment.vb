Namespace SimuTukuReru
Public Class frmEquipment
    Inherits System.Windows.Forms.Form
    Friend WithEvents lv_ItemList As New ListView
    Friend WithEvents lv_Status As New ListView
    Friend WithEvents lblName As New Label
    Friend WithEvents lblImg As New Label
    Friend WithEvents lblNote As New Label
    Friend WithEvents lblItemID As New Label
    Friend WithEvents lblAmount As New Label
    Friend WithEvents lblNE As New Label
    Friend WithEvents lblNameEquipped As New Label
    Friend WithEvents lblEquippedItemID As New Label
    Friend WithEvents lblAttribution As New Label
    Friend WithEvents lblEquAmount As New Label
    Friend WithEvents lblArm As New Label
    Friend WithEvents btnRemove As New Button
    Friend WithEvents btnChange As New Button
    Friend WithEvents btnClose As New Button
    Public SE_ITEM_LIST, SE_BTN_REMOVE, SE_BTN_CHANGE, SE_BTN_ClOSE As String
End Class
End Namespace
