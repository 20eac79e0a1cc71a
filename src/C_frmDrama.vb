' Declares part of a Windows Forms form class: controls and a timer declared WithEvents, so the
' class's methods can handle their events with Handles clauses, plus public parameter fields and
' private state for a script file object and a path.
Namespace SimuTukuReru
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class C_frmDrama

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnFowordImgR As System.Windows.Forms.Button
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents btnImportFowordImgL As System.Windows.Forms.Button
    Friend WithEvents btnClearFowordImgL As System.Windows.Forms.Button
    Friend WithEvents lblFowordImgL As System.Windows.Forms.Label
    Friend WithEvents btnFowordImgL As System.Windows.Forms.Button
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents btnSetBGI As System.Windows.Forms.Button
    Friend WithEvents btnFowordImgLRAlignC As System.Windows.Forms.Button
    Friend WithEvents btnFowordImgLRAlignS As System.Windows.Forms.Button
    Friend WithEvents lblFowordImgLRAlign As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    ''' <summary>
    ''' Nothing here sets this timer's interval or enables it.
    ''' </summary>
    Friend WithEvents tmrFormLoaded As System.Windows.Forms.Timer

    ''' <summary>
    ''' These are public fields, so any code holding the form instance can read or assign them
    ''' directly, unchecked.
    ''' </summary>
    Public parameterScenario As String
    Public parameterEpisode As String
    Public parameterNo As String
    Public parameterInx As Integer
    Public parameterGrep As Boolean

    ''' <summary>
    ''' Dim at class level makes these Private, and both stay Nothing until assigned.
    ''' </summary>
    Dim oScriptFile As clsDramaScriptFile
    Dim sPathFile As String
End Class
End Namespace
