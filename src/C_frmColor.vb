Namespace SimuTukuReru
Public Class C_frmColor
    Inherits System.Windows.Forms.Form
    Public parameterObj As Control
End Class
End Namespace
