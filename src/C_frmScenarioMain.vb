Namespace SimuTukuReru
Public Class C_frmScenarioMain
    Inherits System.Windows.Forms.Form
    Public parameterScenario, parameterEpisode As String

    Public Sub subLoad()
    End Sub
End Class
End Namespace
