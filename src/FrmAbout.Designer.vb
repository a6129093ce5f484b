Partial Class FrmAbout
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents LblAbout As System.Windows.Forms.Label
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAbout))
        Me.LblAbout = New System.Windows.Forms.Label
        Me.BtnOK = New System.Windows.Forms.Button
        Me.LinkUrl = New System.Windows.Forms.LinkLabel
        Me.LblTwin = New System.Windows.Forms.Label
        Me.PicTwin = New System.Windows.Forms.PictureBox
        Me.LblSnappy = New System.Windows.Forms.Label
        Me.PicSnappy = New System.Windows.Forms.PictureBox
        CType(Me.PicTwin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSnappy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblAbout
        '
        Me.LblAbout.BackColor = System.Drawing.Color.Transparent
        Me.LblAbout.Location = New System.Drawing.Point(101, 9)
        Me.LblAbout.Name = "LblAbout"
        Me.LblAbout.Size = New System.Drawing.Size(168, 48)
        Me.LblAbout.TabIndex = 0
        Me.LblAbout.Text = "LblAbout"
        Me.LblAbout.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnOK
        '
        Me.BtnOK.Location = New System.Drawing.Point(164, 203)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(56, 24)
        Me.BtnOK.TabIndex = 1
        Me.BtnOK.Text = "OK"
        '
        'LinkUrl
        '
        Me.LinkUrl.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuBar
        Me.LinkUrl.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkUrl.Location = New System.Drawing.Point(113, 71)
        Me.LinkUrl.Name = "LinkUrl"
        Me.LinkUrl.Size = New System.Drawing.Size(136, 16)
        Me.LinkUrl.TabIndex = 2
        Me.LinkUrl.TabStop = True
        Me.LinkUrl.Text = "http://www.vendor.example"
        Me.LinkUrl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblTwin
        '
        Me.LblTwin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTwin.ForeColor = System.Drawing.Color.Teal
        Me.LblTwin.Location = New System.Drawing.Point(6, 99)
        Me.LblTwin.Name = "LblTwin"
        Me.LblTwin.Size = New System.Drawing.Size(168, 27)
        Me.LblTwin.TabIndex = 16
        Me.LblTwin.Text = "Find your Lookalike Online"
        Me.LblTwin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicTwin
        '
        Me.PicTwin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicTwin.Image = CType(resources.GetObject("PicTwin.Image"), System.Drawing.Image)
        Me.PicTwin.Location = New System.Drawing.Point(21, 132)
        Me.PicTwin.Name = "PicTwin"
        Me.PicTwin.Size = New System.Drawing.Size(138, 65)
        Me.PicTwin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicTwin.TabIndex = 15
        Me.PicTwin.TabStop = False
        '
        'LblSnappy
        '
        Me.LblSnappy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSnappy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblSnappy.Location = New System.Drawing.Point(175, 98)
        Me.LblSnappy.Name = "LblSnappy"
        Me.LblSnappy.Size = New System.Drawing.Size(174, 27)
        Me.LblSnappy.TabIndex = 14
        Me.LblSnappy.Text = "Visit our Free Classified Site"
        Me.LblSnappy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicSnappy
        '
        Me.PicSnappy.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicSnappy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicSnappy.Image = CType(resources.GetObject("PicSnappy.Image"), System.Drawing.Image)
        Me.PicSnappy.Location = New System.Drawing.Point(175, 132)
        Me.PicSnappy.Name = "PicSnappy"
        Me.PicSnappy.Size = New System.Drawing.Size(177, 65)
        Me.PicSnappy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicSnappy.TabIndex = 13
        Me.PicSnappy.TabStop = False
        '
        'FrmAbout
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(372, 241)
        Me.Controls.Add(Me.LblTwin)
        Me.Controls.Add(Me.PicTwin)
        Me.Controls.Add(Me.LblSnappy)
        Me.Controls.Add(Me.PicSnappy)
        Me.Controls.Add(Me.LinkUrl)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.LblAbout)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About Note Central"
        CType(Me.PicTwin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSnappy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LblTwin As System.Windows.Forms.Label
    Friend WithEvents PicTwin As System.Windows.Forms.PictureBox
    Friend WithEvents LblSnappy As System.Windows.Forms.Label
    Friend WithEvents PicSnappy As System.Windows.Forms.PictureBox
    Friend WithEvents LinkUrl As System.Windows.Forms.LinkLabel
End Class
