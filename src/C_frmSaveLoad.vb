Namespace SimuTukuReru
Public Class C_frmSaveLoad
    Inherits System.Windows.Forms.Form

End Class
End Namespace
