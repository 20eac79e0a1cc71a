Namespace SimuTukuReru
Public Class frmShop
    Inherits System.Windows.Forms.Form
    Friend WithEvents lv_ItemList As New ListView
    Friend WithEvents lv_Status As New ListView
    Friend WithEvents lblName As New Label
    Friend WithEvents lblImg As New Label
    Friend WithEvents lblNote As New Label
    Friend WithEvents lblPrice As New Label
    Friend WithEvents lblMoney As New Label
    Friend WithEvents lblM As New Label
    Friend WithEvents lblItemID As New Label
    Friend WithEvents lblAmount As New Label
    Friend WithEvents lblAttribution As New Label
    Friend WithEvents lblEquAmount As New Label
    Friend WithEvents lblArm As New Label
    Friend WithEvents btnBuy As New Button
    Friend WithEvents btnSell As New Button
    Friend WithEvents btnClose As New Button
    Public SE_ITEM_LIST, SE_BTN_BUY, SE_BTN_SELL, SE_BTN_ClOSE As String

    Public Sub FormLoad9(ByVal Goods As clsBase01File, ByVal Owned As clsBase01File)
        Me.WindowState = FormWindowState.Maximized
        frmLoadingData.CloseFrm()
    End Sub
End Class
End Namespace
