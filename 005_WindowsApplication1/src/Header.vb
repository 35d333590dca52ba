Public Class Header
    Dim Label2 As String
    Public Property AALabel() As String
        Get
            Return Label2
        End Get
        Set(ByVal Value As String)
            Label2 = Value
        End Set
    End Property

    ''' <summary>
    ''' AALabel reaches the label only at load, so later changes are not shown.
    ''' </summary>
    Private Sub Header_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Label3.Text = AALabel
    End Sub
End Class
