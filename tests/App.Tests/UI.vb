''' <summary>
''' Starts the program once for all tests, as MDIParent1 starts it, and lets its forms run.
''' </summary>
Public Module UI
    Private Started As Boolean

    Public Sub StartProgram()
        If Started Then Exit Sub
        Started = True
        ' The program looks for GameData beside the exe that runs it, which here is the test host.
        Process.Start("ln", "-sfn """ & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GameData") & """ """ & _
                      IO.Path.Combine(Application.StartupPath, "GameData") & """").WaitForExit()
        My.MyProject.Forms.MDIParent1.Show()
        WaitFor(Function() My.MyProject.Forms.frmTitle.WindowState = FormWindowState.Maximized)
    End Sub

    ''' <summary>Pumps the program's messages until the condition holds, ten seconds at most.</summary>
    Public Sub WaitFor(ByVal Condition As Func(Of Boolean))
        Dim Until As Date = Now.AddSeconds(10)
        Do Until Condition() OrElse Now > Until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(Condition())
    End Sub
End Module
