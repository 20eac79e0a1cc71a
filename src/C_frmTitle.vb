Namespace SimuTukuReru
Public Class C_frmTitle
    Inherits System.Windows.Forms.Form

End Class
End Namespace
