Imports Microsoft.Win32

Public Class NoteTests

    <Fact>
    Public Sub FirstStartSavesANotesFolderAndOpensTheWindowOnIt()
        Registry.LocalMachine.CreateSubKey(KeyName).DeleteValue("NotePath", False)
        Dim shownOn As String = Nothing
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
        Assert.Equal(FileVersionInfo.GetVersionInfo(GetType(FrmNotes).Assembly.Location).ProductVersion, fnGetRegKey(enRegRoot.HKEY_LOCAL_MACHINE, KeyName, "Version"))
        Assert.Equal(notePath, shownOn)
    End Sub

    <Fact>
    Public Sub TheListHoldsOnlyTheRtfNotesByName()
        Using frm As FrmNotes = OpenNotes("Shopping.rtf", "Ideas.rtf", "readme.txt", "old.rtf.bak", "Shout.RTF")
            Assert.Equal({"Ideas", "Shopping"}, ListedNotes(frm))
        End Using
    End Sub

    <Fact>
    Public Sub SelectingANoteShowsItsTextAndCopiesIt()
        Using frm As FrmNotes = OpenNotes("Shopping.rtf")
            frm.FileList.SelectedItem = "Shopping"
            Assert.Equal("Text of Shopping.rtf", frm.TxtClipboard.Text)
            Assert.Equal("Text of Shopping.rtf", Clipboard.GetText())
        End Using
    End Sub

End Class
