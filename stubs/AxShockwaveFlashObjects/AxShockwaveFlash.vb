' Stand-in for the Shockwave Flash Player ActiveX control, a renderer that cannot be had here.
' It is a plain Control with only the members the program calls: it keeps the values it is given,
' paints the file name of the loaded movie instead of playing it, and lets its caller raise
' FSCommand, the event a playing movie would send.

Namespace AxShockwaveFlashObjects

    Public Class _IShockwaveFlashEvents_FSCommandEvent
        Public command As String
        Public args As String

        Public Sub New(ByVal command As String, ByVal args As String)
            Me.command = command
            Me.args = args
        End Sub
    End Class

    Public Class AxShockwaveFlash
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private _movie As String = ""

        Public Sub New()
            ' The player takes the keyboard focus, as the ActiveX control does.
            SetStyle(ControlStyles.Selectable, True)
        End Sub

        Public Event FSCommand(ByVal sender As Object, ByVal e As _IShockwaveFlashEvents_FSCommandEvent)

        Public Property FlashVars As String = ""
        Public Property Quality2 As String = "High"
        Public Property CtlScale As String = "ShowAll"
        Public Property ScaleMode As Integer
        Public Property AlignMode As Integer
        Public Property Menu As Boolean = True
        Public Property BackgroundColor As Integer = -1
        Public Property BGColor As String = ""
        Public Property AllowFullScreen As String = "false"
        Public Property OcxState As AxHost.State

        Public Property Movie As String
            Get
                Return _movie
            End Get
            Set(ByVal value As String)
                _movie = value
                Invalidate()
            End Set
        End Property

        Public Sub Play()
            Invalidate()
        End Sub

        ''' <summary>Raises FSCommand as the movie would.</summary>
        Public Sub RaiseFSCommand(ByVal command As String, ByVal args As String)
            RaiseEvent FSCommand(Me, New _IShockwaveFlashEvents_FSCommandEvent(command, args))
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.Clear(Color.Black)
            Dim name As String = _movie.Substring(_movie.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
            TextRenderer.DrawText(e.Graphics, name, Font, ClientRectangle, Color.White)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
