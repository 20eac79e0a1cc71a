Namespace SimuTukuReru
Public Class frmDebug
    Inherits System.Windows.Forms.Form

End Class
End Namespace
