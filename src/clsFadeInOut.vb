' Fades images onto a control's background by redrawing them ten times with rising opacity,
' pausing SleepTime milliseconds between steps on the calling thread. CurrentPathFile records the
' file now shown, so FadeIn and ChangeTatie skip a request for that same file, and FadeOutTatie
' does nothing when no file is shown. FadeOutTatie removes the current image by fading in the part
' of a background picture that lies under the control. ChangeTatie runs that step before FadeIn.
Namespace SimuTukuReru
Public Class clsFadeInOut
    Private CurrentPathFile As String = ""
    Private oControl As Windows.Forms.Control
    Private ImgForFadeOut As Object = PATH_IMG_SYSTEM & "ImgForFadeOut.gif"
    Public SleepTime As Object = 100
    Public Sub New(ByRef Control As Windows.Forms.Control, ByVal Time As Integer)
        Me.oControl = Control
        Me.SleepTime = Time
    End Sub
    Public Sub FadeIn(ByVal Path As String, File As String)
        On Error GoTo ErrImage
        If Path & File = CurrentPathFile Then Exit Sub
        If File = "" Then
            If Me.oControl.BackgroundImage IsNot Nothing Then Me.oControl.BackgroundImage.Dispose()
            Me.oControl.BackgroundImage = Nothing
            Me.CurrentPathFile = ""
            Exit Sub
        End If
        ' _FadeIn disposes img, so the file is loaded a second time below for the background image
        ' that stays.
        Dim img As Image = Image.FromFile(Path & File)
        _FadeIn(img)
        ' The image replaced or cleared is disposed, which releases its file.
        If Me.oControl.BackgroundImage IsNot Nothing Then Me.oControl.BackgroundImage.Dispose()
        Me.oControl.BackgroundImage = System.Drawing.Image.FromFile(Path & File)
        Me.CurrentPathFile = Trim(Path & File)
        Exit Sub
' Any error raised in this method lands here, leaving the control blank and nothing recorded as
' shown.
ErrImage:
        Call modCom.ErrMsg("image file not found.", Path & File)
        If Me.oControl.BackgroundImage IsNot Nothing Then Me.oControl.BackgroundImage.Dispose()
        Me.oControl.BackgroundImage = Nothing
        Me.CurrentPathFile = ""
    End Sub
    Public Sub ChangeTatie(ByVal Path As String, File As String, ByVal PathFormBackGround As String, ByVal FileFormBackGround As String)
        If Trim(Path & File) = Trim(CurrentPathFile) Then Exit Sub
        FadeOutTatie(PathFormBackGround, FileFormBackGround)
        FadeIn(Path, File)
    End Sub
    Public Sub FadeOutTatie(ByVal PathFormBackGround As String, ByVal FileFormBackGround As String)
        If Me.CurrentPathFile = "" Then Exit Sub
        If FileFormBackGround = "" Then
            If Me.oControl.BackgroundImage IsNot Nothing Then Me.oControl.BackgroundImage.Dispose()
            Me.oControl.BackgroundImage = Nothing
            Me.CurrentPathFile = ""
            Exit Sub
        End If
        Dim bmpBase As Bitmap '親画像
        Dim bmpDest As Bitmap '切り取る画像
        Dim rectSrc As Rectangle '切り抜く範囲
        ' 親画像と切り取る画像の書き込むビットマップを生成
        bmpBase = New System.Drawing.Bitmap(PathFormBackGround & FileFormBackGround)

        '切り取る画像を読み込み
        rectSrc = New Rectangle(Me.oControl.Location.X, Me.oControl.Location.Y, Me.oControl.Width, Me.oControl.Height)

        bmpDest = bmpBase.Clone(rectSrc, bmpBase.PixelFormat)
        _FadeIn(bmpDest)
        If Me.oControl.BackgroundImage IsNot Nothing Then Me.oControl.BackgroundImage.Dispose()
        Me.oControl.BackgroundImage = Nothing
        Me.CurrentPathFile = ""
        bmpBase.Dispose()
        bmpDest.Dispose()
    End Sub
    Private Sub _FadeIn(ByVal img As Image)
        Dim g As Graphics = Me.oControl.CreateGraphics()

        ' Each step draws over the last one on screen, with alpha going from 0.1 to 1.0, so the
        ' final frame shows the image fully opaque; none of this goes into BackgroundImage, so a
        ' repaint can erase it.
        For f As Integer = 1 To 10
            System.Console.WriteLine(f * 0.1F)
            DrawFadedImage(g, img, f * 0.1F)
            System.Threading.Thread.Sleep(Me.SleepTime)
        Next
        ' The image passed in is disposed here, so callers must not use it afterwards.
        img.Dispose()
        g.Dispose()
    End Sub
    Private Sub DrawFadedImage(ByVal g As Graphics, ByVal img As Image, ByVal alpha As Single)
        '描画先とするImageオブジェクトを作成する
        Dim canvas As New Bitmap(img.Width, img.Height)
        'ImageオブジェクトのGraphicsオブジェクトを作成する
        Dim gCanvas As Graphics = Graphics.FromImage(canvas)
        'ColorMatrixオブジェクトの作成
        Dim cm As New System.Drawing.Imaging.ColorMatrix()
        cm.Matrix00 = 1.0F
        cm.Matrix11 = 1.0F
        cm.Matrix22 = 1.0F
        ' Only the alpha channel is scaled: at alpha 0.3 a fully opaque pixel is drawn at about 30
        ' percent opacity.
        cm.Matrix33 = alpha
        cm.Matrix44 = 1.0F
        'ImageAttributesオブジェクトの作成
        Dim ia As New System.Drawing.Imaging.ImageAttributes()
        'ColorMatrixを設定する
        ia.SetColorMatrix(cm)
        'ImageAttributesを使用して描画
        gCanvas.DrawImage(img, New Rectangle(0, 0, img.Width, img.Height),
            0, 0, img.Width, img.Height, GraphicsUnit.Pixel, ia)
        ' The faded image is built on an offscreen bitmap first and then copied to the control's
        ' top-left corner.
        g.DrawImage(canvas, 0, 0)
        'リソースを解放する
        gCanvas.Dispose()
        ia.Dispose()
        canvas.Dispose()
    End Sub


End Class
End Namespace
