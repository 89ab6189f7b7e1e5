' Declares the fields of a Windows Forms window: its image boxes, labels, list and tree views,
' timers and tooltip, then the integer, string and flag state fields, layout constants and one
' Win32 import from user32. Because each control is declared WithEvents, any method that names one
' in a Handles clause is attached when the field is assigned, with no AddHandler call needed. With
' Option Strict On, implicit narrowing and late binding are compile errors, so the Integer flag
' and insert-after constants must be converted explicitly to IntPtr before they can be passed to
' the imported function.
Option Strict On
Option Explicit On 

Imports Microsoft.Win32
Imports System.Security.Permissions
Imports System.Drawing
Imports System.Threading

Partial Public Class fMediaBox
    Inherits System.Windows.Forms.Form

#Region " Controls... "

    ''' <summary>
    ''' Assigning a different control to a WithEvents field detaches Handles-bound methods from the
    ''' old instance and attaches them to the new one, so swapping a field also moves its event
    ''' wiring. Many image boxes come in sets under one base name, with Up/Down, On/Off or Disabled
    ''' suffixes.
    ''' </summary>
    Friend WithEvents picVol60 As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalPrevUp As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalPrevDown As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalPrevDisabled As System.Windows.Forms.PictureBox
    Friend WithEvents picProgressPeek As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents lblNormalTrackTime As System.Windows.Forms.Label
    Friend WithEvents lblNormalTrackName As System.Windows.Forms.Label
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick through the UI message loop, so its handler may
    ''' touch controls directly. A long handler also stalls painting and input, and ticks are not
    ''' queued up while the thread is busy.
    ''' </summary>
    Friend WithEvents timerProgress As System.Windows.Forms.Timer
    Friend WithEvents picVideoOnUp As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalPlayDown As System.Windows.Forms.PictureBox
    Friend WithEvents picVideoOffDown As System.Windows.Forms.PictureBox
    Friend WithEvents lblNormalAlbumName As System.Windows.Forms.Label
    Friend WithEvents picVideoOffUp As System.Windows.Forms.PictureBox
    Friend WithEvents picMoveDownDown As System.Windows.Forms.PictureBox
    Friend WithEvents picMoveUpUp As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalPauseUp As System.Windows.Forms.PictureBox
    Friend WithEvents picRandomOnUp As System.Windows.Forms.PictureBox
    Friend WithEvents picRandomOnDown As System.Windows.Forms.PictureBox
    Friend WithEvents picRandomOffDown As System.Windows.Forms.PictureBox
    Friend WithEvents picRandomOffUp As System.Windows.Forms.PictureBox
    Friend WithEvents pnlPlayer As System.Windows.Forms.Panel
    Friend WithEvents picRepeatOnDown As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalPauseDown As System.Windows.Forms.PictureBox
    Friend WithEvents picQ As System.Windows.Forms.PictureBox
    Friend WithEvents picP As System.Windows.Forms.PictureBox
    Friend WithEvents picVol20Off As System.Windows.Forms.PictureBox
    Friend WithEvents picO As System.Windows.Forms.PictureBox
    Friend WithEvents picN As System.Windows.Forms.PictureBox
    Friend WithEvents picRepeatOnUp As System.Windows.Forms.PictureBox
    Friend WithEvents picM As System.Windows.Forms.PictureBox
    Friend WithEvents picL As System.Windows.Forms.PictureBox
    Friend WithEvents picK As System.Windows.Forms.PictureBox
    Friend WithEvents picJ As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalStopUp As System.Windows.Forms.PictureBox
    Friend WithEvents picI As System.Windows.Forms.PictureBox
    Friend WithEvents picH As System.Windows.Forms.PictureBox
    Friend WithEvents picG As System.Windows.Forms.PictureBox
    Friend WithEvents picF As System.Windows.Forms.PictureBox
    Friend WithEvents picE As System.Windows.Forms.PictureBox
    Friend WithEvents picD As System.Windows.Forms.PictureBox
    Friend WithEvents picC As System.Windows.Forms.PictureBox
    Friend WithEvents picRepeatOffDown As System.Windows.Forms.PictureBox
    Friend WithEvents picB As System.Windows.Forms.PictureBox
    Friend WithEvents picA As System.Windows.Forms.PictureBox
    Friend WithEvents picVol40Off As System.Windows.Forms.PictureBox
    Friend WithEvents picHash As System.Windows.Forms.PictureBox
    Friend WithEvents picZDown As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalStopDown As System.Windows.Forms.PictureBox
    Friend WithEvents picHashDown As System.Windows.Forms.PictureBox
    Friend WithEvents picADown As System.Windows.Forms.PictureBox
    Friend WithEvents picBDown As System.Windows.Forms.PictureBox
    Friend WithEvents picCDown As System.Windows.Forms.PictureBox
    Friend WithEvents picDDown As System.Windows.Forms.PictureBox
    Friend WithEvents picEDown As System.Windows.Forms.PictureBox
    Friend WithEvents picRepeatOffUp As System.Windows.Forms.PictureBox
    Friend WithEvents picFDown As System.Windows.Forms.PictureBox
    Friend WithEvents picGDown As System.Windows.Forms.PictureBox
    Friend WithEvents picHDown As System.Windows.Forms.PictureBox
    Friend WithEvents picIDown As System.Windows.Forms.PictureBox
    Friend WithEvents picVol60Off As System.Windows.Forms.PictureBox
    Friend WithEvents picJDown As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalNextDisabled As System.Windows.Forms.PictureBox
    Friend WithEvents picKDown As System.Windows.Forms.PictureBox
    Friend WithEvents picLDown As System.Windows.Forms.PictureBox
    Friend WithEvents picMDown As System.Windows.Forms.PictureBox
    Friend WithEvents picNDown As System.Windows.Forms.PictureBox
    Friend WithEvents picODown As System.Windows.Forms.PictureBox
    Friend WithEvents picSavePlaylistDown As System.Windows.Forms.PictureBox
    Friend WithEvents picPDown As System.Windows.Forms.PictureBox
    Friend WithEvents picQDown As System.Windows.Forms.PictureBox
    Friend WithEvents picRDown As System.Windows.Forms.PictureBox
    Friend WithEvents picSDown As System.Windows.Forms.PictureBox
    Friend WithEvents picTDown As System.Windows.Forms.PictureBox
    Friend WithEvents picUDown As System.Windows.Forms.PictureBox
    Friend WithEvents picVol80Off As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalNextDown As System.Windows.Forms.PictureBox
    Friend WithEvents picVDown As System.Windows.Forms.PictureBox
    Friend WithEvents picWDown As System.Windows.Forms.PictureBox
    Friend WithEvents picXDown As System.Windows.Forms.PictureBox
    Friend WithEvents picYDown As System.Windows.Forms.PictureBox
    Friend WithEvents picLoadPlaylistDown As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Like timerProgress, these Windows Forms timers tick on the UI thread, so their handlers
    ''' never run at the same time as each other or as control events.
    ''' </summary>
    Friend WithEvents timerTrackInfo As System.Windows.Forms.Timer
    Friend WithEvents timerTrackTime As System.Windows.Forms.Timer
    ''' <summary>
    ''' One ToolTip component can hold separate text for many controls, which it keeps per control.
    ''' </summary>
    Friend WithEvents ttTrackInfo As System.Windows.Forms.ToolTip
    Friend WithEvents pnlMiniMode As System.Windows.Forms.Panel
    Friend WithEvents timerScroll As System.Windows.Forms.Timer
    Friend WithEvents picMinimodeDown As System.Windows.Forms.PictureBox
    Friend WithEvents picMinimodeUp As System.Windows.Forms.PictureBox
    Friend WithEvents picCloseMini As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalNextUp As System.Windows.Forms.PictureBox
    Friend WithEvents picVol100Off As System.Windows.Forms.PictureBox
    Friend WithEvents picSwitchBack As System.Windows.Forms.PictureBox
    Friend WithEvents picPauseUp As System.Windows.Forms.PictureBox
    Friend WithEvents picRemoveSelectedDown As System.Windows.Forms.PictureBox
    Friend WithEvents picPauseDown As System.Windows.Forms.PictureBox
    Friend WithEvents picPrevDisabled As System.Windows.Forms.PictureBox
    Friend WithEvents picNextDisabled As System.Windows.Forms.PictureBox
    Friend WithEvents picPlaylistUp As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayUp As System.Windows.Forms.PictureBox
    Friend WithEvents picStopUp As System.Windows.Forms.PictureBox
    Friend WithEvents picPrevUp As System.Windows.Forms.PictureBox
    Friend WithEvents picProgress As System.Windows.Forms.PictureBox
    Friend WithEvents picNextUp As System.Windows.Forms.PictureBox
    Friend WithEvents picNextDown As System.Windows.Forms.PictureBox
    Friend WithEvents picVol20 As System.Windows.Forms.PictureBox
    Friend WithEvents picPrevDown As System.Windows.Forms.PictureBox
    Friend WithEvents picRemoveAllDown As System.Windows.Forms.PictureBox
    Friend WithEvents picStopDown As System.Windows.Forms.PictureBox
    Friend WithEvents picPlayDown As System.Windows.Forms.PictureBox
    Friend WithEvents picPlaylistDown As System.Windows.Forms.PictureBox
    Friend WithEvents picSwitchBackDown As System.Windows.Forms.PictureBox
    Friend WithEvents picCloseMiniDown As System.Windows.Forms.PictureBox
    Friend WithEvents picMiniHeaderScroll As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalVol100Off As System.Windows.Forms.PictureBox
    Friend WithEvents picMiniHeader As System.Windows.Forms.PictureBox
    Friend WithEvents picFooter As System.Windows.Forms.PictureBox
    Friend WithEvents lblTrackName As System.Windows.Forms.Label
    Friend WithEvents picVol40 As System.Windows.Forms.PictureBox
    Friend WithEvents picLoadPlaylistUp As System.Windows.Forms.PictureBox
    Friend WithEvents lblTrackTimeMini As System.Windows.Forms.Label
    Friend WithEvents lblAlbumName As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents picVol100 As System.Windows.Forms.PictureBox
    Friend WithEvents picVol80 As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalVol20Off As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalVol40Off As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalVol60Off As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalVol80Off As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalVol100On As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalVol80On As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalVol60On As System.Windows.Forms.PictureBox
    Friend WithEvents picSavePlaylistUp As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalVol40On As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalVol20On As System.Windows.Forms.PictureBox
    Friend WithEvents picNormalPlayUp As System.Windows.Forms.PictureBox
    Friend WithEvents picRemoveAllUp As System.Windows.Forms.PictureBox
    Friend WithEvents picRemoveSelectedUp As System.Windows.Forms.PictureBox
    Friend WithEvents picMoveUpDown As System.Windows.Forms.PictureBox
    Friend WithEvents picMoveDownUp As System.Windows.Forms.PictureBox

