' Declares the designer half of the main window: the disposal override, the component container,
' one WithEvents field per control, timer and menu item, a block of player state fields, and a
' Win32 key-state import. The controls include a hosted ActiveX Shockwave Flash player, a ListView
' with two column headers, many Panel, Button, Label and PictureBox fields, and two menu systems:
' ToolStrip drop-down menus and older ContextMenu/MenuItem menus. Because the control fields are
' WithEvents, any handler declared with a Handles clause on one of them is attached when the field
' is assigned. None of the state fields has an initializer, so each starts at its type's default
' until other code sets it.
Imports System.Runtime.InteropServices
Imports System.Threading


Imports AxShockwaveFlashObjects
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.ComponentModel
Imports System.Xml.Linq
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure MyBase.Dispose still runs if disposing the container throws, so
        ' the window handle and base resources are released either way.
        Try
            ' Managed components are touched only when disposing is True. On the finalizer path
            ' (False) they may already be collected. The Nothing check covers a form that never
            ' created a component container.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes every component that was added to it, such as
                ' timers, tooltips and image lists.
                components.Dispose()
            End If
        Finally
            ' Runs last so that the base Form tears down its controls and handle after the
            ' container has been emptied.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The ImageList is an owned component and is released through the components container rather
    ''' than through the control tree.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' A Windows.Forms.Timer raises Tick on the UI thread, so its handler can read and change
    ''' controls directly without Invoke. The same holds for Timer2, Timer3, Timer4 and Timer5.
    ''' </summary>
    Friend WithEvents RunnerTimer As System.Windows.Forms.Timer
    Friend WithEvents RightP As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents cced As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents asd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    ''' <summary>
    ''' This is the interop wrapper from AxShockwaveFlashObjects that hosts the Flash ActiveX
    ''' control. Its events and properties go through COM, so they need the ActiveX control to be
    ''' registered on the machine.
    ''' </summary>
    Friend WithEvents FlashOCX As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents TopBorder As System.Windows.Forms.Panel
    Friend WithEvents BottomBorder As System.Windows.Forms.Panel
    Friend WithEvents RightBorder As System.Windows.Forms.Panel
    Friend WithEvents LeftBorder As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents PlaylistButton As System.Windows.Forms.Button
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    ''' <summary>
    ''' This menu uses the older ContextMenu/MenuItem classes, unlike the ToolStrip menus declared
    ''' further down. The two families have different item types and Click event signatures, so
    ''' items cannot be moved between them.
    ''' </summary>
    Friend WithEvents ContextMenu3 As System.Windows.Forms.ContextMenu
    Friend WithEvents NewPlaylistMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents DeletePlaylistMenuItem As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' PlaylistMenu is also a ContextMenu, and PlaylistMenuItem and sapa are MenuItem objects, not
    ''' ToolStripMenuItem objects.
    ''' </summary>
    Friend WithEvents PlaylistMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents PlaylistMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents sapa As System.Windows.Forms.MenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents SeekLn As System.Windows.Forms.Panel
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents TrimE As System.Windows.Forms.Panel
    Friend WithEvents TrimB As System.Windows.Forms.Panel
    Friend WithEvents Seeker As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The field is typed Button despite its name, so only Button members and events are available
    ''' through it.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents VolumeTrackEnd As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents VolumeTrackStart As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents VolumeLabel As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    ''' <summary>
    ''' The ListView is paired with ColumnHeader1 and ColumnHeader2, which gives it two columns when
    ''' shown in Details view.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    ''' <summary>
    ''' A single ToolTip component can supply tip text for any number of controls through
    ''' SetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Showtime As System.Windows.Forms.Panel
    Friend WithEvents showtext As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents BottomRightGrip As System.Windows.Forms.Panel
    Friend WithEvents BottomLeftGrip As System.Windows.Forms.Panel
    ''' <summary>
    ''' MenuItem82 is a classic MenuItem and belongs to the ContextMenu family above.
    ''' </summary>
    Friend WithEvents MenuItem82 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' FileMenu, ViewMenu, ToolsMenu, MoreMenu and the other ToolStripDropDownMenu fields are
    ''' standalone drop-downs. They appear only when assigned as a DropDown or shown explicitly.
    ''' </summary>
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripDropDownMenu
    Friend WithEvents PlaylistsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PlaylistFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToThePlaylistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents t4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents t5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenu As System.Windows.Forms.ToolStripDropDownMenu
    Friend WithEvents FullScreenModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PlayAsSequenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SmoothVideoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' v1, v2 and v3 are three ToolStripMenuItem fields declared together.
    ''' </summary>
    Friend WithEvents v1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents v2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents v3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlignModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' k1 to k5 are five items declared together, and g0 to g9 below are ten more.
    ''' </summary>
    Friend WithEvents k1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents k2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents k3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents k4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents k5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents g0 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents g1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents g2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents g3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents g4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents g5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents g6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents g7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents g8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents g9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripDropDownMenu
    Friend WithEvents FlashGalleryMakerToexeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComputerDrivesSearcherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TemporaryInternetFilesSearcherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FlashFilesDownloaderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TakingAScreenshotTojpegToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ScreenSaverMakerToscrToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoreMenu As System.Windows.Forms.ToolStripDropDownMenu
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents ToolStripDropDownMenu1 As System.Windows.Forms.ToolStripDropDownMenu
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlaylistFilesMenu As System.Windows.Forms.ToolStripDropDownMenu
    Friend WithEvents to0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NewPlaylistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeletePlaylistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlaylistsMenu As System.Windows.Forms.ToolStripDropDownMenu
    Friend WithEvents AddToPlaylistMenu As System.Windows.Forms.ToolStripDropDownMenu
    Friend WithEvents AddNowPlayingFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlaylistItemMenu As System.Windows.Forms.ToolStripDropDownMenu
    Friend WithEvents ArrangeThePlaylistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenFilesLocationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ArrangeInASeparateWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToPlaylistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoveToPlaylistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label

    ''' <summary>
    ''' 131072 equals &amp;H20000, which is the value of the Win32 CS_DROPSHADOW window class style
    ''' bit.
    ''' </summary>
    Private Const CS_DROPSHADOW As Integer = 131072
   
    ''' <summary>
    ''' String fields in this block start as Nothing, not as an empty string, so a read before
    ''' assignment must allow for Nothing.
    ''' </summary>
    Private _currentVideoPath As String
    ''' <summary>
    ''' Dim at class level declares a Private field. The same applies to the other Dim lines here.
    ''' </summary>
    Dim _savedCursor As System.Windows.Forms.Cursor
    Private _playAsSequence As Boolean
    Dim _isPaused As Boolean
    Dim _flashPlayer As AxShockwaveFlash
    ''' <summary>
    ''' Public fields such as _seekCount, _videoPath, _duration and _position can be read and
    ''' written by any code holding the form, with no validation.
    ''' </summary>
    Public _seekCount As Integer
    Dim _appPath As String
    Dim _openedPath As String
    Dim _mediaPath As String
    Dim _playlistName As String
    Dim IsFLV As Boolean
    Dim _originalPath As String
    Dim _itemCount As Integer
    Public _videoPath As String

    Private _smoothing As Short
    Private _counter As Integer
    Private _pageIndex As Integer
    Private _cropValue As Integer
    Private _playOffset As Integer
    ''' <summary>
    ''' Both _duration and _position take the trailing As String, because a VB declaration list
    ''' shares one type.
    ''' </summary>
    Public _duration, _position As String

    Private _navigationOrder As Integer
    ''' <summary>
    ''' Rectangle is a structure, so VideoRect starts as an all-zero rectangle rather than Nothing.
    ''' </summary>
    Private VideoRect As Rectangle
    Private _alignMode As Integer
    Private _screenMode As String

    ''' <summary>
    ''' The Win32 function returns a SHORT, but it is declared here as UShort. A key that is
    ''' currently down therefore reads as 32768 or more, because the &amp;H8000 bit is set. For
    ''' example, &amp;H8001 reads as 32769, where the low bit marks a press since the previous
    ''' query. ExactSpelling means no A/W suffix is searched for. SetLastError lets
    ''' Marshal.GetLastWin32Error read the failure code.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32.dll", EntryPoint:="GetAsyncKeyState", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Public Shared Function GetAsyncKeyState(ByVal vKey As Integer) As UShort
    End Function
    ''' <summary>
    ''' A RegistryKey is IDisposable. The Dispose override above releases only the components
    ''' container.
    ''' </summary>
    Private _registryKey As Microsoft.Win32.RegistryKey

   
    Private Fromwhere As String

    Private _lastLayout As Integer

   
    ''' <summary>
    ''' x and y are both Integer because they share the trailing As clause, and both start at 0.
    ''' </summary>
    Private x, y As Integer
    Private menup As Boolean
    ''' <summary>
    ''' Point and Size are structures, so _clickPoint, Current and _startPoint start as (0,0) and
    ''' never hold Nothing.
    ''' </summary>
    Private _clickPoint As System.Drawing.Point
    Public Current As System.Drawing.Size
    Private _startPoint As System.Drawing.Point
    ''' <summary>
    ''' Like VideoRect, AnCurrent starts as an all-zero Rectangle.
    ''' </summary>
    Private AnCurrent As Rectangle
    ''' <summary>
    ''' Short fields WindowST and _powerState start at 0, the same value as an explicit zero
    ''' assignment.
    ''' </summary>
    Private WindowST As Short
    Private _powerState As Short
    ''' <summary>
    ''' Boolean flags such as _isDragging and _cursorShown start False until assigned.
    ''' </summary>
    Private _isDragging As Boolean
    ''' <summary>
    ''' Being a structure, _lastMousePosition starts at (0,0), so a movement delta computed before
    ''' its first assignment is measured from the origin.
    ''' </summary>
    Private _lastMousePosition As System.Drawing.Point
    Private _cursorShown As Boolean
  
End Class
