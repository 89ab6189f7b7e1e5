' Stand-in for the Windows Media Player ActiveX control (AxMicrosoft.MediaPlayer.Interop), which
' needs COM. A plain Windows Forms control with only the members that Mediabox calls; no sound
' or picture is made. Events are raised on the UI thread whenever the state or item changes.

Imports System.ComponentModel
Imports System.Windows.Forms
Imports Microsoft.MediaPlayer.Interop

Namespace AxMicrosoft.MediaPlayer.Interop

    Public Class _WMPOCXEvents_PlayStateChangeEvent
        Public newState As Integer

        Public Sub New(ByVal newState As Integer)
            Me.newState = newState
        End Sub
    End Class

    Public Class _WMPOCXEvents_CurrentItemChangeEvent
        Public pdispMedia As Object

        Public Sub New(ByVal pdispMedia As Object)
            Me.pdispMedia = pdispMedia
        End Sub
    End Class

    Public Delegate Sub _WMPOCXEvents_PlayStateChangeEventHandler(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlayStateChangeEvent)
    Public Delegate Sub _WMPOCXEvents_CurrentItemChangeEventHandler(ByVal sender As Object, ByVal e As _WMPOCXEvents_CurrentItemChangeEvent)

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Public Event PlayStateChange As _WMPOCXEvents_PlayStateChangeEventHandler
        Public Event CurrentItemChange As _WMPOCXEvents_CurrentItemChangeEventHandler

        Private m_oPlaylist As WMPPlaylist
        Private m_oMedia As IWMPMedia
        Private m_ePlayState As WMPPlayState = WMPPlayState.wmppsUndefined
        Private ReadOnly m_oSettings As New WMPSettings()
        Private ReadOnly m_oControls As WMPControls
        Private WithEvents m_oClock As New Timer()

        Public Sub New()
            m_oPlaylist = New WMPPlaylist(Me)
            m_oControls = New WMPControls(Me)
            m_oClock.Interval = 100
            BackColor = System.Drawing.Color.Black
        End Sub

        Public Property OcxState() As AxHost.State

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property currentPlaylist() As WMPPlaylist
            Get
                Return m_oPlaylist
            End Get
        End Property

        Public ReadOnly Property currentMedia() As IWMPMedia
            Get
                Return m_oMedia
            End Get
        End Property

        Public ReadOnly Property playState() As WMPPlayState
            Get
                Return m_ePlayState
            End Get
        End Property

        Public ReadOnly Property settings() As WMPSettings
            Get
                Return m_oSettings
            End Get
        End Property

        Public ReadOnly Property Ctlcontrols() As WMPControls
            Get
                Return m_oControls
            End Get
        End Property

        ''' <summary>
        ''' Setting it makes a new current playlist that holds just that file's media, current and
        ''' stopped.
        ''' </summary>
        Public Property URL() As String
            Get
                If m_oMedia Is Nothing Then Return ""
                Return m_oMedia.sourceURL
            End Get
            Set(ByVal Value As String)
                ' Unlike the real control, whose autoStart setting is on by default so that
                ' setting URL starts playback, this stub leaves the new media stopped.
                m_oControls.stop()
                newPlaylist("", "")
                m_oPlaylist.appendItem(newMedia(Value))
                SetCurrentMedia(m_oPlaylist.Items(0))
            End Set
        End Property

        Public Function newPlaylist(ByVal bstrName As String, ByVal bstrURL As String) As WMPPlaylist
            ' Both arguments are ignored, and the new playlist becomes current at once, whereas
            ' the real newPlaylist only returns a playlist that must then be assigned to
            ' currentPlaylist.
            m_oPlaylist = New WMPPlaylist(Me)
            Return m_oPlaylist
        End Function

        Public Function newMedia(ByVal bstrURL As String) As IWMPMedia
            Return New WMPMedia(bstrURL)
        End Function

        Friend Sub SetCurrentMedia(ByVal oMedia As IWMPMedia)
            If oMedia Is m_oMedia Then Exit Sub
            m_oMedia = oMedia
            RaiseEvent CurrentItemChange(Me, New _WMPOCXEvents_CurrentItemChangeEvent(oMedia))
        End Sub

        Friend Sub SetPlayState(ByVal eState As WMPPlayState)
            If eState = m_ePlayState Then Exit Sub
            m_ePlayState = eState
            m_oClock.Enabled = (eState = WMPPlayState.wmppsPlaying)
            RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(eState))
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then m_oClock.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        Private Sub m_oClock_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_oClock.Tick
            m_oControls.CheckMediaEnded()
        End Sub

    End Class

End Namespace
