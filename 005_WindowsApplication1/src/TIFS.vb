''' <summary>
''' The Temporary Internet Files Searcher: the Computer Drives Searcher aimed at the browser's cache
''' folder. ATAP reads its rows with SourceMode 2.
''' </summary>
Public Class TIFS
    Inherits DriveSearchForm

    Private Sub TIFS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RadioButton2.Checked = True
        TextBox1.Text = Environment.GetFolderPath(Environment.SpecialFolder.InternetCache)
    End Sub
End Class
