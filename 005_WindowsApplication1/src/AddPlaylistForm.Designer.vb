<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddPlaylistForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddPlaylistForm))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BottomBorderPanel = New System.Windows.Forms.Panel()
        Me.TitleControlBox1 = New WindowsApplication1.titleControlBox()
        Me.TopBorderPanel = New System.Windows.Forms.Panel()
        Me.RightBorderPanel = New System.Windows.Forms.Panel()
        Me.LeftBorderPanel = New System.Windows.Forms.Panel()
        Me.Fbutton3 = New WindowsApplication1.FBUTTON()
        Me.Fbutton1 = New WindowsApplication1.FBUTTON()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Playlist Name :"
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(111, 42)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(265, 20)
        Me.TextBox1.TabIndex = 1
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Items.AddRange(New Object() {"\", "/", ":", "*", "?", """", "<", ">", "|"})
        Me.ListBox1.Location = New System.Drawing.Point(413, 73)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(120, 95)
        Me.ListBox1.TabIndex = 4
        Me.ListBox1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(406, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "\ / : * ? "" < > |"
        Me.Label2.Visible = False
        '
        'BottomBorderPanel
        '
        Me.BottomBorderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BottomBorderPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.BottomBorderPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomBorderPanel.Location = New System.Drawing.Point(2, 102)
        Me.BottomBorderPanel.Name = "BottomBorderPanel"
        Me.BottomBorderPanel.Size = New System.Drawing.Size(395, 2)
        Me.BottomBorderPanel.TabIndex = 57
        '
        'TitleControlBox1
        '
        Me.TitleControlBox1.BackgroundImage = CType(resources.GetObject("TitleControlBox1.BackgroundImage"), System.Drawing.Image)
        Me.TitleControlBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleControlBox1.Location = New System.Drawing.Point(2, 2)
        Me.TitleControlBox1.MinimumSize = New System.Drawing.Size(0, 29)
        Me.TitleControlBox1.Name = "TitleControlBox1"
        Me.TitleControlBox1.Size = New System.Drawing.Size(395, 29)
        Me.TitleControlBox1.TabIndex = 53
        '
        'TopBorderPanel
        '
        Me.TopBorderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TopBorderPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.TopBorderPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopBorderPanel.Location = New System.Drawing.Point(2, 0)
        Me.TopBorderPanel.Name = "TopBorderPanel"
        Me.TopBorderPanel.Size = New System.Drawing.Size(395, 2)
        Me.TopBorderPanel.TabIndex = 54
        '
        'RightBorderPanel
        '
        Me.RightBorderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RightBorderPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightBorderPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightBorderPanel.Location = New System.Drawing.Point(397, 0)
        Me.RightBorderPanel.Name = "RightBorderPanel"
        Me.RightBorderPanel.Size = New System.Drawing.Size(2, 104)
        Me.RightBorderPanel.TabIndex = 55
        '
        'LeftBorderPanel
        '
        Me.LeftBorderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LeftBorderPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.LeftBorderPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftBorderPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftBorderPanel.Name = "LeftBorderPanel"
        Me.LeftBorderPanel.Size = New System.Drawing.Size(2, 104)
        Me.LeftBorderPanel.TabIndex = 56
        '
        'Fbutton3
        '
        Me.Fbutton3.AALabel = "Add"
        Me.Fbutton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Fbutton3.BackColor = System.Drawing.Color.Transparent
        Me.Fbutton3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fbutton3.ForeColor = System.Drawing.Color.White
        Me.Fbutton3.Location = New System.Drawing.Point(197, 70)
        Me.Fbutton3.Name = "Fbutton3"
        Me.Fbutton3.Size = New System.Drawing.Size(87, 26)
        Me.Fbutton3.TabIndex = 58
        '
        'Fbutton1
        '
        Me.Fbutton1.AALabel = "Close"
        Me.Fbutton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Fbutton1.BackColor = System.Drawing.Color.Transparent
        Me.Fbutton1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fbutton1.ForeColor = System.Drawing.Color.White
        Me.Fbutton1.Location = New System.Drawing.Point(289, 70)
        Me.Fbutton1.Name = "Fbutton1"
        Me.Fbutton1.Size = New System.Drawing.Size(87, 26)
        Me.Fbutton1.TabIndex = 59
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(3, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 14)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "New Playlist Name :"
        '
        'AddPlaylistForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.k4
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(399, 104)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Fbutton1)
        Me.Controls.Add(Me.Fbutton3)
        Me.Controls.Add(Me.BottomBorderPanel)
        Me.Controls.Add(Me.TitleControlBox1)
        Me.Controls.Add(Me.TopBorderPanel)
        Me.Controls.Add(Me.RightBorderPanel)
        Me.Controls.Add(Me.LeftBorderPanel)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ListBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddPlaylistForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add A New Playlist"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BottomBorderPanel As System.Windows.Forms.Panel
    Friend WithEvents TitleControlBox1 As WindowsApplication1.titleControlBox
    Friend WithEvents TopBorderPanel As System.Windows.Forms.Panel
    Friend WithEvents RightBorderPanel As System.Windows.Forms.Panel
    Friend WithEvents LeftBorderPanel As System.Windows.Forms.Panel
    Friend WithEvents Fbutton3 As WindowsApplication1.FBUTTON
    Friend WithEvents Fbutton1 As WindowsApplication1.FBUTTON
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
