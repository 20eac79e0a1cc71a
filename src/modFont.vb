Namespace SimuTukuReru
''' <summary>
''' The default font of every screen, from SystemInit's Font and FontSize.
''' </summary>
Module modFont
    Private DefaultFont As Font = New Font("メイリオ", 10)

    Public Sub setDefaulFont(ByVal FontName As String, ByVal FontSize As String)
        DefaultFont = New Font(FontName, CSng(Val(FontSize)))
    End Sub

    Public Function getDefaulFont() As Font
        Return DefaultFont
    End Function

    ''' <summary>
    ''' The default face at the given size; a blank size gives the default font itself.
    ''' </summary>
    Public Function getFont(ByVal FontSize As String) As Font
        If Trim(FontSize) = "" Then Return DefaultFont
        Return New Font(DefaultFont.FontFamily, CSng(Val(FontSize)))
    End Function
End Module
End Namespace
