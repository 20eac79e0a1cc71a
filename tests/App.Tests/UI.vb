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
        Dim Deadline As Date = Now.AddSeconds(10)
        Do Until Condition() OrElse Now > Deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(Condition())
    End Sub

    ''' <summary>Runs Act and then puts the file back as it was.</summary>
    Public Sub Keeping(ByVal Path As String, ByVal Act As Action)
        Dim Before As Byte() = IO.File.ReadAllBytes(Path)
        Try
            Act()
        Finally
            IO.File.WriteAllBytes(Path, Before)
        End Try
    End Sub
End Module

''' <summary>A test of the running program: starts it once and reaches its forms.</summary>
Public MustInherit Class ProgramTest
    Friend ReadOnly Forms As My.MyProject.MyForms

    Public Sub New()
        StartProgram()
        Forms = My.MyProject.Forms
    End Sub
End Class

''' <summary>Writes the script lines that the tests play, tab-separated as the screens read them.</summary>
Public Module Scripts
    ''' <summary>A drama line: its kind, then field number and value pairs.</summary>
    Public Function DramaLine(ByVal Kind As String, ByVal ParamArray Fields() As Object) As String
        Dim Cols(55) As String
        Cols(0) = Kind
        For i As Integer = 0 To UBound(Fields) Step 2
            Cols(Fields(i)) = Fields(i + 1)
        Next
        Return String.Join(vbTab, Cols)
    End Function

    Public Sub WriteScript(ByVal Path As String, ByVal ParamArray Lines() As String)
        IO.File.WriteAllText(Path, String.Join(vbNewLine, Lines) & vbNewLine)
    End Sub
End Module