#End Region

#Region " Declarations... "

    ''' <summary>
    ''' All three share one As Integer clause and start at 0 until first written, so any read before
    ''' then sees zero.
    ''' </summary>
    Private TempX, TempY, TempLVWY As Integer

    ''' <summary>
    ''' Starts at 0, which is also the first position of a zero-based list, so an unset value cannot
    ''' be told apart from a genuine first index.
    ''' </summary>
    Private m_iCurrentTrackIndex As Integer
    ''' <summary>
    ''' Each name on this line has its own As clause. The result is the same as the shared clause
    ''' above, and all three start at 0.
    ''' </summary>
    Private m_iTrackInfo As Integer, m_iMiniX As Integer, m_iMiniY As Integer

    'Tracks before scroll happens in playlist.
    Private m_iTracksBeforeScroll, m_iTracksBeforeScrollMini As Integer
    'Height of mini playlist.
    Private m_iMiniModePlaylistHeight As Integer

    'Volume level of player.
    Private m_iVolumeLevel As Integer

    'Height of playlist
    Private Const PLAYLIST_HEIGHT As Integer = 315
    ''' <summary>
    ''' These are compile-time constants, so their values are substituted wherever they are used.
    ''' Changing one changes every such use on the next build.
    ''' </summary>
    Private Const MINI_MODE_HEIGHT As Integer = 73
    Private Const MINI_MODE_WIDTH As Integer = 459

    'Scrolling text in mini mode.
    Private m_sMiniModeTrackName As String

    ''' <summary>
    ''' Boolean fields start False, so the form begins with none of these modes or mouse-down states
    ''' set until code sets them.
    ''' </summary>
    Private m_bMiniPlaylistOpen As Boolean
    Private m_bInMiniMode As Boolean
    Private m_bFormMouseDown As Boolean
    Private m_bRandomMode As Boolean
    Private m_bLVWMouseDown As Boolean

    'Api flags.
    Private Const SWP_NOSIZE As Integer = &H1
    ''' <summary>
    ''' Combined as SWP_NOSIZE Or SWP_NOMOVE, which equals &amp;H3, these Win32 bits make
    ''' SetWindowPos ignore its X, Y, cx and cy arguments. Only the Z order then changes, and zeros
    ''' can be passed for those four values.
    ''' </summary>
    Private Const SWP_NOMOVE As Integer = &H2
    ''' <summary>
    ''' -1 is the Win32 HWND_TOPMOST value for hWndInsertAfter. It places the window above all
    ''' non-topmost windows and keeps it there when other windows are activated. Because that
    ''' parameter is IntPtr and Option Strict is on, it must be passed as New IntPtr(HWND_TOPMOST).
    ''' </summary>
    Private Const HWND_TOPMOST As Integer = -1

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

#Region " Api... "

    ''' <summary>
    ''' Binds to the Win32 SetWindowPos export. hwnd takes a window handle such as the form's Handle
    ''' property, and reading that property creates the native window if it does not yet exist. The
    ''' Integer result carries the Win32 BOOL: nonzero on success, zero on failure. Under Option
    ''' Strict every IntPtr argument needs an explicit conversion from Integer, while the Integer
    ''' coordinates and flags pass as they are.
    ''' </summary>
    Private Declare Function SetWindowPos Lib "user32" (ByVal hwnd As IntPtr, ByVal hWndInsertAfter As IntPtr, ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer

#End Region

End Class
