Namespace SimuTukuReru
Public Class C_frmMaster
    Inherits System.Windows.Forms.Form

End Class
End Namespace
