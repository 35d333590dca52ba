<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectFilesForm2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectFilesForm2))
        Me.Cancel = New WindowsApplication1.FBUTTON
        Me.Fbutton3 = New WindowsApplication1.FBUTTON
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.TitleControlBox1 = New WindowsApplication1.titleControlBox
        Me.BottomBorderPanel = New System.Windows.Forms.Panel
        Me.TopBorderPanel = New System.Windows.Forms.Panel
        Me.RightBorderPanel = New System.Windows.Forms.Panel
        Me.LeftBorderPanel = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'Cancel
        '
        Me.Cancel.AALabel = "Close"
        Me.Cancel.BackColor = System.Drawing.Color.Transparent
        Me.Cancel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel.ForeColor = System.Drawing.Color.White
        Me.Cancel.Location = New System.Drawing.Point(452, 295)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(80, 26)
        Me.Cancel.TabIndex = 96
        '
        'Fbutton3
        '
        Me.Fbutton3.AALabel = "Add"
        Me.Fbutton3.BackColor = System.Drawing.Color.Transparent
        Me.Fbutton3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fbutton3.ForeColor = System.Drawing.Color.White
        Me.Fbutton3.Location = New System.Drawing.Point(366, 295)
        Me.Fbutton3.Name = "Fbutton3"
        Me.Fbutton3.Size = New System.Drawing.Size(80, 26)
        Me.Fbutton3.TabIndex = 95
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(172, 53)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.OwnerDraw = True
        Me.ListView1.Size = New System.Drawing.Size(360, 239)
        Me.ListView1.TabIndex = 89
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width = 196
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Type"
        Me.ColumnHeader2.Width = 81
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(170, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 14)
        Me.Label2.TabIndex = 88
        Me.Label2.Text = "Files :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(14, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 14)
        Me.Label1.TabIndex = 87
        Me.Label1.Text = "Playlists :"
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.ListBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(17, 53)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(149, 238)
        Me.ListBox1.TabIndex = 86
        '
        'TitleControlBox1
        '
        Me.TitleControlBox1.BackgroundImage = CType(resources.GetObject("TitleControlBox1.BackgroundImage"), System.Drawing.Image)
        Me.TitleControlBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleControlBox1.Location = New System.Drawing.Point(2, 2)
        Me.TitleControlBox1.Name = "TitleControlBox1"
        Me.TitleControlBox1.Size = New System.Drawing.Size(543, 29)
        Me.TitleControlBox1.TabIndex = 90
        '
        'BottomBorderPanel
        '
        Me.BottomBorderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BottomBorderPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.BottomBorderPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomBorderPanel.Location = New System.Drawing.Point(2, 325)
        Me.BottomBorderPanel.Name = "BottomBorderPanel"
        Me.BottomBorderPanel.Size = New System.Drawing.Size(543, 2)
        Me.BottomBorderPanel.TabIndex = 94
        '
        'TopBorderPanel
        '
        Me.TopBorderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TopBorderPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.TopBorderPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopBorderPanel.Location = New System.Drawing.Point(2, 0)
        Me.TopBorderPanel.Name = "TopBorderPanel"
        Me.TopBorderPanel.Size = New System.Drawing.Size(543, 2)
        Me.TopBorderPanel.TabIndex = 91
        '
        'RightBorderPanel
        '
        Me.RightBorderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RightBorderPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightBorderPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightBorderPanel.Location = New System.Drawing.Point(545, 0)
        Me.RightBorderPanel.Name = "RightBorderPanel"
        Me.RightBorderPanel.Size = New System.Drawing.Size(2, 327)
        Me.RightBorderPanel.TabIndex = 92
        '
        'LeftBorderPanel
        '
        Me.LeftBorderPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LeftBorderPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.LeftBorderPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftBorderPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftBorderPanel.Name = "LeftBorderPanel"
        Me.LeftBorderPanel.Size = New System.Drawing.Size(2, 327)
        Me.LeftBorderPanel.TabIndex = 93
        '
        'SelectFilesForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.k4
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(547, 327)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.Fbutton3)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.TitleControlBox1)
        Me.Controls.Add(Me.BottomBorderPanel)
        Me.Controls.Add(Me.TopBorderPanel)
        Me.Controls.Add(Me.RightBorderPanel)
        Me.Controls.Add(Me.LeftBorderPanel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SelectFilesForm2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select (a) file(s) from a playlist"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cancel As WindowsApplication1.FBUTTON
    Friend WithEvents Fbutton3 As WindowsApplication1.FBUTTON
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TitleControlBox1 As WindowsApplication1.titleControlBox
    Friend WithEvents BottomBorderPanel As System.Windows.Forms.Panel
    Friend WithEvents TopBorderPanel As System.Windows.Forms.Panel
    Friend WithEvents RightBorderPanel As System.Windows.Forms.Panel
    Friend WithEvents LeftBorderPanel As System.Windows.Forms.Panel
End Class
