' Declares the form class frmBattle, which has no members of its own here.
Namespace SimuTukuReru
Public Class frmBattle


End Class
End Namespace
