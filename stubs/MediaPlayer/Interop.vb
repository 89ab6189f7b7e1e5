' Stand-in for the Windows Media Player control's interop types (Microsoft.MediaPlayer.Interop),
' which need COM. Only the members that Mediabox calls; no sound is made, a clock stands in for
' playback, and a file's duration is read with TagLib#.

Namespace Microsoft.MediaPlayer.Interop

    ''' <summary>
    ''' Only five states are declared, while the real enumeration also has scan, buffering, waiting,
    ''' transitioning, ready and reconnecting states, so this stub never reports those.
    ''' </summary>
    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
        wmppsMediaEnded = 8
    End Enum

    Public Interface IWMPMedia
        ReadOnly Property sourceURL() As String
        ReadOnly Property duration() As Double
        ReadOnly Property durationString() As String
        Function isIdentical(ByVal pIWMPMedia As IWMPMedia) As Boolean
    End Interface

    Friend Class WMPMedia
        Implements IWMPMedia

        Private ReadOnly m_sURL As String
        Private ReadOnly m_dDuration As Double

        Public Sub New(ByVal sURL As String)
            m_sURL = sURL
            Try
                Using oFile As TagLib.File = TagLib.File.Create(sURL)
                    m_dDuration = oFile.Properties.Duration.TotalSeconds
                End Using
            Catch
                ' Not a file that TagLib# knows: the duration can't be told.
                m_dDuration = 0
            End Try
        End Sub

        Public ReadOnly Property sourceURL() As String Implements IWMPMedia.sourceURL
            Get
                Return m_sURL
            End Get
        End Property

        Public ReadOnly Property duration() As Double Implements IWMPMedia.duration
            Get
                Return m_dDuration
            End Get
        End Property

        Public ReadOnly Property durationString() As String Implements IWMPMedia.durationString
            Get
                If m_dDuration = 0 Then Return ""
                Dim iSeconds As Integer = CInt(Math.Round(m_dDuration))
                Return String.Format("{0:00}:{1:00}", iSeconds \ 60, iSeconds Mod 60)
            End Get
        End Property

        Public Function isIdentical(ByVal pIWMPMedia As IWMPMedia) As Boolean Implements IWMPMedia.isIdentical
            Return pIWMPMedia Is Me
        End Function
    End Class

    Public Class WMPPlaylist
        Private ReadOnly m_oPlayer As AxMicrosoft.MediaPlayer.Interop.AxWindowsMediaPlayer
        Friend ReadOnly Items As New List(Of IWMPMedia)

        Friend Sub New(ByVal oPlayer As AxMicrosoft.MediaPlayer.Interop.AxWindowsMediaPlayer)
            m_oPlayer = oPlayer
        End Sub

        Public ReadOnly Property Item(ByVal lIndex As Integer) As IWMPMedia
            Get
                Return Items(lIndex)
            End Get
        End Property

        Public Sub appendItem(ByVal pIWMPMedia As IWMPMedia)
            Items.Add(pIWMPMedia)
        End Sub

        ''' <summary>
        ''' Removing the current item stops the player and makes the item now at its place current,
        ''' or the new last one; an emptied list keeps its current media.
        ''' </summary>
        Public Sub removeItem(ByVal pIWMPMedia As IWMPMedia)
            Dim iIndex As Integer = Items.IndexOf(pIWMPMedia)
            If iIndex < 0 Then Exit Sub
            Items.RemoveAt(iIndex)
            If pIWMPMedia Is m_oPlayer.currentMedia Then
                m_oPlayer.Ctlcontrols.stop()
                If Items.Count > 0 Then m_oPlayer.SetCurrentMedia(Items(Math.Min(iIndex, Items.Count - 1)))
            End If
        End Sub

        Public Sub moveItem(ByVal lIndexCurrent As Integer, ByVal lIndexNew As Integer)
            Dim oMedia As IWMPMedia = Items(lIndexCurrent)
            Items.RemoveAt(lIndexCurrent)
            Items.Insert(lIndexNew, oMedia)
        End Sub

        Public Sub clear()
            m_oPlayer.Ctlcontrols.stop()
            Items.Clear()
        End Sub
    End Class

    Public Class WMPSettings
        Private m_iVolume As Integer = 50
        Friend bLoop As Boolean
        Friend bShuffle As Boolean

        Public Property volume() As Integer
            Get
                Return m_iVolume
            End Get
            Set(ByVal Value As Integer)
                m_iVolume = Math.Max(0, Math.Min(100, Value))
            End Set
        End Property

        ''' <summary>
        ''' Any mode other than loop or shuffle, such as autoRewind or showFrame, which the real
        ''' settings object accepts, is ignored without effect.
        ''' </summary>
        Public Sub setMode(ByVal bstrMode As String, ByVal varfMode As Boolean)
            Select Case bstrMode.ToLowerInvariant()
                Case "loop"
                    bLoop = varfMode
                Case "shuffle"
                    bShuffle = varfMode
            End Select
        End Sub
    End Class

    Public Class WMPControls
        Private ReadOnly m_oPlayer As AxMicrosoft.MediaPlayer.Interop.AxWindowsMediaPlayer
        Private Shared ReadOnly s_oRandom As New Random()
        Private m_dPosition As Double
        Private m_dtStarted As DateTime

        Friend Sub New(ByVal oPlayer As AxMicrosoft.MediaPlayer.Interop.AxWindowsMediaPlayer)
            m_oPlayer = oPlayer
        End Sub

        ''' <summary>
        ''' Seconds into the current media; it runs with the clock while playing.
        ''' </summary>
        Public Property currentPosition() As Double
            Get
                If m_oPlayer.playState <> WMPPlayState.wmppsPlaying Then Return m_dPosition
                Dim dPosition As Double = m_dPosition + (DateTime.Now - m_dtStarted).TotalSeconds
                If m_oPlayer.currentMedia.duration > 0 Then dPosition = Math.Min(dPosition, m_oPlayer.currentMedia.duration)
                Return dPosition
            End Get
            Set(ByVal Value As Double)
                m_dPosition = Value
                m_dtStarted = DateTime.Now
            End Set
        End Property

        ''' <summary>
        ''' Plays the current item, else the playlist's first.
        ''' </summary>
        Public Sub play()
            If m_oPlayer.currentMedia Is Nothing Then
                If m_oPlayer.currentPlaylist.Items.Count = 0 Then Exit Sub
                m_oPlayer.SetCurrentMedia(m_oPlayer.currentPlaylist.Items(0))
            End If
            If m_oPlayer.playState <> WMPPlayState.wmppsPlaying Then m_dtStarted = DateTime.Now
            m_oPlayer.SetPlayState(WMPPlayState.wmppsPlaying)
        End Sub

        Public Sub pause()
            If m_oPlayer.playState <> WMPPlayState.wmppsPlaying Then Exit Sub
            m_dPosition = currentPosition
            m_oPlayer.SetPlayState(WMPPlayState.wmppsPaused)
        End Sub

        Public Sub [stop]()
            m_dPosition = 0
            If m_oPlayer.currentMedia IsNot Nothing Then m_oPlayer.SetPlayState(WMPPlayState.wmppsStopped)
        End Sub

        Public Sub [next]()
            Dim oMedia As IWMPMedia = StepItem(1)
            If oMedia IsNot Nothing Then playItem(oMedia)
        End Sub

        Public Sub previous()
            Dim oMedia As IWMPMedia = StepItem(-1)
            If oMedia IsNot Nothing Then playItem(oMedia)
        End Sub

        Public Sub playItem(ByVal pIWMPMedia As IWMPMedia)
            m_oPlayer.SetCurrentMedia(pIWMPMedia)
            m_dPosition = 0
            m_dtStarted = DateTime.Now
            m_oPlayer.SetPlayState(WMPPlayState.wmppsPlaying)
        End Sub

        ''' <summary>
        ''' The item iStep places from the current one in playlist order: at random with shuffle,
        ''' wrapping at the ends with loop, otherwise Nothing past an end.
        ''' </summary>
        Private Function StepItem(ByVal iStep As Integer) As IWMPMedia
            Dim oItems As List(Of IWMPMedia) = m_oPlayer.currentPlaylist.Items
            Dim iIndex As Integer = oItems.IndexOf(m_oPlayer.currentMedia)
            If oItems.Count = 0 Then Return Nothing
            If m_oPlayer.settings.bShuffle AndAlso oItems.Count > 1 Then
                Dim iRandom As Integer
                Do
                    iRandom = s_oRandom.Next(oItems.Count)
                Loop While iRandom = iIndex
                Return oItems(iRandom)
            End If
            iIndex += iStep
            If iIndex < 0 OrElse iIndex >= oItems.Count Then
                If Not m_oPlayer.settings.bLoop Then Return Nothing
                iIndex = (iIndex + oItems.Count) Mod oItems.Count
            End If
            Return oItems(iIndex)
        End Function

        ''' <summary>
        ''' At the end of the media the state becomes MediaEnded and the next item plays, as a
        ''' playlist does; past the last one the player stops.
        ''' </summary>
        Friend Sub CheckMediaEnded()
            Dim dDuration As Double = m_oPlayer.currentMedia.duration
            If dDuration = 0 OrElse currentPosition < dDuration Then Exit Sub
            m_dPosition = dDuration
            m_oPlayer.SetPlayState(WMPPlayState.wmppsMediaEnded)
            Dim oMedia As IWMPMedia = StepItem(1)
            If oMedia Is Nothing Then
                [stop]()
            Else
                playItem(oMedia)
            End If
        End Sub
    End Class

End Namespace
