' Declares the public class C_frmNarration with an empty body.
Namespace SimuTukuReru
Public Class C_frmNarration

End Class
End Namespace
