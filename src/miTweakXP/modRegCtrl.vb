''' <summary>
''' Collects the program's Windows helpers: alpha transparency for any window, the taskbar and the
''' Start menu, the current user name, and a thin wrapper over Microsoft.Win32.Registry. The
''' transparency routines follow one sequence: read the extended style, OR in WS_EX_LAYERED, then
''' set an alpha with SetLayeredWindowAttributes, which only works once the layered bit is on.
''' Registry callers combine a RegPath constant (the subkey), a RegKey constant (the value name) and
''' a RegType that picks the hive. They then call Get_Regkey, Set_StrRegValue, Set_DWORDRegValue,
''' Create_Key or Delete_RegKey. Each wrapper opens and closes its own key, so no handle is kept
''' between calls. The public module-level fields are shared state visible across the whole program.
''' </summary>
Module modRegCtrl

    ''' <summary>
    ''' Index passed to GetWindowLong and SetWindowLong so they address the window's extended style
    ''' bits rather than its normal style.
    ''' </summary>
    Friend Const GWL_EXSTYLE As Short = -20
    ''' <summary>
    ''' Extended-style bit that makes a window layered; it must be set before
    ''' SetLayeredWindowAttributes can change the window's opacity.
    ''' </summary>
    Friend Const WS_EX_LAYERED = &H80000
    Private Const WS_EX_TRANSPARENT = &H20

    ''' <summary>
    ''' Tells SetLayeredWindowAttributes to apply the bAlpha argument; without the color-key flag
    ''' the crKey argument is ignored, which is why the callers pass 0 for it.
    ''' </summary>
    Friend Const LWA_ALPHA = &H2

    Public Const Version_Number = "2.3.3 R/2"
    Public LastLogonTheme As String
    Public AppPath As String 'Will load the new Registry path for application
    Public IOPageLimit As Long
    ''' <summary>
    ''' Filled in place by GlobalMemoryStatus, which takes the structure ByRef.
    ''' </summary>
    Public memoryInfo As MEMORYSTATUS
    Public isAdmin As Boolean
    Public isGuest As Boolean

    'Use to Turn on or off the transparent titlebar
    Friend Declare Function SetLayeredWindowAttributes Lib "user32" (ByVal hWnd As Integer, ByVal crKey As Byte, ByVal bAlpha As Byte, ByVal dwFlags As Integer) As Integer
    ''' <summary>
    ''' The Alias binds to the ANSI export of the function.
    ''' </summary>
    Friend Declare Function GetWindowLong Lib "user32" Alias "GetWindowLongA" (ByVal hWnd As Integer, ByVal nIndex As Integer) As Integer
    Friend Declare Function SetWindowLong Lib "user32" Alias "SetWindowLongA" (ByVal hWnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    ''' <summary>
    ''' Either argument may be vbNullString to mean "match any"; the MarshalAs attributes pass both
    ''' as ANSI strings to match the A export.
    ''' </summary>
    Public Declare Function FindWindow Lib "user32" Alias "FindWindowA" (<MarshalAs(UnmanagedType.LPStr)> ByVal lpClassName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpWindowName As String) As Integer
    Public Declare Sub GlobalMemoryStatus Lib "kernel32" (ByRef lpBuffer As MEMORYSTATUS)
    ''' <summary>
    ''' Imported by ordinal through the Alias rather than by an exported name.
    ''' </summary>
    Public Declare Function SHShutDownDialog Lib "shell32" Alias "#60" (ByVal lType As Long) As Long


    ''' <summary>
    ''' Applies alpha transparency to any window handle. bLevel 0 is fully transparent and 255 fully
    ''' opaque, so 128 draws the window at about half opacity; a zero handle is ignored.
    ''' </summary>
    Public Sub SetTransparent(ByVal bLevel As Byte, ByVal lhWnd As Integer)
        Dim lRet As Integer
        ' Make sure we actually have a window
        If lhWnd = 0 Then Exit Sub
        ' Reads the current extended style so that OR-ing in WS_EX_LAYERED keeps every existing
        ' bit; writing WS_EX_LAYERED alone would clear the window's other extended styles.
        lRet = GetWindowLong(lhWnd, GWL_EXSTYLE)
        ' Set layer
        Call SetWindowLong(lhWnd, GWL_EXSTYLE, lRet Or WS_EX_LAYERED)
        ' Set the transparency level
        Call SetLayeredWindowAttributes(lhWnd, 0, bLevel, LWA_ALPHA)
    End Sub

    ''' <summary>
    ''' Runs the same three steps as SetTransparent on the taskbar, which it finds by window class;
    ''' if no such window exists, the call does nothing.
    ''' </summary>
    Public Sub MakeTaskbarTransparent(ByVal bLevel As Byte)
        Dim lRet As Integer
        Dim lhWnd As Integer
        Dim lpClass As String
        Dim lpCaption As String

        ' Find the taskbar window
        lpClass = "Shell_TrayWnd"
        ' A null caption lets FindWindow match the first top-level window of that class, whatever
        ' its title.
        lpCaption = vbNullString
        lhWnd = FindWindow(lpClass, lpCaption)

        If lhWnd = 0 Then
            Exit Sub
        Else
            ' Find out the extended style
            lRet = GetWindowLong(lhWnd, GWL_EXSTYLE)

            ' Set the style to make it transparent
            Call SetWindowLong(lhWnd, GWL_EXSTYLE, lRet Or WS_EX_LAYERED)

            ' Set the level of transparency
            Call SetLayeredWindowAttributes(lhWnd, 0, bLevel, LWA_ALPHA)
        End If
    End Sub

    ''' <summary>
    ''' Finds the Start menu by its window title rather than by class, then layers it the same way;
    ''' it does nothing when no top-level window has that caption.
    ''' </summary>
    Public Sub MakeMenuTransparent(ByVal bLevel As Byte)
        Dim lRet As Integer
        Dim lhWnd As Integer
        Dim lpClass As String
        Dim lpCaption As String

        ' Find the Start Window
        lpClass = vbNullString
        ' Only a top-level window whose title is this text is matched, whatever its class.
        lpCaption = "Start Menu"
        lhWnd = FindWindow(lpClass, lpCaption)

        If lhWnd = 0 Then
            Exit Sub
        Else
            ' Find out the extended style
            lRet = GetWindowLong(lhWnd, GWL_EXSTYLE)

            ' Set the style to make it transparent
            Call SetWindowLong(lhWnd, GWL_EXSTYLE, lRet Or WS_EX_LAYERED)

            ' Set the level of transparency
            Call SetLayeredWindowAttributes(lhWnd, 0, bLevel, LWA_ALPHA)
        End If
    End Sub

    ''' <summary>
    ''' Subkey paths relative to a hive. The hive comes from the RegType the caller passes, so each
    ''' path must be paired with the hive it lives in. Several settings share one subkey and differ
    ''' only in the value name taken from RegKey. Casing such as SOFTWARE versus Software does not
    ''' matter, because registry key names are case-insensitive.
    ''' </summary>
    Public Class RegPath
        ''' <summary>
        ''' Starts at .DEFAULT, so it only resolves under the Users hive (RegType.LOCAL_USERS).
        ''' </summary>
        Public Const LoginTheme As String = ".DEFAULT\Software\Microsoft\Windows\CurrentVersion\ThemeManager"
        Public Const ForceExit As String = "Control Panel\Desktop"
        Public Const StartMenuTOut As String = "Control Panel\Desktop"
        Public Const HelpTweak As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
        Public Const HideDoc As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
        Public Const TaskFlash As String = "Control Panel\Desktop"
        Public Const EndTaskTOut As String = "Control Panel\Desktop"
        Public Const IEPic As String = "Software\Microsoft\Internet Explorer\Toolbar"
        Public Const IETitle As String = "Software\Microsoft\Internet Explorer\Main"
        Public Const ClearTypedURL As String = "Software\Microsoft\Internet Explorer\TypedURLs"
        Public Const NoRDocs As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
        Public Const NoChangeStartMenu As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
        Public Const NoFileType As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\Explorer"
        Public Const ClearRDocs As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
        Public Const RecycleBin As String = "Software\Microsoft\Windows\ShellNoRoam\MUICache"
        Public Const CDR As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
        Public Const MouseSnap As String = "Control Panel\Mouse"
        Public Const RightClick As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
        Public Const ThumbNail As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced"
        Public Const LowDisc As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
        ''' <summary>
        ''' The Winlogon and System\CurrentControlSet paths live under the machine hive, so they are
        ''' read and written with RegType.LOCAL_MACHINE.
        ''' </summary>
        Public Const NoLastLogon As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon"
        Public Const AutoPlayCD As String = "System\CurrentControlSet\Services\Cdrom"
        Public Const LoginText As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon"
        Public Const AutoReboot As String = "SYSTEM\CurrentControlSet\Control\CrashControl"
        Public Const MP3Rip As String = "SOFTWARE\Microsoft\MediaPlayer\Settings\MP3Encoding"
        Public Const OwnReg As String = "Software\Microsoft\Windows NT\CurrentVersion"
        Public Const LTheme As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon"
        Public Const DisPaging As String = "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management"
        Public Const ClearPageExit As String = "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management"
        Public Const ScnTOut As String = "SYSTEM\CurrentControlSet\Control\Session Manager"
        Public Const CPUPrior As String = "System\CurrentControlSet\Control\PriorityControl"
        Public Const L2Cache As String = "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management"
        Public Const DiskAlloc As String = "SYSTEM\CurrentControlSet\Control\FileSystem"
        Public Const IOPageLimit As String = "SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management"
    End Class

    ''' <summary>
    ''' Registry value names, each matched to the RegPath constant with the same prefix. For
    ''' example, a setting is read as Get_Regkey(type, RegPath.ForceExit, RegKey.ForceExit_Key).
    ''' Some paths carry several values with numbered suffixes, such as MP3Rip with the four
    ''' MP3Ript_Key constants.
    ''' </summary>
    Public Class RegKey

        Public Const EULA_Key As String = "AppClass"
        Public Const LoginTheme_Key As String = "ColorName"
        Public Const LoginText_Key1 As String = "LegalNoticeCaption"
        Public Const LoginText_Key2 As String = "LegalNoticeText"
        Public Const ForceExit_Key As String = "AutoEndTasks"
        Public Const EndTaskTOut_Key1 As String = "HungAppTimeout"
        Public Const StartMenuTOut_Key As String = "MenuShowDelay"
        Public Const OwnReg_Name As String = "RegisteredOwner"
        Public Const OwnReg_Org As String = "RegisteredOrganization"
        Public Const IEPic_Key As String = "BackBitmapIE5"
        Public Const IETitle_Key As String = "Window Title"
        Public Const LTheme_Key As String = "UIHost"
        Public Const MouseSnap_Key As String = "SnapToDefaultButton"
        Public Const NoLastLogon_Key As String = "DontDisplayLastUserName"
        Public Const UDMA_Key As String = "EnableUDMA66"
        Public Const AutoReboot_Key As String = "AutoReboot"
        Public Const AutoPlayCD_Key As String = "Autorun"
        Public Const HelpTweak_Key As String = "NoSMHelp"
        Public Const HideDoc_Key As String = "NoRecentDocsMenu"
        Public Const MP3Ript_Key1 As String = "LowRate"
        Public Const MP3Ript_Key2 As String = "MediumRate"
        Public Const MP3Ript_Key3 As String = "MediumHighRate"
        Public Const MP3Ript_Key4 As String = "HighRate"
        Public Const TaskFlash_Key As String = "ForegroundFlashCount"
        Public Const TaskFlash_Key1 As String = "ForegroundLockTimeout"
        Public Const ClearRDocs_Key As String = "ClearRecentDocsOnExit"
        Public Const NoRDocs_Key As String = "NoRecentDocsHistory"
        Public Const Dispaging_key As String = "DisablePagingExecutive"
        Public Const ScnTOut_Key As String = "AutoChkTimeOut"
        Public Const ClearPageExit_Key As String = "ClearPageFileAtShutdown"
        Public Const CPUPrior_Key As String = "Win32PrioritySeparation"
        ''' <summary>
        ''' This value name contains backslashes and a comma; registry value names may include them,
        ''' unlike subkey names, so it is passed whole to GetValue or SetValue.
        ''' </summary>
        Public Const RecycleBin_Key As String = "@C:\WINDOWS\system32\SHELL32.dll,-8964"
        Public Const CDR_Key As String = "NoCDBurning"
        Public Const RightClick_Key As String = "NoViewContextMenu"
        Public Const L2Cache_Key As String = "SecondLevelDataCache"
        Public Const ThumbNail_Key As String = "DisableThumbnailCache"
        Public Const DiskAlloc_Key As String = "ContigFileAllocSize"
        Public Const LowDisc_Key As String = "NoLowDiskSpaceChecks"
        Public Const IOPageLimit_Key As String = "IoPageLockLimit"
        Public Const NoChangeStartMenu_Key As String = "NoChangeStartMenu"
        Public Const NoFileType_Key As String = "NoFileAssociate"
    End Class

    ''' <summary>
    ''' The hive that each registry function below opens.
    ''' </summary>
    Public Enum RegType
        ''' <summary>
        ''' Values start at 1, so zero or any number above 3 matches no Select Case branch in the
        ''' functions below.
        ''' </summary>
        LOCAL_MACHINE = 1
        CURRENT_USER = 2
        LOCAL_USERS = 3
    End Enum

    ''' <summary>
    ''' Mirrors, field by field and in order, the native structure that GlobalMemoryStatus fills,
    ''' with each field a 32-bit Integer.
    ''' </summary>
    Public Structure MEMORYSTATUS
        Dim dwLength As Integer
        Dim dwMemoryLoad As Integer
        Dim dwTotalPhys As Integer
        Dim dwAvailPhys As Integer
        Dim dwTotalPageFile As Integer
        Dim dwAvailPageFile As Integer
        Dim dwTotalVirtual As Integer
        Dim dwAvailVirtual As Integer
    End Structure

    ''' <summary>
    ''' The name is written into the caller's ANSI buffer, and nSize is the buffer length going in
    ''' and the written length coming out.
    ''' </summary>
    Private Declare Function GetUserName Lib "advapi32.dll" Alias "GetUserNameA" (ByVal lpBuffer As String, ByRef nSize As Integer) As Integer

    Private Declare Function GetCurrentThreadId Lib "kernel32" () As Integer
    Private Declare Function GetCurrentProcessId Lib "kernel32" () As Integer

    'Get the username from Windows
    Public Function UserName() As String
        Dim lpBuff As String
        Dim nSize As Integer

        lpBuff = Space(255)
        nSize = Len(lpBuff)
        GetUserName(lpBuff, nSize)
        UserName = Left$(lpBuff, nSize - 1)
    End Function

    'Use to get information from Registry
    Public Function Get_Regkey(ByVal WhichType As RegType, ByVal RegPath As String, ByVal R_RegKey As String) As String
        Dim GetKey_Answer As String
        Dim RegHandle As Microsoft.Win32.RegistryKey
        Select Case WhichType
            Case RegType.LOCAL_MACHINE
                RegHandle = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(RegPath)
            Case RegType.CURRENT_USER
                RegHandle = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RegPath)
            Case RegType.LOCAL_USERS
                RegHandle = Microsoft.Win32.Registry.Users.OpenSubKey(RegPath)
        End Select
        ' OpenSubKey gives Nothing for a missing path; returning here keeps Close from being
        ' called on Nothing.
        If RegHandle Is Nothing Then Return "None"
        ' Convert.ToString turns a DWORD into its decimal text, so a stored 400 comes back as
        ' "400"; "None" is the default GetValue returns when the name is missing.
        GetKey_Answer = Convert.ToString(RegHandle.GetValue(R_RegKey, "None"))
        RegHandle.Close()
        Return GetKey_Answer

    End Function

    'Use to get the registry name in an array
    Public Function Get_RegArrNames(ByVal a_Type As RegType, ByVal a_regpath As String)
        Dim tempRegHandle As Microsoft.Win32.RegistryKey
        Dim tempsave As String()
        Select Case a_Type
            Case RegType.CURRENT_USER
                tempRegHandle = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(a_regpath)
                tempsave = tempRegHandle.GetValueNames()
            Case RegType.LOCAL_MACHINE
                tempRegHandle = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(a_regpath)
                tempsave = tempRegHandle.GetSubKeyNames()
            Case RegType.LOCAL_USERS
                tempRegHandle = Microsoft.Win32.Registry.Users.OpenSubKey(a_regpath)
                tempsave = tempRegHandle.GetValueNames()
        End Select

        tempRegHandle.Close()
        Return tempsave
    End Function

    'Use to create registry 
    Public Function Create_Key(ByVal c_whichType As RegType, ByVal c_RegPath As String)
        Dim tempRegHandle As Microsoft.Win32.RegistryKey

        Select Case c_whichType
            Case RegType.LOCAL_MACHINE
                tempRegHandle = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(c_RegPath)
            Case RegType.CURRENT_USER
                tempRegHandle = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(c_RegPath)
            Case RegType.LOCAL_USERS
                tempRegHandle = Microsoft.Win32.Registry.Users.CreateSubKey(c_RegPath)
        End Select

        tempRegHandle.Close()

    End Function

    'Use to set value on string
    Public Function Set_StrRegValue(ByVal s_Type As RegType, ByVal s_Path As String, ByVal s_Name As String, ByVal s_Value As String)
        Dim tempRegHandle As Microsoft.Win32.RegistryKey

        Select Case s_Type
            Case RegType.LOCAL_MACHINE
                tempRegHandle = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(s_Path, True)
                tempRegHandle.SetValue(s_Name, s_Value)
            Case RegType.CURRENT_USER
                tempRegHandle = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(s_Path, True)
                tempRegHandle.SetValue(s_Name, s_Value)
            Case RegType.LOCAL_USERS
                tempRegHandle = Microsoft.Win32.Registry.Users.OpenSubKey(s_Path, True)
                tempRegHandle.SetValue(s_Name, s_Value)
        End Select

        tempRegHandle.Close()

    End Function

    'Use to set value on dword
    Public Function Set_DWORDRegValue(ByVal w_Type As RegType, ByVal w_Path As String, ByVal w_Name As String, ByVal w_Value As Integer)
        Dim tempRegHandle As Microsoft.Win32.RegistryKey

        Select Case w_Type
            Case RegType.LOCAL_MACHINE
                tempRegHandle = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(w_Path, True)
                tempRegHandle.SetValue(w_Name, w_Value)
            Case RegType.CURRENT_USER
                tempRegHandle = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(w_Path, True)
                tempRegHandle.SetValue(w_Name, w_Value)
            Case RegType.LOCAL_USERS
                tempRegHandle = Microsoft.Win32.Registry.Users.OpenSubKey(w_Path, True)
                tempRegHandle.SetValue(w_Name, w_Value)
        End Select

        tempRegHandle.Close()
    End Function

    'Use to delete the registry key
    Public Function Delete_RegKey(ByVal d_Type As RegType, ByVal d_Path As String)

        Select Case d_Type
            Case RegType.LOCAL_MACHINE
                Microsoft.Win32.Registry.LocalMachine.DeleteSubKey(d_Path)
            Case RegType.CURRENT_USER
                Microsoft.Win32.Registry.CurrentUser.DeleteSubKey(d_Path)
            Case RegType.LOCAL_USERS
                Microsoft.Win32.Registry.Users.DeleteSubKey(d_Path)
        End Select

    End Function

End Module
