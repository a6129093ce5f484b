Imports System.IO
Imports Microsoft.Win32

' The program's shared state and helpers, and its start.
Module ModMain

    ''' <summary>
    ''' Shared by the forms. StrDocPath holds the open notes folder, ending in a separator, so a
    ''' note's path is the folder plus its file name.
    ''' </summary>
    Public StrVer, StrExt, StrDocPath As String
    Public BoolEnable As Boolean

    ''' <summary>
    ''' The values equal those of RegistryHive, so a member passes straight to
    ''' RegistryKey.OpenBaseKey as its hive.
    ''' </summary>
    Public Enum enRegRoot
        HKEY_CLASSES_ROOT = &H80000000
        HKEY_CURRENT_USER = &H80000001
        HKEY_LOCAL_MACHINE = &H80000002
        HKEY_USERS = &H80000003
    End Enum

    Public Sub Main()
        ' The first start does the installer's part: a Notes folder beside the program.
        If fnGetRegKey(enRegRoot.HKEY_LOCAL_MACHINE, "Software\Dorrovex\NoteCentral", "NotePath") = "" Then
            ' The trailing separator lets callers build a note's path by plain concatenation. The
            ' settings are written only when NotePath reads empty, so a later start keeps any
            ' folder chosen since.
            Dim strNotes As String = Path.Combine(Application.StartupPath, "Notes") + Path.DirectorySeparatorChar
            Directory.CreateDirectory(strNotes)
            fnSaveRegKey(enRegRoot.HKEY_LOCAL_MACHINE, "Software\Dorrovex\NoteCentral", "NotePath", strNotes)
            fnSaveRegKey(enRegRoot.HKEY_LOCAL_MACHINE, "Software\Dorrovex\NoteCentral", "Version", Application.ProductVersion)
        End If
        ' Blocks until the main window closes.
        Application.Run(New FrmNotes)
    End Sub

    ' Returns "" where the key or the value is missing.
    Public Function fnGetRegKey(ByVal eRoot As enRegRoot, ByVal strKey As String, ByVal strValueName As String) As String
        ' OpenSubKey opens read-only and gives Nothing for a missing key. GetValue's default
        ' covers a missing value.
        Using key As RegistryKey = RegistryKey.OpenBaseKey(eRoot, RegistryView.Default).OpenSubKey(strKey)
            If key Is Nothing Then Return ""
            Return CStr(key.GetValue(strValueName, ""))
        End Using
    End Function

    Public Sub fnSaveRegKey(ByVal eRoot As enRegRoot, ByVal strKey As String, ByVal strValueName As String, ByVal strValue As String)
        ' CreateSubKey opens the key or makes it, with any missing parents, so the first save
        ' needs no setup.
        Using key As RegistryKey = RegistryKey.OpenBaseKey(eRoot, RegistryView.Default).CreateSubKey(strKey)
            key.SetValue(strValueName, strValue)
        End Using
    End Sub

    ' Transparency exists from Windows Me and 2000 on, and on other systems.
    Public Sub CheckOS()
        Dim os As OperatingSystem = Environment.OSVersion
        Select Case os.Platform
            Case PlatformID.Win32Windows
                ' For example, Win32Windows version 4.10 gives False and 4.90 gives True.
                BoolEnable = os.Version.Minor >= 90
            Case PlatformID.Win32NT
                BoolEnable = os.Version.Major >= 5
            Case Else
                BoolEnable = True
        End Select
    End Sub

    Public Sub OpenEmail(ByVal strTo As String, ByVal strSubject As String, ByVal strMessage As String)
        ' Subject and body are percent-escaped so that spaces, & or ? in them can't break the
        ' query: "a & b" becomes a%20%26%20b.
        Process.Start("mailto:" + strTo + "?subject=" + Uri.EscapeDataString(strSubject) + "&body=" + Uri.EscapeDataString(strMessage))
    End Sub

End Module
