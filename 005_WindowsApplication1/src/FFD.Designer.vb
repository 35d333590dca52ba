<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FFD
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
        Me.TitleControlBox1 = New WindowsApplication1.titleControlBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Fbutton1 = New WindowsApplication1.FBUTTON()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Fbutton2 = New WindowsApplication1.FBUTTON()
        Me.Fbutton3 = New WindowsApplication1.FBUTTON()
        Me.Cancel = New WindowsApplication1.FBUTTON()
        Me.BottomPanel = New System.Windows.Forms.Panel()
        Me.TopPanel = New System.Windows.Forms.Panel()
        Me.RightPanel = New System.Windows.Forms.Panel()
        Me.LeftPanel = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'TitleControlBox1
        '
        Me.TitleControlBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleControlBox1.Location = New System.Drawing.Point(2, 2)
        Me.TitleControlBox1.Name = "TitleControlBox1"
        Me.TitleControlBox1.Size = New System.Drawing.Size(426, 29)
        Me.TitleControlBox1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(17, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 14)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Web page address :"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(20, 56)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(300, 20)
        Me.TextBox1.TabIndex = 2
        '
        'Fbutton1
        '
        Me.Fbutton1.AALabel = "Search"
        Me.Fbutton1.BackColor = System.Drawing.Color.Transparent
        Me.Fbutton1.ForeColor = System.Drawing.Color.White
        Me.Fbutton1.Location = New System.Drawing.Point(328, 53)
        Me.Fbutton1.Name = "Fbutton1"
        Me.Fbutton1.Size = New System.Drawing.Size(80, 26)
        Me.Fbutton1.TabIndex = 3
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ListBox1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ListBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 15
        Me.ListBox1.Location = New System.Drawing.Point(20, 88)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBox1.Size = New System.Drawing.Size(388, 242)
        Me.ListBox1.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(120, 180)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(190, 50)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Please wait..." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Searching..."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label9.Visible = False
        '
        'Fbutton2
        '
        Me.Fbutton2.AALabel = "Download..."
        Me.Fbutton2.BackColor = System.Drawing.Color.Transparent
        Me.Fbutton2.ForeColor = System.Drawing.Color.White
        Me.Fbutton2.Location = New System.Drawing.Point(20, 340)
        Me.Fbutton2.Name = "Fbutton2"
        Me.Fbutton2.Size = New System.Drawing.Size(110, 26)
        Me.Fbutton2.TabIndex = 6
        '
        'Fbutton3
        '
        Me.Fbutton3.AALabel = "Add to a playlist..."
        Me.Fbutton3.BackColor = System.Drawing.Color.Transparent
        Me.Fbutton3.ForeColor = System.Drawing.Color.White
        Me.Fbutton3.Location = New System.Drawing.Point(140, 340)
        Me.Fbutton3.Name = "Fbutton3"
        Me.Fbutton3.Size = New System.Drawing.Size(130, 26)
        Me.Fbutton3.TabIndex = 7
        '
        'Cancel
        '
        Me.Cancel.AALabel = "Close"
        Me.Cancel.BackColor = System.Drawing.Color.Transparent
        Me.Cancel.ForeColor = System.Drawing.Color.White
        Me.Cancel.Location = New System.Drawing.Point(328, 340)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(80, 26)
        Me.Cancel.TabIndex = 8
        '
        'BottomPanel
        '
        Me.BottomPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BottomPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomPanel.Location = New System.Drawing.Point(2, 376)
        Me.BottomPanel.Name = "BottomPanel"
        Me.BottomPanel.Size = New System.Drawing.Size(426, 2)
        Me.BottomPanel.TabIndex = 9
        '
        'TopPanel
        '
        Me.TopPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(2, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(426, 2)
        Me.TopPanel.TabIndex = 10
        '
        'RightPanel
        '
        Me.RightPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RightPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightPanel.Location = New System.Drawing.Point(428, 0)
        Me.RightPanel.Name = "RightPanel"
        Me.RightPanel.Size = New System.Drawing.Size(2, 378)
        Me.RightPanel.TabIndex = 11
        '
        'LeftPanel
        '
        Me.LeftPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LeftPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftPanel.Name = "LeftPanel"
        Me.LeftPanel.Size = New System.Drawing.Size(2, 378)
        Me.LeftPanel.TabIndex = 12
        '
        'Timer1
        '
        Me.Timer1.Interval = 100
        '
        'FFD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.WindowsApplication1.My.Resources.Resources.k4
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(430, 378)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.Fbutton3)
        Me.Controls.Add(Me.Fbutton2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Fbutton1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TitleControlBox1)
        Me.Controls.Add(Me.BottomPanel)
        Me.Controls.Add(Me.TopPanel)
        Me.Controls.Add(Me.RightPanel)
        Me.Controls.Add(Me.LeftPanel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.Name = "FFD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Flash Files Downloader"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TitleControlBox1 As WindowsApplication1.titleControlBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Fbutton1 As WindowsApplication1.FBUTTON
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Fbutton2 As WindowsApplication1.FBUTTON
    Friend WithEvents Fbutton3 As WindowsApplication1.FBUTTON
    Friend WithEvents Cancel As WindowsApplication1.FBUTTON
    Friend WithEvents BottomPanel As System.Windows.Forms.Panel
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents RightPanel As System.Windows.Forms.Panel
    Friend WithEvents LeftPanel As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
