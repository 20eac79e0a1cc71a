' Shared helpers for zero-padded numbers, hour:minute:second strings, number parsing,
' capital-letter checks and spotting another running copy of the program. DiffHMS and AddHMS both
' build HH:MM:SS text through Pad0; DiffHMS splits a count of seconds by repeated subtraction in
' SecondToHour and SecondToMinutes.
Namespace SimuTukuReru
Module Lib_mod

    Private Const strCapitalChars As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"

    Public Function Pad0(ByVal str As String, ByVal length As Integer) As String
        ' Non-numeric input gives the marker -0; otherwise the value becomes an Integer and is
        ' padded, so Pad0("7", 2) is 07 and a value wider than length is kept whole.
        If IsNumeric(str) = False Then Return "-0"

        Dim i As Integer = CInt(str)
        Return i.ToString("D" & length)
    End Function
    Public Function DiffHMS(ByRef dtStart As Date, ByRef dtEnd As Date) As String
        Dim lngHour As Integer
        Dim lngMinutes As Integer
        Dim lngSec As Integer

        ' Example: 3725 seconds gives 1 hour, leaving 125, then 2 minutes, leaving 5, so the
        ' result is 01:02:05; hours are not capped at 24.
        Dim lngSecTemp As Decimal = DateDiff(DateInterval.Second, dtStart, dtEnd)

        lngHour = SecondToHour(lngSecTemp)
        lngSecTemp = lngSecTemp - lngHour * 3600

        lngMinutes = SecondToMinutes(lngSecTemp)
        lngSecTemp = lngSecTemp - lngMinutes * 60

        lngSec = lngSecTemp

        Return Pad0(lngHour, 2) & ":" & Pad0(lngMinutes, 2) & ":" & Pad0(lngSec, 2)
    End Function

    Public Function SecondToHour(ByVal Second As Decimal) As Decimal
        If Second < 3600 Then Return 0

        Dim H As Decimal = 0
        Do While Second >= 3600
            H = H + 1
            Second = Second - 3600
        Loop

        Return H

    End Function
    Public Function SecondToMinutes(ByVal Second As Decimal) As Decimal
        If Second < 60 Then Return 0

        Dim M As Decimal = 0
        Do While Second >= 60
            M = M + 1
            Second = Second - 60
        Loop

        Return M
    End Function

    ''2つの時分秒を加算する
    ''オーバーフローした分は加算される。
    Public Function AddHMS(ByVal hms1 As String, ByVal hms2 As String) As String
        Dim sAry1 As String() = Split(hms1, ":")
        Dim sAry2 As String() = Split(hms2, ":")

        If UBound(sAry1) <> 2 Then Return hms2
        If UBound(sAry2) <> 2 Then Return hms1

        ' Each part goes through toNum, so a blank or non-numeric part counts as 0 and fractions
        ' are dropped.
        Dim H As Integer = CInt(toNum(sAry1(0)) + toNum(sAry2(0)))
        Dim M As Integer = CInt(toNum(sAry1(1)) + toNum(sAry2(1)))
        Dim S As Integer = CInt(toNum(sAry1(2)) + toNum(sAry2(2)))

        ' Each part carries at most once, which is enough for two parts of 0 to 59: 00:40:50 plus
        ' 00:30:20 gives 70 seconds, so 00:71:10, then 01:11:10.
        If S >= 60 Then
            M = M + 1
            S = S - 60
        End If

        If M >= 60 Then
            H = H + 1
            M = M - 60
        End If

        Return Pad0(H, 2) & ":" & Pad0(M, 2) & ":" & Pad0(S, 2)
    End Function

    Public Function toNum(ByVal num As Object) As Decimal
        Try
            ' Int rounds down, so 2.9 gives 2 and -2.5 gives -3; input that Int or CDec cannot
            ' convert gives 0.
            Return CDec(Int(num))
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function isNum(ByVal num As Object) As Decimal
        Try
            Dim iTemp As Integer = CInt(Int(num))
            ' Returns -1, the Visual Basic True value, when the floored input fits an Integer, and
            ' 0 otherwise.
            Return -1
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function isCapitalChar(ByRef Chr As Char)
        If strCapitalChars.IndexOf(Chr) < 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    Public Function PrevInstance() As Boolean
        ' Counts the processes that share this program's process name; the count includes this
        ' process, so more than one means another copy is running.
        If System.Diagnostics.Process.GetProcessesByName( _
          System.Diagnostics.Process.GetCurrentProcess.ProcessName).Length > 1 Then
            Return True
        Else
            Return False
        End If
    End Function
End Module
End Namespace
