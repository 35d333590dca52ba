Partial Class Form1

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.RunnerTimer = New System.Windows.Forms.Timer(Me.components)
        Me.RightP = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.cced = New System.Windows.Forms.ToolStripMenuItem()
        Me.asd = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.FlashOCX = New AxShockwaveFlashObjects.AxShockwaveFlash()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.TopBorder = New System.Windows.Forms.Panel()
        Me.BottomBorder = New System.Windows.Forms.Panel()
        Me.RightBorder = New System.Windows.Forms.Panel()
        Me.LeftBorder = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.PlaylistButton = New System.Windows.Forms.Button()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.ContextMenu3 = New System.Windows.Forms.ContextMenu()
        Me.NewPlaylistMenuItem = New System.Windows.Forms.MenuItem()
        Me.DeletePlaylistMenuItem = New System.Windows.Forms.MenuItem()
        Me.PlaylistMenu = New System.Windows.Forms.ContextMenu()
        Me.PlaylistMenuItem = New System.Windows.Forms.MenuItem()
        Me.sapa = New System.Windows.Forms.MenuItem()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.SeekLn = New System.Windows.Forms.Panel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.TrimE = New System.Windows.Forms.Panel()
        Me.TrimB = New System.Windows.Forms.Panel()
        Me.Seeker = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.VolumeTrackEnd = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.VolumeTrackStart = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.VolumeLabel = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Showtime = New System.Windows.Forms.Panel()
        Me.showtext = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.BottomRightGrip = New System.Windows.Forms.Panel()
        Me.BottomLeftGrip = New System.Windows.Forms.Panel()
        Me.MenuItem82 = New System.Windows.Forms.MenuItem()
        Me.FileMenu = New System.Windows.Forms.ToolStripDropDownMenu()
        Me.PlaylistsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PlaylistFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToThePlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.t4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.t5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripDropDownMenu()
        Me.FullScreenModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PlayAsSequenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SmoothVideoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.v1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.v2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.v3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlignModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.k1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.k2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.k3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.k4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.k5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.g0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.g1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.g2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.g3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.g4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.g5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.g6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.g7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.g8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.g9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripDropDownMenu()
        Me.FlashGalleryMakerToexeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComputerDrivesSearcherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TemporaryInternetFilesSearcherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlashFilesDownloaderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TakingAScreenshotTojpegToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ScreenSaverMakerToscrToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoreMenu = New System.Windows.Forms.ToolStripDropDownMenu()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.ToolStripDropDownMenu1 = New System.Windows.Forms.ToolStripDropDownMenu()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlaylistFilesMenu = New System.Windows.Forms.ToolStripDropDownMenu()
        Me.to0 = New System.Windows.Forms.ToolStripSeparator()
        Me.NewPlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeletePlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlaylistsMenu = New System.Windows.Forms.ToolStripDropDownMenu()
        Me.AddToPlaylistMenu = New System.Windows.Forms.ToolStripDropDownMenu()
        Me.AddNowPlayingFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlaylistItemMenu = New System.Windows.Forms.ToolStripDropDownMenu()
        Me.ArrangeThePlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenFilesLocationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ArrangeInASeparateWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToPlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveToPlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.FlashOCX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RightP.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.SeekLn.SuspendLayout()
        Me.Showtime.SuspendLayout()
        Me.FileMenu.SuspendLayout()
        Me.ViewMenu.SuspendLayout()
        Me.ToolsMenu.SuspendLayout()
        Me.MoreMenu.SuspendLayout()
        Me.PlaylistsMenu.SuspendLayout()
        Me.AddToPlaylistMenu.SuspendLayout()
        Me.PlaylistItemMenu.SuspendLayout()
        Me.PlaylistFilesMenu.SuspendLayout()
        Me.ToolStripDropDownMenu1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(1, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'RunnerTimer
        '
        Me.RunnerTimer.Enabled = True
        Me.RunnerTimer.Interval = 500
        '
        'RightP
        '
        Me.RightP.Controls.Add(Me.ListView1)
        Me.RightP.Controls.Add(Me.PlaylistButton)
        Me.RightP.Controls.Add(Me.Panel19)
        Me.RightP.Controls.Add(Me.Panel18)
        Me.RightP.Controls.Add(Me.Panel2)
        Me.RightP.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.RightP.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightP.Location = New System.Drawing.Point(707, 30)
        Me.RightP.Size = New System.Drawing.Size(193, 478)
        Me.RightP.TabIndex = 2
        Me.RightP.Name = "RightP"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gray
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.PanEast
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(700, 30)
        Me.Panel1.Size = New System.Drawing.Size(7, 478)
        Me.Panel1.TabIndex = 3
        Me.Panel1.Name = "Panel1"
        Me.ToolTip1.SetToolTip(Me.Panel1, "Show or hide the playlist")
        '
        'Panel7
        '
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Size = New System.Drawing.Size(0, 0)
        Me.Panel7.Visible = False
        Me.Panel7.Name = "Panel7"
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Size = New System.Drawing.Size(193, 0)
        Me.Panel2.Name = "Panel2"
        '
        'Timer2
        '
        Me.Timer2.Interval = 100
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Size = New System.Drawing.Size(0, 0)
        Me.ToolStrip2.Visible = False
        Me.ToolStrip2.Name = "ToolStrip2"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cced, Me.asd})
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(29, 22)
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        '
        'cced
        '
        Me.cced.Size = New System.Drawing.Size(152, 22)
        Me.cced.Name = "cced"
        '
        'asd
        '
        Me.asd.Size = New System.Drawing.Size(152, 22)
        Me.asd.Name = "asd"
        '
        'Button5
        '
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(66, 2)
        Me.Button5.Size = New System.Drawing.Size(62, 24)
        Me.Button5.TabIndex = 1
        Me.Button5.Text = "Remove"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Name = "Button5"
        Me.ToolTip1.SetToolTip(Me.Button5, "Remove the selected items")
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(2, 2)
        Me.Button4.Size = New System.Drawing.Size(62, 24)
        Me.Button4.TabIndex = 0
        Me.Button4.Text = "Add"
        Me.Button4.UseVisualStyleBackColor = True
        Me.Button4.Name = "Button4"
        Me.ToolTip1.SetToolTip(Me.Button4, "Add files to the playlist")
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Location = New System.Drawing.Point(130, 2)
        Me.Button6.Size = New System.Drawing.Size(30, 24)
        Me.Button6.TabIndex = 2
        Me.Button6.Text = "+"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Name = "Button6"
        Me.ToolTip1.SetToolTip(Me.Button6, "Add the movie now playing or files")
        '
        'Timer4
        '
        '
        'Timer5
        '
        '
        'FlashOCX
        '
        Me.FlashOCX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlashOCX.Location = New System.Drawing.Point(2, 30)
        Me.FlashOCX.Size = New System.Drawing.Size(698, 478)
        Me.FlashOCX.TabIndex = 5
        Me.FlashOCX.Name = "FlashOCX"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.SeekLn)
        Me.Panel10.Controls.Add(Me.Label5)
        Me.Panel10.Controls.Add(Me.PictureBox1)
        Me.Panel10.Controls.Add(Me.Button1)
        Me.Panel10.Controls.Add(Me.Button7)
        Me.Panel10.Controls.Add(Me.PictureBox2)
        Me.Panel10.Controls.Add(Me.PictureBox3)
        Me.Panel10.Controls.Add(Me.VolumeTrackStart)
        Me.Panel10.Controls.Add(Me.Panel25)
        Me.Panel10.Controls.Add(Me.Panel26)
        Me.Panel10.Controls.Add(Me.Panel27)
        Me.Panel10.Controls.Add(Me.VolumeTrackEnd)
        Me.Panel10.Controls.Add(Me.VolumeLabel)
        Me.Panel10.Controls.Add(Me.Showtime)
        Me.Panel10.Controls.Add(Me.PictureBox4)
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel10.Location = New System.Drawing.Point(0, 508)
        Me.Panel10.Size = New System.Drawing.Size(700, 48)
        Me.Panel10.TabIndex = 1
        Me.Panel10.Name = "Panel10"
        '
        'TopBorder
        '
        Me.TopBorder.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TopBorder.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopBorder.Size = New System.Drawing.Size(900, 2)
        Me.TopBorder.Name = "TopBorder"
        '
        'BottomBorder
        '
        Me.BottomBorder.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BottomBorder.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomBorder.Size = New System.Drawing.Size(900, 2)
        Me.BottomBorder.Name = "BottomBorder"
        '
        'RightBorder
        '
        Me.RightBorder.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RightBorder.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightBorder.Size = New System.Drawing.Size(2, 556)
        Me.RightBorder.Name = "RightBorder"
        '
        'LeftBorder
        '
        Me.LeftBorder.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LeftBorder.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftBorder.Size = New System.Drawing.Size(2, 556)
        Me.LeftBorder.Name = "LeftBorder"
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Button8)
        Me.Panel16.Controls.Add(Me.Button9)
        Me.Panel16.Controls.Add(Me.Button10)
        Me.Panel16.Controls.Add(Me.Button11)
        Me.Panel16.Controls.Add(Me.Label6)
        Me.Panel16.Controls.Add(Me.Button15)
        Me.Panel16.Controls.Add(Me.Button14)
        Me.Panel16.Controls.Add(Me.Button16)
        Me.Panel16.Controls.Add(Me.Button13)
        Me.Panel16.Controls.Add(Me.Label1)
        Me.Panel16.BackgroundImage = Global.WindowsApplication1.My.Resources.Resources.menu
        Me.Panel16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel16.Location = New System.Drawing.Point(0, 0)
        Me.Panel16.Size = New System.Drawing.Size(900, 28)
        Me.Panel16.TabIndex = 0
        Me.Panel16.Name = "Panel16"
        '
        'Panel13
        '
        Me.Panel13.Location = New System.Drawing.Point(0, 0)
        Me.Panel13.Size = New System.Drawing.Size(0, 0)
        Me.Panel13.Visible = False
        Me.Panel13.Name = "Panel13"
        '
        'Panel12
        '
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Size = New System.Drawing.Size(0, 0)
        Me.Panel12.Visible = False
        Me.Panel12.Name = "Panel12"
        '
        'Panel14
        '
        Me.Panel14.Location = New System.Drawing.Point(0, 0)
        Me.Panel14.Size = New System.Drawing.Size(0, 0)
        Me.Panel14.Visible = False
        Me.Panel14.Name = "Panel14"
        '
        'Panel15
        '
        Me.Panel15.Location = New System.Drawing.Point(0, 0)
        Me.Panel15.Size = New System.Drawing.Size(0, 0)
        Me.Panel15.Visible = False
        Me.Panel15.Name = "Panel15"
        '
        'Panel11
        '
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Size = New System.Drawing.Size(0, 0)
        Me.Panel11.Visible = False
        Me.Panel11.Name = "Panel11"
        '
        'Panel17
        '
        Me.Panel17.Location = New System.Drawing.Point(0, 0)
        Me.Panel17.Size = New System.Drawing.Size(0, 0)
        Me.Panel17.Visible = False
        Me.Panel17.Name = "Panel17"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Size = New System.Drawing.Size(0, 13)
        Me.Label4.Visible = False
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Size = New System.Drawing.Size(0, 13)
        Me.Label3.Visible = False
        Me.Label3.Name = "Label3"
        '
        'Panel18
        '
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel18.Size = New System.Drawing.Size(193, 0)
        Me.Panel18.Visible = False
        Me.Panel18.Name = "Panel18"
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.Button4)
        Me.Panel19.Controls.Add(Me.Button5)
        Me.Panel19.Controls.Add(Me.Button6)
        Me.Panel19.Controls.Add(Me.Button2)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel19.Location = New System.Drawing.Point(0, 450)
        Me.Panel19.Size = New System.Drawing.Size(193, 28)
        Me.Panel19.TabIndex = 2
        Me.Panel19.Name = "Panel19"
        '
        'PlaylistButton
        '
        Me.PlaylistButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.PlaylistButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PlaylistButton.Location = New System.Drawing.Point(0, 0)
        Me.PlaylistButton.Size = New System.Drawing.Size(193, 26)
        Me.PlaylistButton.TabIndex = 0
        Me.PlaylistButton.Text = "Select A Playlist"
        Me.PlaylistButton.UseVisualStyleBackColor = True
        Me.PlaylistButton.Name = "PlaylistButton"
        Me.ToolTip1.SetToolTip(Me.PlaylistButton, "Choose, create or delete a playlist")
        '
        'Panel9
        '
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Size = New System.Drawing.Size(0, 0)
        Me.Panel9.Visible = False
        Me.Panel9.Name = "Panel9"
        '
        'Panel20
        '
        Me.Panel20.Location = New System.Drawing.Point(0, 0)
        Me.Panel20.Size = New System.Drawing.Size(0, 0)
        Me.Panel20.Visible = False
        Me.Panel20.Name = "Panel20"
        '
        'Panel21
        '
        Me.Panel21.Location = New System.Drawing.Point(0, 0)
        Me.Panel21.Size = New System.Drawing.Size(0, 0)
        Me.Panel21.Visible = False
        Me.Panel21.Name = "Panel21"
        '
        'ContextMenu3
        '
        Me.ContextMenu3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.PlaylistMenuItem, Me.sapa, Me.MenuItem82})
        '
        'NewPlaylistMenuItem
        '
        Me.NewPlaylistMenuItem.Index = 0
        Me.NewPlaylistMenuItem.Text = "New Playlist..."
        '
        'DeletePlaylistMenuItem
        '
        Me.DeletePlaylistMenuItem.Index = 1
        Me.DeletePlaylistMenuItem.Text = "Delete Playlist..."
        '
        'PlaylistMenu
        '
        Me.PlaylistMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.NewPlaylistMenuItem, Me.DeletePlaylistMenuItem})
        '
        'PlaylistMenuItem
        '
        Me.PlaylistMenuItem.Index = 0
        Me.PlaylistMenuItem.Text = "Playlist"
        '
        'sapa
        '
        Me.sapa.Index = 1
        Me.sapa.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(100, 20)
        Me.Button1.Size = New System.Drawing.Size(0, 0)
        Me.Button1.TabIndex = 3
        Me.Button1.Visible = False
        Me.Button1.Name = "Button1"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(160, 2)
        Me.Button2.Size = New System.Drawing.Size(0, 0)
        Me.Button2.TabIndex = 3
        Me.Button2.Visible = False
        Me.Button2.Name = "Button2"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(100, 20)
        Me.Button7.Size = New System.Drawing.Size(0, 0)
        Me.Button7.TabIndex = 4
        Me.Button7.Visible = False
        Me.Button7.Name = "Button7"
        '
        'SeekLn
        '
        Me.SeekLn.Controls.Add(Me.Seeker)
        Me.SeekLn.Controls.Add(Me.TrimB)
        Me.SeekLn.Controls.Add(Me.TrimE)
        Me.SeekLn.Controls.Add(Me.Panel23)
        Me.SeekLn.Controls.Add(Me.Panel24)
        Me.SeekLn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SeekLn.BackColor = System.Drawing.Color.Gray
        Me.SeekLn.Location = New System.Drawing.Point(10, 6)
        Me.SeekLn.Size = New System.Drawing.Size(680, 8)
        Me.SeekLn.TabIndex = 0
        Me.SeekLn.Name = "SeekLn"
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.DimGray
        Me.Panel23.Location = New System.Drawing.Point(1, 0)
        Me.Panel23.Size = New System.Drawing.Size(0, 8)
        Me.Panel23.Visible = False
        Me.Panel23.Name = "Panel23"
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.DimGray
        Me.Panel24.Location = New System.Drawing.Point(1, 0)
        Me.Panel24.Size = New System.Drawing.Size(0, 8)
        Me.Panel24.Visible = False
        Me.Panel24.Name = "Panel24"
        '
        'TrimE
        '
        Me.TrimE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrimE.BackColor = System.Drawing.Color.Black
        Me.TrimE.Location = New System.Drawing.Point(679, 0)
        Me.TrimE.Size = New System.Drawing.Size(1, 8)
        Me.TrimE.Name = "TrimE"
        '
        'TrimB
        '
        Me.TrimB.BackColor = System.Drawing.Color.Black
        Me.TrimB.Location = New System.Drawing.Point(0, 0)
        Me.TrimB.Size = New System.Drawing.Size(1, 8)
        Me.TrimB.Name = "TrimB"
        '
        'Seeker
        '
        Me.Seeker.BackColor = System.Drawing.Color.White
        Me.Seeker.Image = Global.WindowsApplication1.My.Resources.Resources.seec1
        Me.Seeker.Location = New System.Drawing.Point(0, 0)
        Me.Seeker.Size = New System.Drawing.Size(10, 8)
        Me.Seeker.TabStop = False
        Me.Seeker.Name = "Seeker"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(100, 20)
        Me.PictureBox1.Size = New System.Drawing.Size(0, 0)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.Visible = False
        Me.PictureBox1.Name = "PictureBox1"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = Global.WindowsApplication1.My.Resources.Resources.VSO
        Me.PictureBox2.Location = New System.Drawing.Point(200, 20)
        Me.PictureBox2.Size = New System.Drawing.Size(40, 22)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Name = "PictureBox2"
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.Gray
        Me.Panel25.Location = New System.Drawing.Point(246, 28)
        Me.Panel25.Size = New System.Drawing.Size(13, 6)
        Me.Panel25.Name = "Panel25"
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.DarkGray
        Me.Panel26.Location = New System.Drawing.Point(259, 28)
        Me.Panel26.Size = New System.Drawing.Size(13, 6)
        Me.Panel26.Name = "Panel26"
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.Silver
        Me.Panel27.Location = New System.Drawing.Point(272, 28)
        Me.Panel27.Size = New System.Drawing.Size(11, 6)
        Me.Panel27.Name = "Panel27"
        '
        'VolumeTrackEnd
        '
        Me.VolumeTrackEnd.BackColor = System.Drawing.Color.Black
        Me.VolumeTrackEnd.Location = New System.Drawing.Point(283, 26)
        Me.VolumeTrackEnd.Size = New System.Drawing.Size(1, 10)
        Me.VolumeTrackEnd.Name = "VolumeTrackEnd"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.White
        Me.PictureBox3.Image = Global.WindowsApplication1.My.Resources.Resources.volume1
        Me.PictureBox3.Location = New System.Drawing.Point(275, 25)
        Me.PictureBox3.Size = New System.Drawing.Size(8, 12)
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Name = "PictureBox3"
        '
        'VolumeTrackStart
        '
        Me.VolumeTrackStart.BackColor = System.Drawing.Color.Black
        Me.VolumeTrackStart.Location = New System.Drawing.Point(245, 26)
        Me.VolumeTrackStart.Size = New System.Drawing.Size(1, 10)
        Me.VolumeTrackStart.Name = "VolumeTrackStart"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(10, 24)
        Me.Label5.Size = New System.Drawing.Size(70, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "0:00 - 0:00"
        Me.Label5.Name = "Label5"
        '
        'VolumeLabel
        '
        Me.VolumeLabel.AutoSize = True
        Me.VolumeLabel.ForeColor = System.Drawing.Color.White
        Me.VolumeLabel.Location = New System.Drawing.Point(290, 24)
        Me.VolumeLabel.Size = New System.Drawing.Size(33, 13)
        Me.VolumeLabel.TabIndex = 5
        Me.VolumeLabel.Text = "100%"
        Me.VolumeLabel.Name = "VolumeLabel"
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(4, 2)
        Me.Button8.Size = New System.Drawing.Size(58, 24)
        Me.Button8.TabIndex = 0
        Me.Button8.Text = "File"
        Me.Button8.UseVisualStyleBackColor = False
        Me.Button8.Name = "Button8"
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button11.FlatAppearance.BorderSize = 0
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.ForeColor = System.Drawing.Color.White
        Me.Button11.Location = New System.Drawing.Point(184, 2)
        Me.Button11.Size = New System.Drawing.Size(58, 24)
        Me.Button11.TabIndex = 3
        Me.Button11.Text = "More"
        Me.Button11.UseVisualStyleBackColor = False
        Me.Button11.Name = "Button11"
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.ForeColor = System.Drawing.Color.White
        Me.Button10.Location = New System.Drawing.Point(124, 2)
        Me.Button10.Size = New System.Drawing.Size(58, 24)
        Me.Button10.TabIndex = 2
        Me.Button10.Text = "Tools"
        Me.Button10.UseVisualStyleBackColor = False
        Me.Button10.Name = "Button10"
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.ForeColor = System.Drawing.Color.White
        Me.Button9.Location = New System.Drawing.Point(64, 2)
        Me.Button9.Size = New System.Drawing.Size(58, 24)
        Me.Button9.TabIndex = 1
        Me.Button9.Text = "View"
        Me.Button9.UseVisualStyleBackColor = False
        Me.Button9.Name = "Button9"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(0, 26)
        Me.ListView1.Size = New System.Drawing.Size(193, 424)
        Me.ListView1.SmallImageList = Me.ImageList1
        Me.ListView1.TabIndex = 1
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.Name = "ListView1"
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width = 130
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Type"
        Me.ColumnHeader2.Width = 50
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(100, 20)
        Me.PictureBox4.Size = New System.Drawing.Size(0, 0)
        Me.PictureBox4.TabStop = False
        Me.PictureBox4.Visible = False
        Me.PictureBox4.Name = "PictureBox4"
        '
        'Button12
        '
        Me.Button12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Location = New System.Drawing.Point(600, 34)
        Me.Button12.Size = New System.Drawing.Size(96, 24)
        Me.Button12.TabIndex = 4
        Me.Button12.Text = "Exit Full Screen"
        Me.Button12.UseVisualStyleBackColor = True
        Me.Button12.Visible = False
        Me.Button12.Name = "Button12"
        '
        'ToolTip1
        '
        '
        'Showtime
        '
        Me.Showtime.Controls.Add(Me.showtext)
        Me.Showtime.Location = New System.Drawing.Point(100, 20)
        Me.Showtime.Size = New System.Drawing.Size(0, 0)
        Me.Showtime.Visible = False
        Me.Showtime.Name = "Showtime"
        '
        'showtext
        '
        Me.showtext.AutoSize = True
        Me.showtext.Location = New System.Drawing.Point(0, 0)
        Me.showtext.Size = New System.Drawing.Size(0, 13)
        Me.showtext.Name = "showtext"
        '
        'Panel22
        '
        Me.Panel22.Location = New System.Drawing.Point(0, 0)
        Me.Panel22.Size = New System.Drawing.Size(0, 0)
        Me.Panel22.Visible = False
        Me.Panel22.Name = "Panel22"
        '
        'BottomRightGrip
        '
        Me.BottomRightGrip.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BottomRightGrip.BackgroundImage = Global.WindowsApplication1.My.Resources.Resources.siZe2
        Me.BottomRightGrip.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.BottomRightGrip.Location = New System.Drawing.Point(885, 545)
        Me.BottomRightGrip.Size = New System.Drawing.Size(13, 13)
        Me.BottomRightGrip.Name = "BottomRightGrip"
        '
        'BottomLeftGrip
        '
        Me.BottomLeftGrip.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BottomLeftGrip.BackgroundImage = Global.WindowsApplication1.My.Resources.Resources.siZe2___Copy
        Me.BottomLeftGrip.Cursor = System.Windows.Forms.Cursors.SizeNESW
        Me.BottomLeftGrip.Location = New System.Drawing.Point(2, 545)
        Me.BottomLeftGrip.Size = New System.Drawing.Size(13, 13)
        Me.BottomLeftGrip.Name = "BottomLeftGrip"
        '
        'MenuItem82
        '
        Me.MenuItem82.Index = 2
        Me.MenuItem82.Visible = False
        '
        'FileMenu
        '
        Me.FileMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlaylistsToolStripMenuItem, Me.ToolStripMenuItem1, Me.PlaylistFilesToolStripMenuItem, Me.AddToThePlaylistToolStripMenuItem, Me.ToolStripMenuItem2, Me.t4, Me.ToolStripMenuItem3, Me.t5})
        Me.FileMenu.Name = "FileMenu"
        '
        'PlaylistsToolStripMenuItem
        '
        Me.PlaylistsToolStripMenuItem.Text = "Playlists"
        Me.PlaylistsToolStripMenuItem.DropDown = Me.PlaylistsMenu
        Me.PlaylistsToolStripMenuItem.Name = "PlaylistsToolStripMenuItem"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        'PlaylistFilesToolStripMenuItem
        '
        Me.PlaylistFilesToolStripMenuItem.Text = "Playlist Files"
        Me.PlaylistFilesToolStripMenuItem.DropDown = Me.PlaylistFilesMenu
        Me.PlaylistFilesToolStripMenuItem.Name = "PlaylistFilesToolStripMenuItem"
        '
        'AddToThePlaylistToolStripMenuItem
        '
        Me.AddToThePlaylistToolStripMenuItem.Text = "Add To The Playlist"
        Me.AddToThePlaylistToolStripMenuItem.DropDown = Me.AddToPlaylistMenu
        Me.AddToThePlaylistToolStripMenuItem.Name = "AddToThePlaylistToolStripMenuItem"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        '
        't4
        '
        Me.t4.Visible = False
        Me.t4.Name = "t4"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Visible = False
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        '
        't5
        '
        Me.t5.Visible = False
        Me.t5.Name = "t5"
        '
        'ViewMenu
        '
        Me.ViewMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FullScreenModeToolStripMenuItem, Me.ToolStripSeparator1, Me.PlayAsSequenceToolStripMenuItem, Me.MenuItem28, Me.ToolStripSeparator2, Me.ToolStripMenuItem7, Me.SmoothVideoToolStripMenuItem, Me.ToolStripSeparator3, Me.MenuItem14, Me.AlignModeToolStripMenuItem})
        Me.ViewMenu.Name = "ViewMenu"
        '
        'FullScreenModeToolStripMenuItem
        '
        Me.FullScreenModeToolStripMenuItem.Text = "Full Screen Mode"
        Me.FullScreenModeToolStripMenuItem.Name = "FullScreenModeToolStripMenuItem"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'PlayAsSequenceToolStripMenuItem
        '
        Me.PlayAsSequenceToolStripMenuItem.Text = "Play As Sequence"
        Me.PlayAsSequenceToolStripMenuItem.Name = "PlayAsSequenceToolStripMenuItem"
        '
        'MenuItem28
        '
        Me.MenuItem28.Text = "Show Playlist"
        Me.MenuItem28.Checked = True
        Me.MenuItem28.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuItem28.Name = "MenuItem28"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.v1, Me.v2, Me.v3})
        Me.ToolStripMenuItem7.Text = "Quality"
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'SmoothVideoToolStripMenuItem
        '
        Me.SmoothVideoToolStripMenuItem.Text = "Smooth Video"
        Me.SmoothVideoToolStripMenuItem.Name = "SmoothVideoToolStripMenuItem"
        '
        'v1
        '
        Me.v1.Text = "High"
        Me.v1.Checked = True
        Me.v1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.v1.Name = "v1"
        '
        'v2
        '
        Me.v2.Text = "Medium"
        Me.v2.Name = "v2"
        '
        'v3
        '
        Me.v3.Text = "Low"
        Me.v3.Name = "v3"
        '
        'MenuItem14
        '
        Me.MenuItem14.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.k1, Me.k2, Me.k3, Me.k4, Me.k5})
        Me.MenuItem14.Text = "Scale Mode"
        Me.MenuItem14.Name = "MenuItem14"
        '
        'AlignModeToolStripMenuItem
        '
        Me.AlignModeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.g0, Me.g1, Me.g2, Me.g3, Me.g4, Me.g5, Me.g6, Me.g7, Me.g8, Me.g9})
        Me.AlignModeToolStripMenuItem.Text = "Align Mode"
        Me.AlignModeToolStripMenuItem.Name = "AlignModeToolStripMenuItem"
        '
        'k1
        '
        Me.k1.Text = "Auto"
        Me.k1.Checked = True
        Me.k1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.k1.Name = "k1"
        '
        'k2
        '
        Me.k2.Text = "Show All"
        Me.k2.Name = "k2"
        '
        'k3
        '
        Me.k3.Text = "Exact Fit"
        Me.k3.Name = "k3"
        '
        'k4
        '
        Me.k4.Text = "No Border"
        Me.k4.Name = "k4"
        '
        'k5
        '
        Me.k5.Text = "No Scale"
        Me.k5.Name = "k5"
        '
        'g0
        '
        Me.g0.Text = "Auto"
        Me.g0.Checked = True
        Me.g0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.g0.Name = "g0"
        '
        'g1
        '
        Me.g1.Text = "Center"
        Me.g1.Name = "g1"
        '
        'g2
        '
        Me.g2.Text = "Top"
        Me.g2.Name = "g2"
        '
        'g3
        '
        Me.g3.Text = "Left"
        Me.g3.Name = "g3"
        '
        'g4
        '
        Me.g4.Text = "Right"
        Me.g4.Name = "g4"
        '
        'g5
        '
        Me.g5.Text = "Bottom"
        Me.g5.Name = "g5"
        '
        'g6
        '
        Me.g6.Text = "TopLeft"
        Me.g6.Name = "g6"
        '
        'g7
        '
        Me.g7.Text = "TopRight"
        Me.g7.Name = "g7"
        '
        'g8
        '
        Me.g8.Text = "BottomLeft"
        Me.g8.Name = "g8"
        '
        'g9
        '
        Me.g9.Text = "BottomRight"
        Me.g9.Name = "g9"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ComputerDrivesSearcherToolStripMenuItem, Me.TemporaryInternetFilesSearcherToolStripMenuItem, Me.ToolStripSeparator4, Me.FlashFilesDownloaderToolStripMenuItem, Me.ToolStripSeparator5, Me.ToolStripMenuItem9, Me.FlashGalleryMakerToexeToolStripMenuItem, Me.ScreenSaverMakerToscrToolStripMenuItem, Me.ToolStripSeparator6, Me.TakingAScreenshotTojpegToolStripMenuItem, Me.ToolStripSeparator7, Me.ToolStripMenuItem4})
        Me.ToolsMenu.Name = "ToolsMenu"
        '
        'FlashGalleryMakerToexeToolStripMenuItem
        '
        Me.FlashGalleryMakerToexeToolStripMenuItem.Text = "Flash Gallery Maker (to .exe)"
        Me.FlashGalleryMakerToexeToolStripMenuItem.Name = "FlashGalleryMakerToexeToolStripMenuItem"
        '
        'ComputerDrivesSearcherToolStripMenuItem
        '
        Me.ComputerDrivesSearcherToolStripMenuItem.Text = "Computer Drives Searcher"
        Me.ComputerDrivesSearcherToolStripMenuItem.Name = "ComputerDrivesSearcherToolStripMenuItem"
        '
        'TemporaryInternetFilesSearcherToolStripMenuItem
        '
        Me.TemporaryInternetFilesSearcherToolStripMenuItem.Text = "Temporary Internet Files Searcher"
        Me.TemporaryInternetFilesSearcherToolStripMenuItem.Name = "TemporaryInternetFilesSearcherToolStripMenuItem"
        '
        'FlashFilesDownloaderToolStripMenuItem
        '
        Me.FlashFilesDownloaderToolStripMenuItem.Text = "Flash Files Downloader"
        Me.FlashFilesDownloaderToolStripMenuItem.Name = "FlashFilesDownloaderToolStripMenuItem"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'TakingAScreenshotTojpegToolStripMenuItem
        '
        Me.TakingAScreenshotTojpegToolStripMenuItem.Text = "Take A Screenshot"
        Me.TakingAScreenshotTojpegToolStripMenuItem.Name = "TakingAScreenshotTojpegToolStripMenuItem"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'ScreenSaverMakerToscrToolStripMenuItem
        '
        Me.ScreenSaverMakerToscrToolStripMenuItem.Text = "Screen Saver Maker (to .scr)"
        Me.ScreenSaverMakerToscrToolStripMenuItem.Name = "ScreenSaverMakerToscrToolStripMenuItem"
        '
        'MoreMenu
        '
        Me.MoreMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem10, Me.ToolStripMenuItem12, Me.ToolStripMenuItem11})
        Me.MoreMenu.Name = "MoreMenu"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Text = "Help"
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Text = "About"
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        '
        'Button13
        '
        Me.Button13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Image = Global.WindowsApplication1.My.Resources.Resources.close
        Me.Button13.Location = New System.Drawing.Point(850, 3)
        Me.Button13.Size = New System.Drawing.Size(46, 22)
        Me.Button13.TabIndex = 9
        Me.Button13.UseVisualStyleBackColor = False
        Me.Button13.Visible = False
        Me.Button13.Name = "Button13"
        Me.ToolTip1.SetToolTip(Me.Button13, "Close")
        '
        'Button14
        '
        Me.Button14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button14.FlatAppearance.BorderSize = 0
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Image = Global.WindowsApplication1.My.Resources.Resources.fullw
        Me.Button14.Location = New System.Drawing.Point(819, 3)
        Me.Button14.Size = New System.Drawing.Size(31, 22)
        Me.Button14.TabIndex = 7
        Me.Button14.UseVisualStyleBackColor = False
        Me.Button14.Visible = False
        Me.Button14.Name = "Button14"
        Me.ToolTip1.SetToolTip(Me.Button14, "Maximize")
        '
        'Button15
        '
        Me.Button15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button15.FlatAppearance.BorderSize = 0
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Image = Global.WindowsApplication1.My.Resources.Resources.min2
        Me.Button15.Location = New System.Drawing.Point(786, 3)
        Me.Button15.Size = New System.Drawing.Size(31, 22)
        Me.Button15.TabIndex = 6
        Me.Button15.UseVisualStyleBackColor = False
        Me.Button15.Visible = False
        Me.Button15.Name = "Button15"
        Me.ToolTip1.SetToolTip(Me.Button15, "Minimize")
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(400, 4)
        Me.Label6.Size = New System.Drawing.Size(90, 18)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Flash Player"
        Me.Label6.Name = "Label6"
        '
        'Button16
        '
        Me.Button16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button16.FlatAppearance.BorderSize = 0
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Image = Global.WindowsApplication1.My.Resources.Resources.nor
        Me.Button16.Location = New System.Drawing.Point(819, 3)
        Me.Button16.Size = New System.Drawing.Size(31, 22)
        Me.Button16.TabIndex = 8
        Me.Button16.UseVisualStyleBackColor = False
        Me.Button16.Visible = False
        Me.Button16.Name = "Button16"
        Me.ToolTip1.SetToolTip(Me.Button16, "Normal")
        '
        'ToolStripDropDownMenu1
        '
        Me.ToolStripDropDownMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator8})
        Me.ToolStripDropDownMenu1.Name = "ToolStripDropDownMenu1"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Text = "Screenshot Settings..."
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Text = "Export Playlists..."
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        '
        'PlaylistFilesMenu
        '
        Me.PlaylistFilesMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewPlaylistToolStripMenuItem, Me.DeletePlaylistToolStripMenuItem, Me.to0, Me.ToolStripMenuItem5})
        Me.PlaylistFilesMenu.Name = "PlaylistFilesMenu"
        '
        'to0
        '
        Me.to0.Name = "to0"
        '
        'NewPlaylistToolStripMenuItem
        '
        Me.NewPlaylistToolStripMenuItem.Text = "New Playlist..."
        Me.NewPlaylistToolStripMenuItem.Name = "NewPlaylistToolStripMenuItem"
        '
        'DeletePlaylistToolStripMenuItem
        '
        Me.DeletePlaylistToolStripMenuItem.Text = "Delete Playlist..."
        Me.DeletePlaylistToolStripMenuItem.Name = "DeletePlaylistToolStripMenuItem"
        '
        'PlaylistsMenu
        '
        Me.PlaylistsMenu.Name = "PlaylistsMenu"
        '
        'AddToPlaylistMenu
        '
        Me.AddToPlaylistMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNowPlayingFileToolStripMenuItem, Me.AddFilesToolStripMenuItem})
        Me.AddToPlaylistMenu.Name = "AddToPlaylistMenu"
        '
        'AddNowPlayingFileToolStripMenuItem
        '
        Me.AddNowPlayingFileToolStripMenuItem.Text = "Add The Movie Now Playing"
        Me.AddNowPlayingFileToolStripMenuItem.Name = "AddNowPlayingFileToolStripMenuItem"
        '
        'AddFilesToolStripMenuItem
        '
        Me.AddFilesToolStripMenuItem.Text = "Add Files..."
        Me.AddFilesToolStripMenuItem.Name = "AddFilesToolStripMenuItem"
        '
        'PlaylistItemMenu
        '
        Me.PlaylistItemMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArrangeThePlaylistToolStripMenuItem, Me.ArrangeInASeparateWindowToolStripMenuItem, Me.ToolStripMenuItem6, Me.OpenFilesLocationsToolStripMenuItem, Me.RemoveToolStripMenuItem, Me.ToolStripMenuItem8, Me.CopyToFolderToolStripMenuItem, Me.CopyToPlaylistToolStripMenuItem, Me.MoveToPlaylistToolStripMenuItem})
        Me.PlaylistItemMenu.Name = "PlaylistItemMenu"
        '
        'ArrangeThePlaylistToolStripMenuItem
        '
        Me.ArrangeThePlaylistToolStripMenuItem.Text = "Arrange The Playlist..."
        Me.ArrangeThePlaylistToolStripMenuItem.Name = "ArrangeThePlaylistToolStripMenuItem"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        '
        'OpenFilesLocationsToolStripMenuItem
        '
        Me.OpenFilesLocationsToolStripMenuItem.Text = "Open The Files' Location"
        Me.OpenFilesLocationsToolStripMenuItem.Name = "OpenFilesLocationsToolStripMenuItem"
        '
        'RemoveToolStripMenuItem
        '
        Me.RemoveToolStripMenuItem.Text = "Remove"
        Me.RemoveToolStripMenuItem.Name = "RemoveToolStripMenuItem"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        '
        'ArrangeInASeparateWindowToolStripMenuItem
        '
        Me.ArrangeInASeparateWindowToolStripMenuItem.Text = "Arrange In A Separate Window..."
        Me.ArrangeInASeparateWindowToolStripMenuItem.Name = "ArrangeInASeparateWindowToolStripMenuItem"
        '
        'CopyToFolderToolStripMenuItem
        '
        Me.CopyToFolderToolStripMenuItem.Text = "Copy The Files To A Folder..."
        Me.CopyToFolderToolStripMenuItem.Name = "CopyToFolderToolStripMenuItem"
        '
        'CopyToPlaylistToolStripMenuItem
        '
        Me.CopyToPlaylistToolStripMenuItem.Text = "Copy To Another Playlist..."
        Me.CopyToPlaylistToolStripMenuItem.Name = "CopyToPlaylistToolStripMenuItem"
        '
        'MoveToPlaylistToolStripMenuItem
        '
        Me.MoveToPlaylistToolStripMenuItem.Text = "Move To Another Playlist..."
        Me.MoveToPlaylistToolStripMenuItem.Name = "MoveToPlaylistToolStripMenuItem"
        '
        'Timer3
        '
        Me.Timer3.Interval = 3000
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Text = "Single Flash File Packager (to .exe)"
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(250, 8)
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Visible = False
        Me.Label1.Name = "Label1"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(900, 560)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.FlashOCX)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.RightP)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.BottomRightGrip)
        Me.Controls.Add(Me.BottomLeftGrip)
        Me.Controls.Add(Me.TopBorder)
        Me.Controls.Add(Me.RightBorder)
        Me.Controls.Add(Me.BottomBorder)
        Me.Controls.Add(Me.LeftBorder)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel20)
        Me.Controls.Add(Me.Panel21)
        Me.Controls.Add(Me.Panel22)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(480, 320)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Flash Player"
        CType(Me.FlashOCX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FileMenu.ResumeLayout(False)
        Me.ViewMenu.ResumeLayout(False)
        Me.ToolsMenu.ResumeLayout(False)
        Me.MoreMenu.ResumeLayout(False)
        Me.PlaylistsMenu.ResumeLayout(False)
        Me.AddToPlaylistMenu.ResumeLayout(False)
        Me.PlaylistItemMenu.ResumeLayout(False)
        Me.PlaylistFilesMenu.ResumeLayout(False)
        Me.ToolStripDropDownMenu1.ResumeLayout(False)
        Me.RightP.ResumeLayout(False)
        Me.RightP.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.SeekLn.ResumeLayout(False)
        Me.SeekLn.PerformLayout()
        Me.Showtime.ResumeLayout(False)
        Me.Showtime.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
