''' <summary>
''' About box whose label text is built each time the form loads.
''' </summary>
Public Class FrmAbout
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub FrmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Three lines joined with ControlChars.NewLine, with the value of StrVer placed right
        ' after the product name.
        LblAbout.Text = "Note Central Version " & StrVer & ControlChars.NewLine & _
                        "Copyright 2003 Jane Sample" & ControlChars.NewLine & _
                        "Example Software Inc."
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Hiding rather than closing keeps this form instance alive, so it can be shown again.
        Me.Hide()
    End Sub

    Private Sub LinkUrl_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkUrl.LinkClicked
        ' The link's own text is handed to the shell, which opens it with its associated program.
        Process.Start(LinkUrl.Text)
    End Sub

    Private Sub PicSnappy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicSnappy.Click
        ' A fixed web address, opened the same way as the link.
        Process.Start("http://www.classifieds.example")
    End Sub

    Private Sub PicTwin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicTwin.Click
        Process.Start("http://www.lookalike.example")
    End Sub

End Class
