Namespace SimuTukuReru
''' <summary>
''' The loading screen, shown over the main window while a screen is being drawn.
''' </summary>
Public Class frmLoadingData
    Inherits System.Windows.Forms.Form

    Private WithEvents lblLoading As New Label

    Sub New()
        Me.FormBorderStyle = FormBorderStyle.None
        Me.StartPosition = FormStartPosition.Manual
        Me.ShowInTaskbar = False
        Me.Size = New Size(300, 80)
        lblLoading.Dock = DockStyle.Fill
        lblLoading.TextAlign = ContentAlignment.MiddleCenter
        lblLoading.Text = "Now Loading..."
        Me.Controls.Add(lblLoading)
    End Sub

    Public Sub CloseFrm()
        Me.Close()
    End Sub
End Class
End Namespace
