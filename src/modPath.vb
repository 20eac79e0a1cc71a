Namespace SimuTukuReru
''' <summary>
''' The folders and files of GameData beside the exe, and the data objects read from them.
''' Every PATH_ value ends with the platform's separator, so a file name is simply appended.
''' </summary>
Module modPath

    ''' <summary>
    ''' These stay Nothing until SetPath runs, and FileToHash, PlaySE and PlaySoundVoice build their
    ''' paths from them, so SetPath must be called first.
    ''' </summary>
    Public PATH_GAME_DATA, PATH_MASTER, PATH_FILE_INIT As String
    Public PATH_BGI, PATH_BGM, PATH_BUTTON, PATH_FACE, PATH_FOWORD_IMG, PATH_FUKIDASI, PATH_IMG_NAME, PATH_IMG_SYSTEM As String
    Public PATH_NARRATION, PATH_NOTE, PATH_PIECE, PATH_SE, PATH_SOUND_VOICE, PATH_SHOP_ITEM As String
    Public PATH_DRAMA_SCRIPT, PATH_SELECT_SCRIPT, PATH_CAMPE_SCRIPT, PATH_FILE_SAVED_AUTO As String
    ''' <summary>
    ''' The array holds indexes 0 to 10, but SetPath fills only 1 to 10, so a save slot's number is
    ''' its index and index 0 stays Nothing.
    ''' </summary>
    Public aryPATH_FILE_SAVED(10) As String

    Public FILE_SAVE_LOAD_SCRIPT As String
    ''' <summary>
    ''' These are bare file names. FileToHash joins the player's files to PATH_FILE_INIT.
    ''' </summary>
    Public Const FILE_SYSTEM_STATUS = "SystemStatus.txt"
    Public Const FILE_UNIT_PLAYRES = "UnitPlayres.txt"
    Public Const FILE_ITEM_C_PLAYRES = "ItemCPlayres.txt"
    Public Const FILE_ITEM_E_PLAYRES = "ItemEPlayres.txt"
    Public Const FILE_ITEM_EQUIPPED_PLAYRES = "ItemEquippedPlayres.txt"
    Public Const FILE_MONEY = "Money.txt"
    Public Const FILE_MATTER_ATTACK_PLAYRES = "MatterAttackPlayres.txt"
    Public Const FILE_MAGIC_ATTACK_PLAYRES = "MagicAttackPlayres.txt"
    Public Const FILE_MAGIC_RECOVERY_PLAYRES = "MagicRecoveryPlayres.txt"

    Public Const FONT_SIZE = "12"

    ''' <summary>
    ''' Each of these is Nothing until FileToHash builds it from its file. The Playres objects are
    ''' the player's data, which the shop and unit screens read and change in memory. The Master
    ''' objects are the full lists they are drawn from.
    ''' </summary>
    Public clsSystemInit, clsTitleScript, clsMasterConvertTerms, clsCampMsg As clsMaster
    Public clsMasterSex, clsMasterJob, clsMasterStatusAbnormality, clsMasterUnitType As clsMaster
    Public clsReadedScriptFileList As clsReadedScriptFileList2
    Public clsMasterConfVoice As clsMasterConfVoice2
    Public clsMasterConfNote, clsMasterConfNarration As clsMasterConf2
    Public clsUnitPlayres, clsUnitMaster As clsUnit2
    Public clsItemCPlayres, clsItemConsumableMaster As clsItemC
    Public clsItemEPlayres, clsItemEquippedPlayres, clsItemEquipmentMaster As clsItemE
    Public clsMoneyPlayres As clsMoney
    Public clsMatterAttack, clsMagicAttack, clsMagicRecovery As clsMagic2
    Public clsMatterAttackMaster, clsMagicAttackMaster, clsMagicRecoveryMaster As clsMagic2

    ''' <summary>
    ''' Two play sounds of their own, beside Lib_frmBGM's music: sound effects and voices.
    ''' </summary>
    Public modSoundSE As New Lib_clsSound()
    Public modSoundVoice As New Lib_clsSound()

    ''' <summary>
    ''' The folder of the joined names, made when it is not there yet.
    ''' </summary>
    Private Function Folder(ByVal ParamArray Names() As String) As String
        ' CreateDirectory makes every missing level and returns the folder as it is when it
        ' already exists. FullName makes the path absolute, and the added separator lets callers
        ' append a file name directly. For example, ("A", "Saved", "Auto") gives "A/Saved/Auto/"
        ' on a "/" platform.
        Return IO.Directory.CreateDirectory(IO.Path.Combine(Names)).FullName & IO.Path.DirectorySeparatorChar
    End Function

    Public Sub SetPath()
        ' GameData must be set first because every later folder is built inside it.
        PATH_GAME_DATA = Folder(Application.StartupPath, "GameData")
        PATH_MASTER = Folder(PATH_GAME_DATA, "Master")
        PATH_FILE_INIT = Folder(PATH_GAME_DATA, "Init")
        PATH_BGI = Folder(PATH_GAME_DATA, "BGI")
        PATH_BGM = Folder(PATH_GAME_DATA, "BGM")
        PATH_BUTTON = Folder(PATH_GAME_DATA, "Button")
        PATH_FACE = Folder(PATH_GAME_DATA, "Face")
        PATH_FOWORD_IMG = Folder(PATH_GAME_DATA, "FowordImg")
        PATH_FUKIDASI = Folder(PATH_GAME_DATA, "Fukidasi")
        PATH_IMG_NAME = Folder(PATH_GAME_DATA, "ImgName")
        PATH_IMG_SYSTEM = Folder(PATH_GAME_DATA, "ImgSystem")
        PATH_NARRATION = Folder(PATH_GAME_DATA, "Narration")
        PATH_NOTE = Folder(PATH_GAME_DATA, "Note")
        PATH_PIECE = Folder(PATH_GAME_DATA, "Piece")
        PATH_SE = Folder(PATH_GAME_DATA, "SE")
        PATH_SOUND_VOICE = Folder(PATH_GAME_DATA, "SoundVoice")
        PATH_SHOP_ITEM = Folder(PATH_GAME_DATA, "ShopItem")
        PATH_DRAMA_SCRIPT = Folder(PATH_GAME_DATA, "DramaScript")
        PATH_SELECT_SCRIPT = Folder(PATH_GAME_DATA, "SelectScript")
        PATH_CAMPE_SCRIPT = Folder(PATH_GAME_DATA, "CampeScript")
        ' One call makes both Saved and Auto when neither exists yet.
        PATH_FILE_SAVED_AUTO = Folder(PATH_GAME_DATA, "Saved", "Auto")
        For i As Integer = 1 To 10
            ' Each slot's folder is named by Pad0(i, 2) and sits under Saved beside Auto.
            aryPATH_FILE_SAVED(i) = Folder(PATH_GAME_DATA, "Saved", Pad0(i, 2))
        Next
        ' This is a file path, not a folder, so it is not passed to Folder and nothing creates it
        ' here.
        FILE_SAVE_LOAD_SCRIPT = PATH_MASTER & "SaveLoadScript.txt"
    End Sub

    ''' <summary>
    ''' Reads the settings and masters of GameData, and the player's data as a new game starts it.
    ''' </summary>
    Public Sub FileToHash()
        ' Every master's path is built from PATH_MASTER, so this only works after SetPath. Calling
        ' it again replaces every object, discarding any changes held in memory.
        clsSystemInit = New clsMaster(PATH_MASTER & "SystemInit.txt")
        clsTitleScript = New clsMaster(PATH_MASTER & "TitleScript.txt")
        clsMasterConvertTerms = New clsMaster(PATH_MASTER & "MasterConvertTerms.txt")
        clsCampMsg = New clsMaster(PATH_MASTER & "CampMsg.txt")
        clsMasterSex = New clsMaster(PATH_MASTER & "MasterSex.txt")
        clsMasterJob = New clsMaster(PATH_MASTER & "MasterJob.txt")
        clsMasterStatusAbnormality = New clsMaster(PATH_MASTER & "MasterStatusAbnormality.txt")
        clsMasterUnitType = New clsMaster(PATH_MASTER & "MasterUnitType.txt")
        clsReadedScriptFileList = New clsReadedScriptFileList2(PATH_MASTER & "ReadedScriptFileList.txt")
        clsMasterConfVoice = New clsMasterConfVoice2(PATH_MASTER & "MasterConfVoice.txt")
        clsMasterConfNote = New clsMasterConf2(PATH_MASTER & "MasterConfNote.txt")
        clsMasterConfNarration = New clsMasterConf2(PATH_MASTER & "MasterConfNarration.txt")
        clsUnitMaster = New clsUnit2(PATH_MASTER & "UnitMaster.txt")
        clsItemConsumableMaster = New clsItemC(PATH_MASTER & "ItemConsumableMaster.txt")
        clsItemEquipmentMaster = New clsItemE(PATH_MASTER & "ItemEquipmentMaster.txt")
        clsMatterAttackMaster = New clsMagic2(PATH_MASTER & "MatterAttackMaster.txt")
        clsMagicAttackMaster = New clsMagic2(PATH_MASTER & "MagicAttackMaster.txt")
        clsMagicRecoveryMaster = New clsMagic2(PATH_MASTER & "MagicRecoveryMaster.txt")

        ' The player's data is read from the Init folder rather than a save slot, so these objects
        ' start in the state the Init files give them.
        clsUnitPlayres = New clsUnit2(PATH_FILE_INIT & FILE_UNIT_PLAYRES)
        clsItemCPlayres = New clsItemC(PATH_FILE_INIT & FILE_ITEM_C_PLAYRES)
        clsItemEPlayres = New clsItemE(PATH_FILE_INIT & FILE_ITEM_E_PLAYRES)
        clsItemEquippedPlayres = New clsItemE(PATH_FILE_INIT & FILE_ITEM_EQUIPPED_PLAYRES)
        clsMoneyPlayres = New clsMoney(PATH_FILE_INIT & FILE_MONEY)
        clsMatterAttack = New clsMagic2(PATH_FILE_INIT & FILE_MATTER_ATTACK_PLAYRES)
        clsMagicAttack = New clsMagic2(PATH_FILE_INIT & FILE_MAGIC_ATTACK_PLAYRES)
        clsMagicRecovery = New clsMagic2(PATH_FILE_INIT & FILE_MAGIC_RECOVERY_PLAYRES)
    End Sub

    Public Sub PlaySE(ByVal sFile As String)
        ' A blank or all-space name plays nothing, and a field left as Nothing trims to "" as
        ' well. The name is trimmed before it is joined, so " a.wav " plays PATH_SE & "a.wav".
        If Trim(sFile) <> "" Then modSoundSE.Play(PATH_SE & Trim(sFile))
    End Sub

    Public Sub PlaySoundVoice(ByVal sFile As String)
        ' Voices follow the same blank and trim rule but are read from PATH_SOUND_VOICE and played
        ' on their own sound object.
        If Trim(sFile) <> "" Then modSoundVoice.Play(PATH_SOUND_VOICE & Trim(sFile))
    End Sub

End Module
End Namespace
