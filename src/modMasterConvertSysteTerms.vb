Namespace SimuTukuReru
Module modMasterConvertSysteTerms
    Private LastIndex As Integer


    ''' <summary>
    ''' Reads the file line by line and trims each line. Line n of the file, counting from 0,
    ''' becomes entry n of MasterConvertSysteTerms.
    ''' </summary>
    Public Sub MasterConvertSysteTerms_FileToArray(ByRef sFilePath As String) 'Hàm chuyển đổi File data thành 1 mảng

        ' Uses fixed file number 1, so no other file may be open under that number while this
        ' runs.
        FileOpen(1, sFilePath, OpenMode.Input)

        Dim i As Integer

        i = 0

        Do While Not EOF(1)
            ' The array starts with indices 0 to 300, so the file can hold at most 301 lines.
            MasterConvertSysteTerms(i) = Trim(LineInput(1))
            LastIndex = i
            i = i + 1
        Loop

        FileClose(1)

        ' Shrinks the array so its upper bound is the last line read. For example, 91 lines give
        ' indices 0 to 90. An empty file leaves LastIndex at its earlier value, which is 0 on the
        ' first call.
        ReDim Preserve MasterConvertSysteTerms(LastIndex)
    End Sub

    ''' <summary>
    ''' The MCST_ constants below are 0-based line positions in the file, so MCST_HP = 3 reads the
    ''' fourth line. Skipped numbers such as 17 to 20 are lines with no name here.
    ''' </summary>
    Public MasterConvertSysteTerms() As String = New String(300) {} 'Mảng chứa các giá trị của các tiêu đề trên SysteTerms

    '     Begin Tiêu Đè Ở Panel left
    'Class Display
    Public Const MCST_Equipment As Integer = 0 'Trang bị
    Public Const MCST_LV As Integer = 1 'Cấp độ 
    Public Const MCST_Experience As Integer = 2 'Kinh nghiệm
    Public Const MCST_HP As Integer = 3 'Sinh lực
    Public Const MCST_MP As Integer = 4 ' Ma lực
    Public Const MCST_Powor As Integer = 5 'Sức mạnh
    Public Const MCST_MagicPowor As Integer = 6 'Ma lực
    Public Const MCST_Guard As Integer = 7 ' Phòng thủ
    Public Const MCST_MagicGuard As Integer = 8 'Phòng pháp
    Public Const MCST_Instantaneous As Integer = 9 'Tốc độ
    Public Const MCST_Tecnic As Integer = 10 'Tài năng
    Public Const MCST_Reflexes As Integer = 11 ' Phản xạ
    Public Const MCST_Charm As Integer = 12 ' Dáng vẻ
    Public Const MCST_Sally As Integer = 13 'xuất kích
    Public Const MCST_MovingRange As Integer = 14 ' Độ sping
    Public Const MCST_Round As Integer = 15 ' Lượt
    Public Const MCST_MaxRound As Integer = 16 ' Tổng số lượt

    ' End Tiêu Đè Ở Panel left


    ' Master MukaeUnit
    Public Const MCST_UnitName As Integer = 21 'Tên của dơn vị
    Public Const MCST_Unit As Integer = 22 'Số lượng
    Public Const MCST_UnitType As Integer = 23 ' Loại đơn vị 
    Public Const MCST_UnitAbleToSally As Integer = 24 ' Gửi Đi?
    Public Const MCST_SumOfSlected As Integer = 25
    Public Const MCST_MaxUnitAbleToSally As Integer = 26 ' Tổng số lượng có thể xuất kích

    'Class Personal Data
    Public Const MCST_Position As Integer = 31 'Vị trí
    Public Const MCST_Sex As Integer = 32 'Giới tính
    Public Const MCST_Health As Integer = 33 'Sức khoẻ
    Public Const MCST_Job As Integer = 34 ' Nghề nghiệp


    'Scrip UnitProperties
    Public Const MCST_AttributionMatterAttack As Integer = 39
    Public Const MCST_AttributionMatterGuard As Integer = 40
    Public Const MCST_AttributionMagicAttack As Integer = 41
    Public Const MCST_AttributionMagicGuard As Integer = 42
    Public Const MCST_ValluHPRecovery As Integer = 47
    Public Const MCST_PoworCorrectionValue As Integer = 48
    Public Const MCST_MagicPoworCorrectionValue As Integer = 49
    Public Const MCST_MPConsumption As Integer = 50
    Public Const MCST_IFF As Integer = 51

    'Scrip Various
    Public Const MCST_Note As Integer = 56
    Public Const MCST_NameMagic As Integer = 57
    Public Const MCST_NameMatterAttack As Integer = 58
    Public Const MCST_Atack As Integer = 59
    Public Const MCST_MatterAttack As Integer = 60
    Public Const MCST_MagicAttack As Integer = 61
    Public Const MCST_MagicRecovery As Integer = 62

    'Scrip First Menu
    Public Const MCST_PlayTime As Integer = 67
    Public Const MCST_EpisodeX As Integer = 68
    Public Const MCST_EpisodeTitle As Integer = 69
    Public Const MCST_PlaceSaved As Integer = 70
    Public Const MCST_MsgSaved As Integer = 71
    Public Const MCST_MsgCantLoad As Integer = 72
    Public Const MCST_Campe As Integer = 73
    Public Const MCST_Battle As Integer = 74

    'Scrip Shop
    Public Const MCST_Price As Integer = 79
    Public Const MCST_SymbolCurrency As Integer = 80

    'Dialog 
    Public Const MCST_CantSally As Integer = 85
    Public Const MCST_TurnOffCheckBoxAtList As Integer = 86
    Public Const MCST_ToManyUnit As Integer = 87
    Public Const MCST_DecreasesUnitAtList As Integer = 88
    Public Const MCST_MustSally As Integer = 89
    Public Const MCST_TurnOnAtList As Integer = 90

End Module
End Namespace
