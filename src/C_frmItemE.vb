Namespace SimuTukuReru
Public Class C_frmItemE
    Inherits System.Windows.Forms.Form

End Class
End Namespace
