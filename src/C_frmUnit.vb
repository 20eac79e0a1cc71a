Namespace SimuTukuReru
Public Class C_frmUnit
    Inherits System.Windows.Forms.Form

End Class
End Namespace
