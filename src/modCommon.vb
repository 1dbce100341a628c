''' <summary>
''' Holds program-wide shared state: a Win32 ShellExecute import, path and credential strings, run
''' and hotkey flags, delay settings, event counters, and two sets of identically shaped event
''' arrays. Because this is a Module, every member is shared and reachable from any form without
''' qualification, so values last for the whole process and any writer affects every reader. Nothing
''' here enforces an order of calls, so callers must assign fields or ReDim arrays before relying on
''' them.
''' </summary>
Module modCommon


    ''' <summary>
    ''' Declare binds the ANSI entry point, so String arguments are marshalled as ANSI text; the
    ''' Int32 result is greater than 32 on success under the Win32 contract.
    ''' </summary>
    Public Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Int32, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Int32) As Int32

    Public desktopPath As String = ""
    Public filelSystem As String = ""
    Public connectID As String = ""
    Public userPWD As String = ""
    Public userName As String = ""
    Public TimerCaptureStartFlag As Boolean = False
    Public macroCancelPlayFlag As Boolean = False
    Public recordFlag As Boolean = False
    Public TimerKeyboardBreakFlag As Boolean = False
    Public TimerBreakFlag As Boolean = False
    Public strStartupPath As String = ""
    Public applicationDataPath As String = ""
    Public macroDir As String = ""
    Public loadedFile As String = ""
    Public startFlag As Boolean = False
    Public breakMacroFlag As Boolean = False
    Public hotKeyStr As String = ""
    Public hotKeySaveStr As String = ""
    Public hotKeyStrOLD As String = ""
    Public hotKeyRun As String = ""
    Public hotKeyNamedFlag As Boolean = False
    Public hotKeyRecord As Boolean = False
    Public hotKeySave As Boolean = False
    Public hotKeyDefinedFlag As Boolean = False
    Public CtrlAltShiftStr As String = ""

    Public initDelayTime As Integer = 0
    Public charDelayTime As Integer = 0

    ''' <summary>
    ''' Starts True, as does quickKeyFlag, while the other Boolean fields here start False.
    ''' </summary>
    Public keyHookOnlyFlag As Boolean = True
    Public PWDLength As Integer = 0

    Public macroEventCount As Long = 0
    Public startMacroCnt As Long = 0
    Public endMacroCnt As Long = 0

    Public fileExistFlag As Boolean = False
    Public fullVersionFlag As Boolean = False
    Public quickKeyFlag As Boolean = True
    Public successFlag As Boolean = False
    Public expiredFlag As Boolean = False
    Public trialStartFlag As Boolean = False
    ''' <summary>
    ''' With no initializer, these Date fields hold Date.MinValue until assigned, so any comparison
    ''' made before assignment treats them as the earliest representable date.
    ''' </summary>
    Public trialStartDate As Date
    Public trialEndDate As Date
    Public timeOld As Date

    Public autoLockFlag As Boolean = False
    Public lockedFlag As Boolean = False
    Public PWDReOrderFlag As Boolean = False
    Public PWDNumberedFlag As Boolean = False
    Public validPass As String = ""
    Public PWDGenerated As String = ""
    Public dictionaryLoadedFlag As Boolean = False
    ''' <summary>
    ''' The only string field here with a non-empty default.
    ''' </summary>
    Public customDictionary As String = "dictionaryUS"

    Public startHotKey As String = ""
    Public stopHotKey As String = ""
    Public breakHotKey As String = ""

    Public autoLockWaitTimeStr As String = ""
    Public autoLockWaitTime As Integer = 0

    ''' <summary>
    ''' Has no initializer, so it reads 0 until set.
    ''' </summary>
    Public qikpassFormHandle As Long

    '**********************************************************
    '
    '   Declare recordedMacro variables before play is expanded
    '
    '***********************************************************
    '*********** Recorded Macro Scripting Commands ***********
    Public recordedMacroEventType() As String
    ''' <summary>
    ''' Declared without bounds, each of these arrays is Nothing until ReDim sizes it; indexing one
    ''' earlier throws NullReferenceException, and ReDim without Preserve discards any earlier
    ''' contents.
    ''' </summary>
    Public recordedMacroMouseDownButton() As String
    Public recordedMacroMouseUpButton() As String
    Public recordedMacroMouseX() As Integer
    Public recordedMacroMouseY() As Integer
    Public recordedTimeSinceLastEvent() As Integer
    Public recordedMacroKeyDownKeyCode() As Integer
    Public recordedMacroKeyUpKeyCode() As Integer

    '**********************************************************
    '
    ' Declare Q variables before play is expanded
    '
    '***********************************************************
    '*********** Q Macro Scripting Commands ***********
    Public QMacroEventType() As String
    ''' <summary>
    ''' Same unbounded shape as the recorded arrays, so the same Nothing-until-ReDim rule applies.
    ''' </summary>
    Public QMacroMouseDownButton() As String
    Public QMacroMouseUpButton() As String
    Public QMacroMouseX() As Integer
    Public QMacroMouseY() As Integer
    Public QTimeSinceLastEvent() As Integer
    Public QMacroKeyDownKeyCode() As Integer
    Public QMacroKeyUpKeyCode() As Integer

    '*************** Q Macro Commands *******************
    Public delayTime As Integer

End Module
