Imports Microsoft.Win32

''' <summary>
''' Drives FrmNotes as a user would, mostly on temporary notes folders made by OpenNotes, and checks
''' the files, the registry and the list.
''' </summary>
Public Class NoteTests

    <Fact>
    Public Sub FirstStartSavesANotesFolderAndOpensTheWindowOnIt()
        ' Removing NotePath makes Main take its first-start branch. DeleteValue with False doesn't
        ' throw when the value is already gone.
        Registry.LocalMachine.CreateSubKey(KeyName).DeleteValue("NotePath", False)
        Dim shownOn As String = Nothing
        ' Application.Run blocks until the window closes. A timer on the message loop records
        ' StrDocPath while the window shows, then disposes the window so that Main returns.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               Dim frm As FrmNotes = Application.OpenForms.OfType(Of FrmNotes)().Single()
                               If frm.Visible Then shownOn = StrDocPath
                               frm.Dispose()
                           End Sub
        t.Start()
        ModMain.Main()

        Dim notePath As String = fnGetRegKey(enRegRoot.HKEY_LOCAL_MACHINE, KeyName, "NotePath")
        Assert.Equal(Path.Combine(Application.StartupPath, "Notes") + Path.DirectorySeparatorChar, notePath)
        Assert.True(Directory.Exists(notePath))
        ' Application.ProductVersion comes from the assembly's version info, which is what this
        ' reads back.
        Assert.Equal(FileVersionInfo.GetVersionInfo(GetType(FrmNotes).Assembly.Location).ProductVersion, fnGetRegKey(enRegRoot.HKEY_LOCAL_MACHINE, KeyName, "Version"))
        Assert.Equal(notePath, shownOn)
    End Sub

    <Fact>
    Public Sub TheListHoldsOnlyTheRtfNotesByName()
        ' The filter matches the exact lowercase .rtf ending: readme.txt, old.rtf.bak and
        ' Shout.RTF stay out, and the listed names lose the extension.
        Using frm As FrmNotes = OpenNotes("Shopping.rtf", "Ideas.rtf", "readme.txt", "old.rtf.bak", "Shout.RTF")
            Assert.Equal({"Ideas", "Shopping"}, ListedNotes(frm))
        End Using
    End Sub

    <Fact>
    Public Sub SelectingANoteShowsItsTextAndCopiesIt()
        Using frm As FrmNotes = OpenNotes("Shopping.rtf")
            ' Setting SelectedItem raises the selection change. The RTF written by WriteNote shows
            ' as plain text, with its bold group reduced to the file name.
            frm.FileList.SelectedItem = "Shopping"
            Assert.Equal("Text of Shopping.rtf", frm.TxtClipboard.Text)
            Assert.Equal("Text of Shopping.rtf", Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub NewMakesAnEmptyNoteOfTheGivenNameAndAnEmptyNameNone()
        Using frm As FrmNotes = OpenNotes()
            ' The answer is queued before the click because PerformClick doesn't return until the
            ' modal name dialog closes.
            Answer(Type("Groceries"))
            frm.MnuFileNew.PerformClick()
            ' Zero bytes: New makes an empty file with no RTF content.
            Assert.Equal(0, New FileInfo(StrDocPath + "Groceries.rtf").Length)
            Assert.Equal({"Groceries"}, ListedNotes(frm))

            Answer(Type(""))
            frm.MnuCNew.PerformClick()
            Assert.Single(Directory.GetFiles(StrDocPath))
        End Using
    End Sub

    <Fact>
    Public Sub OpenHandsTheQuotedNotePathToWrite()
        Dim bin As String = NewFolder()
        ' A fake write.exe on PATH records its first argument. Writing to .tmp and then renaming
        ' makes the .out file appear whole, so the poll never reads it half-written.
        File.WriteAllText(bin + "write.exe", "#!/bin/sh" + vbLf + "echo ""$1"" > ""$0.tmp"" && mv ""$0.tmp"" ""$0.out""" + vbLf)
        Process.Start("chmod", "+x " + bin + "write.exe").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", bin + Path.PathSeparator + Environment.GetEnvironmentVariable("PATH"))
        Using frm As FrmNotes = OpenNotes("My list.rtf")
            frm.FileList.SelectedItem = "My list"
            frm.MnuFileOpen.PerformClick()
            ' The program is started without waiting, so the test polls for up to 100 × 100 ms.
            For i As Integer = 1 To 100
                If File.Exists(bin + "write.exe.out") Then Exit For
                Threading.Thread.Sleep(100)
            Next
            ' The space in the name must not split the argument: $1 holds the full path, and echo
            ' adds the line feed.
            Assert.Equal(StrDocPath + "My list.rtf" + vbLf, File.ReadAllText(bin + "write.exe.out"))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedNoteOnYesOnly()
        Using frm As FrmNotes = OpenNotes("Keep.rtf", "Drop.rtf")
            frm.FileList.SelectedItem = "Keep"
            Answer(Reply(DialogResult.No))
            ' OnKeyDown raises KeyDown as the Delete key would. Answering No leaves both notes.
            Raise(frm.FileList, "OnKeyDown", New KeyEventArgs(Keys.Delete))
            Assert.Equal({"Drop", "Keep"}, ListedNotes(frm))

            frm.FileList.SelectedItem = "Drop"
            Answer(Reply(DialogResult.Yes))
            frm.MnuFileDelete.PerformClick()
            Assert.Equal({"Keep.rtf"}, Directory.GetFiles(StrDocPath).Select(Function(f) Path.GetFileName(f)))
            Assert.Equal({"Keep"}, ListedNotes(frm))
        End Using
    End Sub

    <Fact>
    Public Sub DroppedFilesAreCopiedInAsNotes()
        Dim outside As String = NewFolder()
        File.WriteAllText(outside + "a.txt", "alpha")
        WriteNote(outside, "b.rtf")
        Using frm As FrmNotes = OpenNotes()
            Assert.True(frm.FileList.AllowDrop)
            ' This carries only text and no file list, so DragEnter refuses the drop.
            Dim text As New DragEventArgs(New DataObject(DataFormats.Text, "a.txt"), 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
            Raise(frm.FileList, "OnDragEnter", text)
            Assert.Equal(DragDropEffects.None, text.Effect)

            Dim files As New DragEventArgs(New DataObject(DataFormats.FileDrop, {outside + "a.txt", outside + "b.rtf"}), 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
            Raise(frm.FileList, "OnDragEnter", files)
            Assert.Equal(DragDropEffects.Copy, files.Effect)
            Raise(frm.FileList, "OnDragDrop", files)
            ' a.txt arrives as a.rtf with its bytes unchanged; the extension is replaced, not
            ' added.
            Assert.Equal("alpha", File.ReadAllText(StrDocPath + "a.rtf"))
            Assert.Equal({"a", "b"}, ListedNotes(frm))

            ' A note of the same name is replaced only on Yes.
            File.WriteAllText(outside + "a.txt", "beta")
            ' Both names now exist, so the test expects two confirmations in the dropped order: No
            ' for a, Yes for b.
            Answer(Reply(DialogResult.No), Reply(DialogResult.Yes))
            Raise(frm.FileList, "OnDragDrop", files)
            Assert.Equal("alpha", File.ReadAllText(StrDocPath + "a.rtf"))
        End Using
    End Sub

    <Fact>
    Public Sub RelocateCopiesTheNotesOnYesAndKeepsThemReachable()
        Using frm As FrmNotes = OpenNotes("Shopping.rtf", "todo.txt")
            Dim oldPath As String = StrDocPath
            ' The browser returns a folder without a trailing separator.
            Dim newNotes As String = NewFolder().TrimEnd(Path.DirectorySeparatorChar)
            ' No at the confirmation after the folder choice keeps the registry unchanged and
            ' copies nothing.
            Answer(Choose(newNotes), Reply(DialogResult.No))
            frm.MnuFileRelocate.PerformClick()
            Assert.Equal(oldPath, fnGetRegKey(enRegRoot.HKEY_LOCAL_MACHINE, KeyName, "NotePath"))
            Assert.Empty(Directory.GetFiles(newNotes))

            Answer(Choose(newNotes), Reply(DialogResult.Yes), Reply(DialogResult.OK))
            frm.MnuFileRelocate.PerformClick()
            Assert.Equal(newNotes + Path.DirectorySeparatorChar, fnGetRegKey(enRegRoot.HKEY_LOCAL_MACHINE, KeyName, "NotePath"))
            Assert.Equal({"Shopping.rtf"}, Directory.GetFiles(newNotes).Select(Function(f) Path.GetFileName(f)))
            Assert.Equal({"Shopping"}, ListedNotes(frm))
            frm.FileList.SelectedItem = "Shopping"
            Assert.Equal("Text of Shopping.rtf", frm.TxtClipboard.Text)
        End Using
    End Sub

End Class
