''' <summary>
''' Checks the window's own controls on a FrmNotes that OpenNotes opens over an empty notes folder,
''' each test driving one control the way the user does and reading the result. Scrolling TBar to 60
''' must give an opacity of 0.6, and ChkTop starts checked with TopMost following its state. The
''' About item must show the version OpenNotes saved in the registry, with OK hiding that form, and
''' the register item must show FrmExpiration.
''' </summary>
Public Class WindowTests

    <Fact>
    Public Sub TheFaderSetsTheWindowsOpacity()
        Using frm As FrmNotes = OpenNotes()
            Assert.True(frm.TBar.Enabled)
            frm.TBar.Value = 60
            Raise(frm.TBar, "OnScroll", EventArgs.Empty)
            Assert.Equal(0.6, frm.Opacity, 2)
        End Using
    End Sub

    <Fact>
    Public Sub TheWindowStaysOnTopWhileTheBoxIsChecked()
        Using frm As FrmNotes = OpenNotes()
            Assert.True(frm.TopMost)
            frm.ChkTop.Checked = False
            Assert.False(frm.TopMost)
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionFromTheRegistryAndOkHidesIt()
        Using frm As FrmNotes = OpenNotes()
            frm.MnuHelpAbout.PerformClick()
            Using about As FrmAbout = Application.OpenForms.OfType(Of FrmAbout)().Single()
                Assert.StartsWith("Note Central Version 2.5.1" + ControlChars.NewLine, about.LblAbout.Text)
                about.BtnOK.PerformClick()
                Assert.False(about.Visible)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub RegisterOpensThePurchaseForm()
        Using frm As FrmNotes = OpenNotes()
            frm.MnuHelpRegister.PerformClick()
            Using purchase As FrmExpiration = Application.OpenForms.OfType(Of FrmExpiration)().Single()
                Assert.True(purchase.Visible)
            End Using
        End Using
    End Sub

End Class
