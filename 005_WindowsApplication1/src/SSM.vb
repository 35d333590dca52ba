''' <summary>
''' The Screen Saver Maker: the Flash Gallery Maker's window making a screen saver (.scr) through
''' SSE.exe, with the FPEP2 templates and SetSSM.txt. Its rows, their hidden ListBoxes of
''' additional files and its settings in TextBox1 are the ones AssignFilesForm2, SelectFilesForm2
''' and SaverSettingsForm work on.
''' </summary>
Public Class SSM
    Inherits FlashGalleryMakerForm

    Public Sub New()
        Templates = "\FPEP2\"
        Builder = "\SSE.exe"
        SettingsFile = "\SetSSM.txt"
        MadeFile = "Screen saver (*.scr)|*.scr"
        Text = "Screen Saver Maker"
    End Sub

    Protected Overrides Function AssignDialog() As Form
        Return AssignFilesForm2
    End Function

    Protected Overrides Function PlaylistDialog() As Form
        Return SelectFilesForm2
    End Function

    Protected Overrides Function SettingsDialog() As Form
        Return SaverSettingsForm
    End Function
End Class
