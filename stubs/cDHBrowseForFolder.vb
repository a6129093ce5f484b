' Stand-in for the outside folder browser class cDHBrowseForFolder, which can't be had here.
' It holds only what FrmNotes calls and hands the work to Windows Forms' FolderBrowserDialog.
Public Class cDHBrowseForFolder

    Public Enum BROWSE_TYPE
        BrowseForEverything
    End Enum

    Public Enum FOLDER_TYPE
        CSIDL_DESKTOP
    End Enum

    Public StartDir As String = ""

    ' Returns the chosen folder, or "" when the dialog is cancelled.
    Public Function BrowseForFolder(ByVal hwnd As Integer, ByVal sMessage As String, ByVal eBrowseType As BROWSE_TYPE, ByVal eTopFolder As FOLDER_TYPE) As String
        Using dlg As New FolderBrowserDialog
            dlg.Description = sMessage
            dlg.SelectedPath = StartDir
            If dlg.ShowDialog() <> DialogResult.OK Then Return ""
            Return dlg.SelectedPath
        End Using
    End Function

End Class
