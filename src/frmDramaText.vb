' Shows drama script lines as an HTML transcript in a browser control. Show2 must be called
' instead of Show, because it stores the previous and current script files that Load then reads.
' Load renders the whole previous file, then the current file's lines below its inx value.
Namespace SimuTukuReru
Public Class frmDramaText
    Dim oScriptFilePrev As clsDramaScriptFile
    Dim oScriptFile As clsDramaScriptFile


    Private Sub frmDramaText_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cLine As String
        Dim Cols() As String
        Dim buf As String

        InitForm(Me)

        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Text = "DramaText"

        btnClose.Text = "Close"

        buf = ""
        ' The previous file is optional, but the current file is not checked for Nothing.
        If (Not IsNothing(oScriptFilePrev)) Then
            With oScriptFilePrev
                For iinx = 0 To .LastIndex
                    cLine = .Line(iinx)
                    Cols = Split(cLine, vbTab)
                    ' Lines whose KBN column is neither VO nor NA add nothing, so they do not
                    ' appear.
                    Select Case Cols(clsDramaScriptFile.KBN)
                        Case "VO"
                            ' HtmlEncode stops names and text that contain characters such as < or
                            ' & from being read as markup.
                            buf = buf + "[" + System.Net.WebUtility.HtmlEncode(Cols(clsDramaScriptFile.NAME)) + "]<BR>" + System.Net.WebUtility.HtmlEncode(Cols(clsDramaScriptFile.TXT)) + "<BR><HR>"
                        Case "NA"
                            buf = buf + System.Net.WebUtility.HtmlEncode(Cols(clsDramaScriptFile.TXT)) + "<BR><HR>"
                    End Select
                Next
            End With
        End If

        With oScriptFile
            For iinx = 0 To .inx - 1 Step 1
                cLine = .Line(iinx)
                Cols = Split(cLine, vbTab)
                Select Case Cols(clsDramaScriptFile.KBN)
                    Case "VO"
                        buf = buf + "[" + System.Net.WebUtility.HtmlEncode(Cols(clsDramaScriptFile.NAME)) + "]<BR>" + System.Net.WebUtility.HtmlEncode(Cols(clsDramaScriptFile.TXT)) + "<BR><HR>"
                    Case "NA"
                        buf = buf + System.Net.WebUtility.HtmlEncode(Cols(clsDramaScriptFile.TXT)) + "<BR><HR>"
                End Select
            Next
        End With

        ' The script jumps to the trailing anchor, so the view opens scrolled to the newest line.
        WebBrowser1.DocumentText = "<html><body>" + buf + "<a name='last'></a><script>location.href('#last')</script></body></html>"
    End Sub

    ''' <summary>
    ''' The parameters have no declared type, so they are assigned to the typed fields as late-bound
    ''' values.
    ''' </summary>
    Public Sub Show2(ByRef p_oScriptFilePrev, _
                     ByRef p_oScriptFile)
        oScriptFilePrev = p_oScriptFilePrev
        oScriptFile = p_oScriptFile
        Me.Show()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
End Namespace
