Namespace SimuTukuReru
Public Class C_frmItemC
    Inherits System.Windows.Forms.Form

End Class
End Namespace
