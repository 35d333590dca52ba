''' <summary>
''' The Windows Forms RichTextBox with Find selecting the match, as it does on Windows; Mono's Find
''' returns the index and leaves the selection where it was. The code reads every match through
''' SelectionStart and SelectedText after Find. Each New RichTextBox in a project that compiles this
''' file makes this class, because the project's own namespace comes before its imports; FM30
''' compiles it too.
''' </summary>
Public Class RichTextBox
    Inherits System.Windows.Forms.RichTextBox

    Public Overloads Function Find(ByVal str As String) As Integer
        Return Find(str, 0, RichTextBoxFinds.None)
    End Function

    Public Overloads Function Find(ByVal str As String, ByVal options As RichTextBoxFinds) As Integer
        Return Find(str, 0, options)
    End Function

    Public Overloads Function Find(ByVal str As String, ByVal start As Integer, ByVal options As RichTextBoxFinds) As Integer
        Dim index As Integer = MyBase.Find(str, start, options)
        If index >= 0 Then [Select](index, str.Length)
        Return index
    End Function
End Class
