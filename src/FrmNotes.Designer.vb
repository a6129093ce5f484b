Partial Class FrmNotes
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents MnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents MnuFileNew As System.Windows.Forms.MenuItem
    Friend WithEvents MainMenu As System.Windows.Forms.MainMenu
    Friend WithEvents MnuFileSeparator As System.Windows.Forms.MenuItem
    Friend WithEvents MnuFileOpen As System.Windows.Forms.MenuItem
    Friend WithEvents MnuFileExit As System.Windows.Forms.MenuItem
    Friend WithEvents MnuFileDelete As System.Windows.Forms.MenuItem
    Friend WithEvents MnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MnuHelpAbout As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkTop As System.Windows.Forms.CheckBox
    Friend WithEvents FileList As System.Windows.Forms.ListBox
    Friend WithEvents TBar As System.Windows.Forms.TrackBar
    Friend WithEvents LblTrans As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblTitle As System.Windows.Forms.LinkLabel
    Friend WithEvents MnuHelpSupport As System.Windows.Forms.MenuItem
    Friend WithEvents LblNote As System.Windows.Forms.Label
    Friend WithEvents TxtClipboard As System.Windows.Forms.RichTextBox
    Friend WithEvents MnuHelpRegister As System.Windows.Forms.MenuItem
    Friend WithEvents MnuFileRelocate As System.Windows.Forms.MenuItem
    Friend WithEvents MnuCDelete As System.Windows.Forms.MenuItem
    Friend WithEvents MnuCSeparator As System.Windows.Forms.MenuItem
    Friend WithEvents MnuCNew As System.Windows.Forms.MenuItem
    Friend WithEvents CMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents FldrBrowse As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MnuCExplore As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNotes))
        Me.MainMenu = New System.Windows.Forms.MainMenu(Me.components)
        Me.MnuFile = New System.Windows.Forms.MenuItem
        Me.MnuFileDelete = New System.Windows.Forms.MenuItem
        Me.MnuFileNew = New System.Windows.Forms.MenuItem
        Me.MnuFileOpen = New System.Windows.Forms.MenuItem
        Me.MnuFileRelocate = New System.Windows.Forms.MenuItem
        Me.MnuFileSeparator = New System.Windows.Forms.MenuItem
        Me.MnuFileExit = New System.Windows.Forms.MenuItem
        Me.MnuHelp = New System.Windows.Forms.MenuItem
        Me.MnuHelpAbout = New System.Windows.Forms.MenuItem
        Me.MnuHelpSupport = New System.Windows.Forms.MenuItem
        Me.MnuHelpRegister = New System.Windows.Forms.MenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LblTrans = New System.Windows.Forms.Label
        Me.TBar = New System.Windows.Forms.TrackBar
        Me.ChkTop = New System.Windows.Forms.CheckBox
        Me.FileList = New System.Windows.Forms.ListBox
        Me.CMenu = New System.Windows.Forms.ContextMenu
        Me.MnuCDelete = New System.Windows.Forms.MenuItem
        Me.MnuCSeparator = New System.Windows.Forms.MenuItem
        Me.MnuCNew = New System.Windows.Forms.MenuItem
        Me.MnuCExplore = New System.Windows.Forms.MenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LblNote = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblTitle = New System.Windows.Forms.LinkLabel
        Me.TxtClipboard = New System.Windows.Forms.RichTextBox
        Me.FldrBrowse = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox1.SuspendLayout()
        CType(Me.TBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuFile, Me.MnuHelp})
        '
        'MnuFile
        '
        Me.MnuFile.Index = 0
        Me.MnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuFileDelete, Me.MnuFileNew, Me.MnuFileOpen, Me.MnuFileRelocate, Me.MnuFileSeparator, Me.MnuFileExit})
        Me.MnuFile.Text = "&File"
        '
        'MnuFileDelete
        '
        Me.MnuFileDelete.Index = 0
        Me.MnuFileDelete.Text = "&Delete"
        '
        'MnuFileNew
        '
        Me.MnuFileNew.Index = 1
        Me.MnuFileNew.Text = "&New"
        '
        'MnuFileOpen
        '
        Me.MnuFileOpen.Index = 2
        Me.MnuFileOpen.Text = "&Open"
        '
        'MnuFileRelocate
        '
        Me.MnuFileRelocate.Index = 3
        Me.MnuFileRelocate.Text = "&Relocate"
        '
        'MnuFileSeparator
        '
        Me.MnuFileSeparator.Index = 4
        Me.MnuFileSeparator.Text = "-"
        '
        'MnuFileExit
        '
        Me.MnuFileExit.Index = 5
        Me.MnuFileExit.Text = "E&xit"
        '
        'MnuHelp
        '
        Me.MnuHelp.Index = 1
        Me.MnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuHelpAbout, Me.MnuHelpSupport, Me.MnuHelpRegister})
        Me.MnuHelp.Text = "&Help"
        '
        'MnuHelpAbout
        '
        Me.MnuHelpAbout.Index = 0
        Me.MnuHelpAbout.Text = "&About"
        '
        'MnuHelpSupport
        '
        Me.MnuHelpSupport.Index = 1
        Me.MnuHelpSupport.Text = "&Support"
        '
        'MnuHelpRegister
        '
        Me.MnuHelpRegister.Index = 2
        Me.MnuHelpRegister.Text = "&Register Note Central"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LblTrans)
        Me.GroupBox1.Controls.Add(Me.TBar)
        Me.GroupBox1.Location = New System.Drawing.Point(192, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(56, 96)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        '
        'LblTrans
        '
        Me.LblTrans.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblTrans.Location = New System.Drawing.Point(32, 16)
        Me.LblTrans.Name = "LblTrans"
        Me.LblTrans.Size = New System.Drawing.Size(8, 64)
        Me.LblTrans.TabIndex = 7
        Me.LblTrans.Tag = ""
        Me.LblTrans.Text = "FADER"
        Me.LblTrans.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TBar
        '
        Me.TBar.Location = New System.Drawing.Point(8, 8)
        Me.TBar.Maximum = 100
        Me.TBar.Minimum = 25
        Me.TBar.Name = "TBar"
        Me.TBar.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TBar.Size = New System.Drawing.Size(42, 75)
        Me.TBar.TabIndex = 6
        Me.TBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TBar.Value = 100
        '
        'ChkTop
        '
        Me.ChkTop.Checked = True
        Me.ChkTop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTop.Location = New System.Drawing.Point(8, 24)
        Me.ChkTop.Name = "ChkTop"
        Me.ChkTop.Size = New System.Drawing.Size(152, 16)
        Me.ChkTop.TabIndex = 10
        Me.ChkTop.Text = "Place thisWindow on Top"
        '
        'FileList
        '
        Me.FileList.ContextMenu = Me.CMenu
        Me.FileList.Location = New System.Drawing.Point(8, 48)
        Me.FileList.Name = "FileList"
        Me.FileList.Size = New System.Drawing.Size(168, 82)
        Me.FileList.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.FileList, "Double Click to Open Note for editing.")
        '
        'CMenu
        '
        Me.CMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuCDelete, Me.MnuCSeparator, Me.MnuCNew, Me.MnuCExplore})
        '
        'MnuCDelete
        '
        Me.MnuCDelete.Index = 0
        Me.MnuCDelete.Text = "&Delete"
        '
        'MnuCSeparator
        '
        Me.MnuCSeparator.Index = 1
        Me.MnuCSeparator.Text = "-"
        '
        'MnuCNew
        '
        Me.MnuCNew.Index = 2
        Me.MnuCNew.Text = "&New"
        '
        'MnuCExplore
        '
        Me.MnuCExplore.Index = 3
        Me.MnuCExplore.Text = "&Explorer"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'LblNote
        '
        Me.LblNote.BackColor = System.Drawing.Color.Transparent
        Me.LblNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNote.Location = New System.Drawing.Point(192, 40)
        Me.LblNote.Name = "LblNote"
        Me.LblNote.Size = New System.Drawing.Size(56, 96)
        Me.LblNote.TabIndex = 15
        Me.LblNote.Text = "This Feature Only available in WinMe, 2000, XP"
        Me.LblNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LblNote, "Transparency not available on current Operating System")
        Me.LblNote.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(216, 16)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Current Selection to Clipboard:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTitle
        '
        Me.LblTitle.BackColor = System.Drawing.Color.White
        Me.LblTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LblTitle.Location = New System.Drawing.Point(8, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(240, 16)
        Me.LblTitle.TabIndex = 14
        Me.LblTitle.TabStop = True
        Me.LblTitle.Text = "Another Free Product from DorroVex"
        Me.LblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtClipboard
        '
        Me.TxtClipboard.BackColor = System.Drawing.SystemColors.Menu
        Me.TxtClipboard.Location = New System.Drawing.Point(8, 152)
        Me.TxtClipboard.Name = "TxtClipboard"
        Me.TxtClipboard.ReadOnly = True
        Me.TxtClipboard.Size = New System.Drawing.Size(240, 72)
        Me.TxtClipboard.TabIndex = 16
        Me.TxtClipboard.Text = ""
        Me.TxtClipboard.WordWrap = False
        '
        'FrmNotes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(258, 235)
        Me.Controls.Add(Me.TxtClipboard)
        Me.Controls.Add(Me.LblNote)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ChkTop)
        Me.Controls.Add(Me.FileList)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu
        Me.Name = "FrmNotes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Note Central"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
