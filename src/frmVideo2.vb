' Movie screen that remembers which form follows the movie and hands control to it when the Skip
' Movie label is clicked. FormLoad2 must run before that click so the next form is known, and it
' also closes the loading screen. The volume value is only stored and returned here.
Namespace SimuTukuReru
Public Class frmVideo2
    Private parameterNextForm As String
    ''' <summary>
    ''' Starts at 50 and changes only through setVolume.
    ''' </summary>
    Private iVolume As Object = 50

    Public Sub FormLoad2(ByRef NextForm As String, ByRef PathAnime As String)
        ' The movie screen takes over from the loading screen here; Skip Movie opens NextForm.
        parameterNextForm = NextForm
        ' Maximizing restores the window, which the parent minimizes right after first showing
        ' each screen.
        Me.WindowState = FormWindowState.Maximized
        frmLoadingData.CloseFrm()
    End Sub

    Private Sub frmVideo2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Me.MinimizeBox = False
        Me.MaximizeBox = False
        Me.Text = "Movie"

        lblSkipMovie.AutoSize = True
        lblSkipMovie.ImageAlign = ContentAlignment.MiddleCenter
        lblSkipMovie.Text = "Skip Movie"
        lblSkipMovie.TextAlign = ContentAlignment.MiddleCenter
        lblSkipMovie.BackColor = Color.Transparent
        lblSkipMovie.Font = New Font("Times New Roman", 11)

        DrowConf(lblConf)
    End Sub

    Private Sub wmpVideo_StatusChange(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Public Sub setVolume(ByVal Vol As Integer)
        iVolume = Vol
    End Sub
    Public Function getVolume()
        Return iVolume
    End Function

    Private Sub lblSkipMovie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblSkipMovie.Click
        ' Skipping passes the form name saved by FormLoad2 to ChangeFrm, together with this form.
        CloseForm()
        ChangeFrm(parameterNextForm, Me, "")
    End Sub

    Private Sub frmVideo2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CloseForm()
    End Sub

    Private Sub CloseForm()
    End Sub
End Class
End Namespace
