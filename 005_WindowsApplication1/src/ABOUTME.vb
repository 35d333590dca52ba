''' <summary>
''' An about window that, on load, disables two buttons of its title control and double-click
''' toggling, opens a web page in a new window when its link is clicked, and asks Windows for a drop
''' shadow.
''' </summary>
Public NotInheritable Class ABOUTME
    Private Const CS_DROPSHADOW As Integer = &H20000
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim w As New WebBrowser
        w.DocumentText = " "
        w.Document.Window.OpenNew("http://www.sample-products.example/", "")
    End Sub
    Private Sub ABOUTME_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        TitleControlBox1.Button14.Enabled = False
        TitleControlBox1.Button15.Enabled = False
        TitleControlBox1.IsDoubleClickToggleEnabled = False
    End Sub
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' OR-ing keeps the base class style bits and only adds the shadow bit.
            cp.ClassStyle = (cp.ClassStyle Or CS_DROPSHADOW)
            Return cp
        End Get
    End Property
End Class
