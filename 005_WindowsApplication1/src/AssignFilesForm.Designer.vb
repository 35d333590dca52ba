<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AssignFilesForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AssignFilesForm))
        Me.Cancel = New WindowsApplication1.FBUTTON
        Me.Fbutton3 = New WindowsApplication1.FBUTTON
        Me.Fbutton2 = New WindowsApplication1.FBUTTON
        Me.Fbutton1 = New WindowsApplication1.FBUTTON
        Me.TitleControlBox1 = New WindowsApplication1.titleControlBox
        Me.BottomPanel = New System.Windows.Forms.Panel
        Me.TopPanel = New System.Windows.Forms.Panel
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.RightPanel = New System.Windows.Forms.Panel
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.LeftPanel = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.Label1 = New System.Windows.Forms.Label
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.SuspendLayout()
        '
        'Cancel
        '
        Me.Cancel.AALabel = "Cancel"
        Me.Cancel.BackColor = System.Drawing.Color.Transparent
        Me.Cancel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel.ForeColor = System.Drawing.Color.White
        Me.Cancel.Location = New System.Drawing.Point(440, 328)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(80, 26)
        Me.Cancel.TabIndex = 71
        '
        'Fbutton3
        '
        Me.Fbutton3.AALabel = "OK"
        Me.Fbutton3.BackColor = System.Drawing.Color.Transparent
        Me.Fbutton3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fbutton3.ForeColor = System.Drawing.Color.White
        Me.Fbutton3.Location = New System.Drawing.Point(354, 328)
        Me.Fbutton3.Name = "Fbutton3"
        Me.Fbutton3.Size = New System.Drawing.Size(80, 26)
        Me.Fbutton3.TabIndex = 70
        '
        'Fbutton2
        '
        Me.Fbutton2.AALabel = "Remove..."
        Me.Fbutton2.BackColor = System.Drawing.Color.Transparent
        Me.Fbutton2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fbutton2.ForeColor = System.Drawing.Color.White
        Me.Fbutton2.Location = New System.Drawing.Point(98, 328)
        Me.Fbutton2.Name = "Fbutton2"
        Me.Fbutton2.Size = New System.Drawing.Size(80, 26)
        Me.Fbutton2.TabIndex = 69
        '
        'Fbutton1
        '
        Me.Fbutton1.AALabel = "Add..."
        Me.Fbutton1.BackColor = System.Drawing.Color.Transparent
        Me.Fbutton1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fbutton1.ForeColor = System.Drawing.Color.White
        Me.Fbutton1.Location = New System.Drawing.Point(12, 328)
        Me.Fbutton1.Name = "Fbutton1"
        Me.Fbutton1.Size = New System.Drawing.Size(80, 26)
        Me.Fbutton1.TabIndex = 68
        '
        'TitleControlBox1
        '
        Me.TitleControlBox1.BackgroundImage = CType(resources.GetObject("TitleControlBox1.BackgroundImage"), System.Drawing.Image)
        Me.TitleControlBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TitleControlBox1.Location = New System.Drawing.Point(2, 2)
        Me.TitleControlBox1.Name = "TitleControlBox1"
        Me.TitleControlBox1.Size = New System.Drawing.Size(528, 29)
        Me.TitleControlBox1.TabIndex = 63
        '
        'BottomPanel
        '
        Me.BottomPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BottomPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.BottomPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomPanel.Location = New System.Drawing.Point(2, 356)
        Me.BottomPanel.Name = "BottomPanel"
        Me.BottomPanel.Size = New System.Drawing.Size(528, 2)
        Me.BottomPanel.TabIndex = 67
        '
        'TopPanel
        '
        Me.TopPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TopPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.TopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopPanel.Location = New System.Drawing.Point(2, 0)
        Me.TopPanel.Name = "TopPanel"
        Me.TopPanel.Size = New System.Drawing.Size(528, 2)
        Me.TopPanel.TabIndex = 64
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Type"
        Me.ColumnHeader2.Width = 44
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Name"
        Me.ColumnHeader1.Width = 109
        '
        'RightPanel
        '
        Me.RightPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RightPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightPanel.Location = New System.Drawing.Point(530, 0)
        Me.RightPanel.Name = "RightPanel"
        Me.RightPanel.Size = New System.Drawing.Size(2, 358)
        Me.RightPanel.TabIndex = 65
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Size"
        Me.ColumnHeader3.Width = 78
        '
        'LeftPanel
        '
        Me.LeftPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LeftPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.LeftPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftPanel.Name = "LeftPanel"
        Me.LeftPanel.Size = New System.Drawing.Size(2, 358)
        Me.LeftPanel.TabIndex = 66
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(225, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 18)
        Me.Label2.TabIndex = 62
        Me.Label2.Text = "gh"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Location"
        Me.ColumnHeader5.Width = 228
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(223, 14)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Please add the file(s) that will be assigned to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader5})
        Me.ListView1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.Location = New System.Drawing.Point(12, 52)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.OwnerDraw = True
        Me.ListView1.ShowItemToolTips = True
        Me.ListView1.Size = New System.Drawing.Size(508, 270)
        Me.ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView1.TabIndex = 60
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'AssignFilesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.WindowsApplication1.My.Resources.Resources.k4
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(532, 358)
        Me.Controls.Add(Me.TitleControlBox1)
        Me.Controls.Add(Me.TopPanel)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.Fbutton3)
        Me.Controls.Add(Me.Fbutton2)
        Me.Controls.Add(Me.Fbutton1)
        Me.Controls.Add(Me.BottomPanel)
        Me.Controls.Add(Me.RightPanel)
        Me.Controls.Add(Me.LeftPanel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListView1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(332, 48)
        Me.Name = "AssignFilesForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Assign Additional Files"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cancel As FBUTTON
    Friend WithEvents Fbutton3 As FBUTTON
    Friend WithEvents Fbutton2 As FBUTTON
    Friend WithEvents Fbutton1 As FBUTTON
    Friend WithEvents TitleControlBox1 As titleControlBox
    Friend WithEvents BottomPanel As System.Windows.Forms.Panel
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents RightPanel As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LeftPanel As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
End Class
