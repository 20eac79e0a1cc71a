Namespace SimuTukuReru
Public Class C_frmMagic
    Inherits System.Windows.Forms.Form
    Public parameterKbn As Integer
End Class
End Namespace
