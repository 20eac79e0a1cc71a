''' <summary>
''' Starts the program directly and checks that the title buttons take their texts from the title
''' script and that the creator button shows.
''' </summary>
<Collection("UI")>
Public Class StartTests
    <Fact>
    Public Sub TitleScreenComesUpWithTheTitleScriptTexts()
        StartProgram()
        With My.MyProject.Forms.frmTitle
            Assert.Equal(modPath.clsTitleScript.Data("TextNewGame"), .btnNewGame.Text)
            Assert.Equal("New Game", .btnNewGame.Text)
            Assert.Equal("Load", .btnLoad.Text)
            Assert.Equal("Shut Down", .btnShutDown.Text)
            Assert.True(.btnCreator.Visible)
        End With
    End Sub
End Class
