' Keeps a list of rich-text notes stored in one folder and lets the user create, view, open,
' delete, import and relocate them. The folder path is read from the registry into StrDocPath by
' BuildList, and each action that changes files calls BuildList again so the list box matches the
' folder. Note paths are built by joining StrDocPath, the list entry and StrExt, so the stored
' folder must end with a separator. Selecting an entry copies its text to the clipboard, opening
' hands it to write.exe, and closing the form ends the whole program.
Option Explicit On 

Imports System.IO
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

Public Class FrmNotes

    ''' <summary>
    ''' Folder picker used only by GetFolderPath when notes are relocated.
    ''' </summary>
    Private WithEvents m_cBFF As New cDHBrowseForFolder
    Dim m_sMessage As String = ""
    ''' <summary>
    ''' Scratch values overwritten for each file that BuildList examines.
    ''' </summary>
    Dim StrFileName, StrExtension As String
    ''' <summary>
    ''' StrExt must be set before BuildList and the other note paths use it; the trackbar only works
    ''' when BoolEnable is True, and TopMost copies the checkbox's starting state because
    ''' CheckedChanged does not fire for it.
    ''' </summary>
    Private Sub FrmNotes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call CheckOS()
        FileList.AllowDrop = True
        StrVer = fnGetRegKey(enRegRoot.HKEY_LOCAL_MACHINE, "Software\Dorrovex\NoteCentral", "Version")
        StrExt = ".rtf"

        If BoolEnable = True Then
            TBar.Enabled = True
        Else
            LblNote.Visible = True
            TBar.Enabled = False
        End If
        BuildList()
        Me.TopMost = Me.ChkTop.Checked
        Me.Refresh()
    End Sub

    Private Sub MnuFileNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFileNew.Click
        Call AddNote()
    End Sub

    Private Sub MnuFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFileOpen.Click
        Call OpenFile()
    End Sub

    Private Sub MnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFileExit.Click
        End
    End Sub

    Private Sub OpenFile()
        ' The quotes keep a folder or note name with spaces as one argument; with no selection
        ' CStr(Nothing) gives "", so the path becomes just the folder plus ".rtf".
        Dim filename As String = """" + StrDocPath + CStr(Me.FileList.SelectedItem) + StrExt + """"
        Call Shell("write.exe " & filename, vbNormalFocus)
    End Sub

    Private Sub MnuFileDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFileDelete.Click
        Call DeleteNote()
    End Sub

    ''' <summary>
    ''' The registry is reread on every call, so a path saved by relocation takes effect here.
    ''' </summary>
    Private Sub BuildList()
        'Read all Files in the NOTES directory and Fill list.
        Dim cnt As Integer

        StrDocPath = fnGetRegKey(enRegRoot.HKEY_LOCAL_MACHINE, "Software\Dorrovex\NoteCentral", "NotePath")

        'Clear Note List
        FileList.Items.Clear()
        ' All files are fetched and filtered by extension below, for example
        ' "C:\Notes\Shopping.rtf" gives "Shopping" and ".rtf"; the plain = comparison is
        ' case-sensitive, so a ".RTF" file is not listed.
        Dim Files() As String = Directory.GetFiles(StrDocPath, "*")

        'Start Get filenames with an "rtf" extension
        On Error Resume Next
        'Adds Note Titles to the list
        For cnt = 0 To Files.Length - 1
            StrFileName = FileNameWithoutExtension(Files(cnt))
            StrExtension = GetFileExtension(Files(cnt))
            If StrExtension = ".rtf" Then FileList.Items.Add(StrFileName)
        Next
    End Sub

    Public Sub MnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHelpAbout.Click
        Dim aboutForm As New FrmAbout()
        aboutForm.TopMost = True
        aboutForm.Show()
    End Sub

    Private Sub TBar_Scroll_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBar.Scroll
        ' A trackbar value of 50 gives an opacity of 0.5.
        Me.Opacity = TBar.Value * 0.01
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' LoadFile expects rich text; if it fails, On Error Resume Next leaves the box empty, and the
    ''' file is then read line by line as plain text, so imported text files still show.
    ''' </summary>
    Private Sub FileList_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileList.SelectedIndexChanged
        Dim strResult As String
        On Error Resume Next
        Dim strNote As String = FileList.SelectedItem
        Me.TxtClipboard.Clear()
        Me.TxtClipboard.LoadFile(StrDocPath + strNote + StrExt)

        If TxtClipboard.Text = "" Then
            FileOpen(1, StrDocPath + strNote + ".rtf", OpenMode.Input, OpenAccess.Read, OpenShare.LockRead)
            strResult = LineInput(1)

            ' The loop runs at least once, joining each further line after a newline until EOF;
            ' file number 1 is also used by AddNote and is closed again below.
            Do
                strResult += vbNewLine + LineInput(1)
            Loop Until EOF(1)

            Me.TxtClipboard.Text = strResult
            FileClose(1)
        End If

        ' Selecting a note always replaces the clipboard contents with its text.
        Me.TxtClipboard.SelectAll()
        Me.TxtClipboard.Copy()
    End Sub

    Private Sub FileList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileList.DoubleClick
        Call OpenFile()
    End Sub

    Private Sub ChkTop_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkTop.CheckedChanged
        Me.TopMost = Me.ChkTop.Checked
        Me.Refresh()
    End Sub

    Private Sub LblTitle_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LblTitle.LinkClicked
        System.Diagnostics.Process.Start("http://www.dorrovex.com")
    End Sub

    Private Sub MnuHelpSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHelpSupport.Click
        Dim strTo As String = "support@dorrovex.com"
        Dim strSubject As String = "Note Central Technical Support"
        Dim strMessage As String = ""
        OpenEmail(strTo, strSubject, strMessage)
    End Sub

    ''' <summary>
    ''' The Delete key goes through the same confirmation as the menu items.
    ''' </summary>
    Private Sub FileList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FileList.KeyDown
        If e.KeyCode = Keys.Delete Then DeleteNote()
    End Sub

    ''' <summary>
    ''' Kill removes the file outright, not to the Recycle Bin, and any error, such as having no
    ''' selection, is ignored.
    ''' </summary>
    Private Sub DeleteNote()
        Dim ansSave As Long
        On Error Resume Next
        ansSave = MsgBox("Are you sure you want to delete the selected note?", vbQuestion + vbYesNo + vbSystemModal, "Delete Current Note?")

        Select Case ansSave
            Case vbYes
                Kill(StrDocPath + CStr(Me.FileList.SelectedItem) + StrExt)
                Call BuildList()
            Case vbNo

        End Select
    End Sub

    Private Sub MnuCDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCDelete.Click
        Call DeleteNote()
    End Sub

    ''' <summary>
    ''' InputBox returns "" both on Cancel and on empty input, and either one adds nothing.
    ''' </summary>
    Private Sub AddNote()
        Dim strNotePath As String
        On Error Resume Next
        Dim strNoteName As String = InputBox("Type a name for the new note.", "New Note", "", 0, 0)
        If strNoteName = "" Then Exit Sub
        strNotePath = StrDocPath + strNoteName + StrExt
        ' Append mode creates an empty file when none exists and leaves an existing note's
        ' contents untouched.
        FileOpen(1, strNotePath, OpenMode.Append, OpenAccess.Write)
        FileClose(1)
        Call BuildList()
    End Sub

    Private Sub MnuCNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCNew.Click
        Call AddNote()
    End Sub

    ''' <summary>
    ''' Handles at most 51 files per drop, indexes 0 to 50, and stops early once Count passes the
    ''' last index.
    ''' </summary>
    Private Sub FileList_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FileList.DragDrop
        Dim Count As Integer
        Dim fileName As String
        Dim droppedFiles() As String
        For Count = 0 To 50
            If e.Data.GetDataPresent(DataFormats.FileDrop) Then
                droppedFiles = e.Data.GetData(DataFormats.FileDrop)
                If Count > UBound(droppedFiles) Then Exit For
                fileName = FileNameWithoutExtension(droppedFiles(Count))
                ' A note of the same name is replaced only when the user agrees.
                If Not File.Exists(StrDocPath & fileName & ".rtf") OrElse MsgBox("A note named " + fileName + " already exists. Do you want to replace it?", vbQuestion + vbYesNo, "Replace Note?") = vbYes Then
                    FileCopy(droppedFiles(Count), StrDocPath & fileName & ".rtf")
                End If
            End If
            Call BuildList()
        Next
    End Sub

    ''' <summary>
    ''' Only file drops get the Copy effect; anything else is refused, so DragDrop is not raised for
    ''' it.
    ''' </summary>
    Private Sub FileList_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FileList.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub MnuHelpRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHelpRegister.Click
        Dim regForm As New FrmExpiration()
        regForm.Show()
        regForm.TopMost = True
    End Sub

    Public Function FileNameWithoutExtension(ByVal FullPath As String) As String
        FileNameWithoutExtension = Path.GetFileNameWithoutExtension(FullPath)
    End Function

    ''' <summary>
    ''' Path.GetExtension keeps the leading dot and returns "" for a name without one.
    ''' </summary>
    Public Function GetFileExtension(ByVal FullPath As String) As String
        GetFileExtension = Path.GetExtension(FullPath)
    End Function

    Private Sub MnuFileRelocate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuFileRelocate.Click
    
        Dim strFolder As String
        Dim ansSave As Long
        Dim FileArray() As String
        Dim cnt As Integer

        ' An empty result is treated as a cancelled dialog.
        strFolder = GetFolderPath()

        If strFolder = "" Then
            Exit Sub
        End If

        ansSave = MsgBox("Are you sure you want to move your notes to the following location?" + ControlChars.NewLine + strFolder, vbQuestion + vbYesNo, "Change Location")

        Select Case ansSave
            Case vbYes
                ' The new path is saved first, ending with a separator as the note paths built from
                ' it need, but StrDocPath still holds the old folder until BuildList rereads the
                ' registry, so the copy below reads from the old location.
                fnSaveRegKey(enRegRoot.HKEY_LOCAL_MACHINE, "Software\DorroVex\NoteCentral", "NotePath", strFolder + Path.DirectorySeparatorChar)
                ' Only files with the current extension are copied; other files stay behind.
                FileArray = Directory.GetFiles(StrDocPath, "*" + StrExt)
                For cnt = 0 To FileArray.Length - 1
                    ' Notes are copied, not moved, so the originals stay in the old folder. A
                    ' separator is added because the chosen folder may not end with one.
                    FileCopy(FileArray(cnt), strFolder + "\" + FileNameWithoutExtension(FileArray(cnt)) + ".rtf")
                Next

                ' StrDocPath still names the old folder here, so the message shows both locations.
                MsgBox("The location of of your documents has been changed from " + StrDocPath + " to " + strFolder + ".")
                ' BuildList now reads the new path, so the list shows the copied notes.
                BuildList()
            Case vbNo

        End Select
    End Sub

    ''' <summary>
    ''' Returns whatever BrowseForFolder returns; the caller treats an empty string as a cancel.
    ''' </summary>
    Private Function GetFolderPath() As String
        Dim eTypeOfBrowse As cDHBrowseForFolder.BROWSE_TYPE
        Dim eTopFolder As cDHBrowseForFolder.FOLDER_TYPE

        eTypeOfBrowse = cDHBrowseForFolder.BROWSE_TYPE.BrowseForEverything
        eTopFolder = cDHBrowseForFolder.FOLDER_TYPE.CSIDL_DESKTOP
        m_sMessage = "Browse to the folder that you wish to move your notes to."
        With m_cBFF
            .StartDir = "C:\Program Files\Note Central\Notes"

            'Display the dialog.
            GetFolderPath = .BrowseForFolder(Me.Handle.ToInt32, m_sMessage, eTypeOfBrowse, eTopFolder)
        End With

    End Function

    ''' <summary>
    ''' Process.Start on a folder path opens it in the shell's file browser.
    ''' </summary>
    Private Sub MnuCExplore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCExplore.Click
        System.Diagnostics.Process.Start(StrDocPath)
    End Sub

    ''' <summary>
    ''' End stops the application at once, so any other forms that are open close with it.
    ''' </summary>
    Private Sub CloseForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        End
    End Sub
End Class
