Public Class FBUTTON
    Dim Label2 As String
    ''' <summary>
    ''' The button's click: raised when the control, its panel or its label is clicked.
    ''' </summary>
    Public Event ClickZ(ByVal sender As Object, ByVal e As System.EventArgs)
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

    Private Sub Part_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, Panel11.Click, Label3.Click
        RaiseEvent ClickZ(Me, e)
    End Sub
End Class
