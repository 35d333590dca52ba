<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DriveSearchForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DriveSearchForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.AxShockwaveFlash1 = New AxShockwaveFlashObjects.AxShockwaveFlash()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Fbutton9 = New WindowsApplication1.FBUTTON()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.MenuItem12 = New System.Windows.Forms.MenuItem()
        Me.MenuItem13 = New System.Windows.Forms.MenuItem()
        Me.MenuItem14 = New System.Windows.Forms.MenuItem()
        Me.MenuItem15 = New System.Windows.Forms.MenuItem()
        Me.MenuItem16 = New System.Windows.Forms.MenuItem()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Fbutton2 = New WindowsApplication1.FBUTTON()
        Me.Fbutton1 = New WindowsApplication1.FBUTTON()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.BottomResizeBar = New System.Windows.Forms.Panel()
        Me.TopResizeBar = New System.Windows.Forms.Panel()
        Me.RightResizeBar = New System.Windows.Forms.Panel()
        Me.LeftResizeBar = New System.Windows.Forms.Panel()
        Me.BottomLeftGrip = New System.Windows.Forms.Panel()
        Me.BottomRightGrip = New System.Windows.Forms.Panel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Fbutton8 = New WindowsApplication1.FBUTTON()
        Me.Fbutton7 = New WindowsApplication1.FBUTTON()
        Me.Fbutton6 = New WindowsApplication1.FBUTTON()
        Me.Fbutton5 = New WindowsApplication1.FBUTTON()
        Me.Fbutton4 = New WindowsApplication1.FBUTTON()
        Me.Fbutton3 = New WindowsApplication1.FBUTTON()
        Me.TitleControlBox1 = New WindowsApplication1.titleControlBox()
        CType(Me.AxShockwaveFlash1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem6, Me.MenuItem8, Me.MenuItem7, Me.MenuItem2, Me.MenuItem3})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Preview"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.Text = "Copy..."
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 2
        Me.MenuItem8.Text = "-"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 3
        Me.MenuItem7.Text = "Add To A Playlist..."
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 4
        Me.MenuItem2.Text = "-"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 5
        Me.MenuItem3.Text = "Open File(s) Location(s)"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label9.AutoEllipsis = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(210, 163)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(254, 100)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Please wait..."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label9.Visible = False
        '
        'AxShockwaveFlash1
        '
        Me.AxShockwaveFlash1.Enabled = True
        Me.AxShockwaveFlash1.Location = New System.Drawing.Point(0, 0)
        Me.AxShockwaveFlash1.Name = "AxShockwaveFlash1"
        Me.AxShockwaveFlash1.OcxState = CType(resources.GetObject("AxShockwaveFlash1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxShockwaveFlash1.Size = New System.Drawing.Size(382, 302)
        Me.AxShockwaveFlash1.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.AxShockwaveFlash1)
        Me.Panel1.Controls.Add(Me.Fbutton9)
        Me.Panel1.Location = New System.Drawing.Point(244, 65)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(368, 327)
        Me.Panel1.TabIndex = 19
        Me.Panel1.Visible = False
        '
        'Fbutton9
        '
        Me.Fbutton9.AALabel = "Close"
        Me.Fbutton9.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Fbutton9.BackColor = System.Drawing.Color.Transparent
        Me.Fbutton9.ForeColor = System.Drawing.Color.White
        Me.Fbutton9.Location = New System.Drawing.Point(143, 300)
        Me.Fbutton9.Name = "Fbutton9"
        Me.Fbutton9.Size = New System.Drawing.Size(81, 22)
        Me.Fbutton9.TabIndex = 49
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = -1
        Me.MenuItem9.Text = "View"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = -1
        Me.MenuItem10.Text = "Make A Copy..."
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ComboBox1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.ItemHeight = 15
        Me.ComboBox1.Items.AddRange(New Object() {"All drives"})
        Me.ComboBox1.Location = New System.Drawing.Point(207, 173)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(141, 21)
        Me.ComboBox1.TabIndex = 14
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = -1
        Me.MenuItem11.Text = "-"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = -1
        Me.MenuItem12.Text = "Add Selected File To The Playlist"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = -1
        Me.MenuItem13.Text = "Show File's Details"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = -1
        Me.MenuItem14.Text = "-"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = -1
        Me.MenuItem15.Text = "Open File Location"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = -1
        Me.MenuItem16.Text = "-"
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.Location = New System.Drawing.Point(12, 65)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.OwnerDraw = True
        Me.ListView1.ShowItemToolTips = True
        Me.ListView1.Size = New System.Drawing.Size(600, 327)
        Me.ListView1.TabIndex = 3
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width = 143
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Type"
        Me.ColumnHeader2.Width = 45
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Size"
        Me.ColumnHeader3.Width = 71
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Date created"
        Me.ColumnHeader4.Width = 132
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Location"
        Me.ColumnHeader5.Width = 195
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.Gray
        Me.Panel2.Location = New System.Drawing.Point(220, 400)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1, 27)
        Me.Panel2.TabIndex = 30
        '
        'Timer2
        '
        Me.Timer2.Interval = 50
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'RadioButton1
        '
        Me.RadioButton1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton1.Checked = True
        Me.RadioButton1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Black
        Me.RadioButton1.ForeColor = System.Drawing.Color.White
        Me.RadioButton1.Location = New System.Drawing.Point(118, 175)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(88, 18)
        Me.RadioButton1.TabIndex = 3
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Select drive :"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = My.Resources.Resources.k4
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.Fbutton2)
        Me.Panel3.Controls.Add(Me.Fbutton1)
        Me.Panel3.Controls.Add(Me.TextBox1)
        Me.Panel3.Controls.Add(Me.ComboBox1)
        Me.Panel3.Controls.Add(Me.RadioButton2)
        Me.Panel3.Controls.Add(Me.RadioButton1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(2, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(620, 431)
        Me.Panel3.TabIndex = 32
        '
        'Fbutton2
        '
        Me.Fbutton2.AALabel = "Browse..."
        Me.Fbutton2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Fbutton2.BackColor = System.Drawing.Color.Transparent
        Me.Fbutton2.ForeColor = System.Drawing.Color.White
        Me.Fbutton2.Location = New System.Drawing.Point(489, 199)
        Me.Fbutton2.Name = "Fbutton2"
        Me.Fbutton2.Size = New System.Drawing.Size(102, 25)
        Me.Fbutton2.TabIndex = 34
        '
        'Fbutton1
        '
        Me.Fbutton1.AALabel = "Start !"
        Me.Fbutton1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Fbutton1.BackColor = System.Drawing.Color.Transparent
        Me.Fbutton1.ForeColor = System.Drawing.Color.White
        Me.Fbutton1.Location = New System.Drawing.Point(257, 239)
        Me.Fbutton1.Name = "Fbutton1"
        Me.Fbutton1.Size = New System.Drawing.Size(106, 27)
        Me.Fbutton1.TabIndex = 33
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Enabled = False
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(207, 202)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(276, 20)
        Me.TextBox1.TabIndex = 16
        '
        'RadioButton2
        '
        Me.RadioButton2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton2.FlatAppearance.CheckedBackColor = System.Drawing.Color.Black
        Me.RadioButton2.ForeColor = System.Drawing.Color.White
        Me.RadioButton2.Location = New System.Drawing.Point(118, 203)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(92, 18)
        Me.RadioButton2.TabIndex = 15
        Me.RadioButton2.Text = "Select folder :"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'BottomResizeBar
        '
        Me.BottomResizeBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BottomResizeBar.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.BottomResizeBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomResizeBar.Location = New System.Drawing.Point(2, 431)
        Me.BottomResizeBar.Name = "BottomResizeBar"
        Me.BottomResizeBar.Size = New System.Drawing.Size(620, 2)
        Me.BottomResizeBar.TabIndex = 44
        '
        'TopResizeBar
        '
        Me.TopResizeBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TopResizeBar.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.TopResizeBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopResizeBar.Location = New System.Drawing.Point(2, 0)
        Me.TopResizeBar.Name = "TopResizeBar"
        Me.TopResizeBar.Size = New System.Drawing.Size(620, 2)
        Me.TopResizeBar.TabIndex = 41
        '
        'RightResizeBar
        '
        Me.RightResizeBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RightResizeBar.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.RightResizeBar.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightResizeBar.Location = New System.Drawing.Point(622, 0)
        Me.RightResizeBar.Name = "RightResizeBar"
        Me.RightResizeBar.Size = New System.Drawing.Size(2, 433)
        Me.RightResizeBar.TabIndex = 42
        '
        'LeftResizeBar
        '
        Me.LeftResizeBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LeftResizeBar.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.LeftResizeBar.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftResizeBar.Location = New System.Drawing.Point(0, 0)
        Me.LeftResizeBar.Name = "LeftResizeBar"
        Me.LeftResizeBar.Size = New System.Drawing.Size(2, 433)
        Me.LeftResizeBar.TabIndex = 43
        '
        'BottomLeftGrip
        '
        Me.BottomLeftGrip.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BottomLeftGrip.BackColor = System.Drawing.Color.Transparent
        Me.BottomLeftGrip.BackgroundImage = My.Resources.Resources.siZe2___Copy
        Me.BottomLeftGrip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BottomLeftGrip.Cursor = System.Windows.Forms.Cursors.SizeNESW
        Me.BottomLeftGrip.Location = New System.Drawing.Point(3, 417)
        Me.BottomLeftGrip.Name = "BottomLeftGrip"
        Me.BottomLeftGrip.Size = New System.Drawing.Size(13, 13)
        Me.BottomLeftGrip.TabIndex = 46
        '
        'BottomRightGrip
        '
        Me.BottomRightGrip.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BottomRightGrip.BackColor = System.Drawing.Color.Transparent
        Me.BottomRightGrip.BackgroundImage = My.Resources.Resources.siZe2
        Me.BottomRightGrip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BottomRightGrip.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.BottomRightGrip.Location = New System.Drawing.Point(608, 417)
        Me.BottomRightGrip.Name = "BottomRightGrip"
        Me.BottomRightGrip.Size = New System.Drawing.Size(13, 13)
        Me.BottomRightGrip.TabIndex = 45
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LinkLabel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel2.DisabledLinkColor = System.Drawing.Color.White
        Me.LinkLabel2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.ForeColor = System.Drawing.Color.White
        Me.LinkLabel2.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel2.LinkColor = System.Drawing.Color.White
        Me.LinkLabel2.Location = New System.Drawing.Point(593, 41)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(19, 20)
        Me.LinkLabel2.TabIndex = 53
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "?"
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.Green
        Me.Panel4.Location = New System.Drawing.Point(221, 400)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1, 27)
        Me.Panel4.TabIndex = 54
        '
        'Timer3
        '
        '
        'Fbutton8
        '
        Me.Fbutton8.AALabel = "Close"
        Me.Fbutton8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Fbutton8.BackColor = System.Drawing.Color.Transparent
        Me.Fbutton8.ForeColor = System.Drawing.Color.White
        Me.Fbutton8.Location = New System.Drawing.Point(505, 400)
        Me.Fbutton8.Name = "Fbutton8"
        Me.Fbutton8.Size = New System.Drawing.Size(101, 26)
        Me.Fbutton8.TabIndex = 52
        '
        'Fbutton7
        '
        Me.Fbutton7.AALabel = "Open Location"
        Me.Fbutton7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Fbutton7.BackColor = System.Drawing.Color.Transparent
        Me.Fbutton7.ForeColor = System.Drawing.Color.White
        Me.Fbutton7.Location = New System.Drawing.Point(355, 400)
        Me.Fbutton7.Name = "Fbutton7"
        Me.Fbutton7.Size = New System.Drawing.Size(126, 26)
        Me.Fbutton7.TabIndex = 51
        '
        'Fbutton6
        '
        Me.Fbutton6.AALabel = "Add to a playlist..."
        Me.Fbutton6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Fbutton6.BackColor = System.Drawing.Color.Transparent
        Me.Fbutton6.ForeColor = System.Drawing.Color.White
        Me.Fbutton6.Location = New System.Drawing.Point(226, 400)
        Me.Fbutton6.Name = "Fbutton6"
        Me.Fbutton6.Size = New System.Drawing.Size(126, 26)
        Me.Fbutton6.TabIndex = 50
        '
        'Fbutton5
        '
        Me.Fbutton5.AALabel = "Copy..."
        Me.Fbutton5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Fbutton5.BackColor = System.Drawing.Color.Transparent
        Me.Fbutton5.ForeColor = System.Drawing.Color.White
        Me.Fbutton5.Location = New System.Drawing.Point(119, 400)
        Me.Fbutton5.Name = "Fbutton5"
        Me.Fbutton5.Size = New System.Drawing.Size(97, 26)
        Me.Fbutton5.TabIndex = 49
        '
        'Fbutton4
        '
        Me.Fbutton4.AALabel = "Preview"
        Me.Fbutton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Fbutton4.BackColor = System.Drawing.Color.Transparent
        Me.Fbutton4.ForeColor = System.Drawing.Color.White
        Me.Fbutton4.Location = New System.Drawing.Point(19, 400)
        Me.Fbutton4.Name = "Fbutton4"
        Me.Fbutton4.Size = New System.Drawing.Size(97, 26)
        Me.Fbutton4.TabIndex = 48
        '
        'Fbutton3
        '
        Me.Fbutton3.AALabel = "Search..."
        Me.Fbutton3.BackColor = System.Drawing.Color.Transparent
        Me.Fbutton3.ForeColor = System.Drawing.Color.White
        Me.Fbutton3.Location = New System.Drawing.Point(13, 34)
        Me.Fbutton3.Name = "Fbutton3"
        Me.Fbutton3.Size = New System.Drawing.Size(112, 25)
        Me.Fbutton3.TabIndex = 47
        '
        'TitleControlBox1
        '
        Me.TitleControlBox1.BackgroundImage = CType(resources.GetObject("TitleControlBox1.BackgroundImage"), System.Drawing.Image)
        Me.TitleControlBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleControlBox1.Location = New System.Drawing.Point(2, 2)
        Me.TitleControlBox1.Name = "TitleControlBox1"
        Me.TitleControlBox1.Size = New System.Drawing.Size(620, 29)
        Me.TitleControlBox1.TabIndex = 36
        '
        'DriveSearchForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.k4
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(624, 433)
        Me.Controls.Add(Me.BottomRightGrip)
        Me.Controls.Add(Me.BottomLeftGrip)
        Me.Controls.Add(Me.TitleControlBox1)
        Me.Controls.Add(Me.TopResizeBar)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Fbutton8)
        Me.Controls.Add(Me.Fbutton7)
        Me.Controls.Add(Me.Fbutton6)
        Me.Controls.Add(Me.Fbutton5)
        Me.Controls.Add(Me.Fbutton4)
        Me.Controls.Add(Me.Fbutton3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.BottomResizeBar)
        Me.Controls.Add(Me.RightResizeBar)
        Me.Controls.Add(Me.LeftResizeBar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(332, 48)
        Me.Name = "DriveSearchForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Computer Drives Searcher"
        CType(Me.AxShockwaveFlash1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents AxShockwaveFlash1 As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents TitleControlBox1 As WindowsApplication1.titleControlBox
    Friend WithEvents BottomResizeBar As System.Windows.Forms.Panel
    Friend WithEvents TopResizeBar As System.Windows.Forms.Panel
    Friend WithEvents RightResizeBar As System.Windows.Forms.Panel
    Friend WithEvents LeftResizeBar As System.Windows.Forms.Panel
    Friend WithEvents BottomLeftGrip As System.Windows.Forms.Panel
    Friend WithEvents BottomRightGrip As System.Windows.Forms.Panel
    Friend WithEvents Fbutton1 As WindowsApplication1.FBUTTON
    Friend WithEvents Fbutton2 As WindowsApplication1.FBUTTON
    Friend WithEvents Fbutton3 As WindowsApplication1.FBUTTON
    Friend WithEvents Fbutton4 As WindowsApplication1.FBUTTON
    Friend WithEvents Fbutton5 As WindowsApplication1.FBUTTON
    Friend WithEvents Fbutton6 As WindowsApplication1.FBUTTON
    Friend WithEvents Fbutton7 As WindowsApplication1.FBUTTON
    Friend WithEvents Fbutton8 As WindowsApplication1.FBUTTON
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Fbutton9 As WindowsApplication1.FBUTTON
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
End Class
