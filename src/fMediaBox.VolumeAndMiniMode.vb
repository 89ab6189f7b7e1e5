' Drives a skinned media player in which picture boxes stand in for buttons, volume steps and a
' seek bar. The handlers call the embedded Windows Media Player control and restack images with
' BringToFront, so the right "on", "off" or "down" picture ends up on top. There are two volume
' bars, one for the normal layout and one for mini mode, and each has a Set...VolumeImages routine
' that redraws it from the player's volume when the layout changes. picMinimodeUp enters mini mode
' and picSwitchBack leaves it. Both use m_bInMiniMode, m_bMiniPlaylistOpen and the saved
' m_iMiniX/m_iMiniY position, which CloseMediaBox passes to mMediaBox.SaveMiniModeConfig before
' the application exits.
Partial Public Class fMediaBox
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Clicking the lit 60 step sets the volume to 60 and only restacks the 80 and 100 steps to
    ''' their off images; the 20 to 60 images are left as they are.
    ''' </summary>
    Private Sub picNormalVol60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picNormalVol60On.Click
        AxWindowsMediaPlayer1.settings.volume = 60
        picNormalVol80Off.BringToFront()
        picNormalVol100Off.BringToFront()
    End Sub

    ''' <summary>
    ''' Clicking the unlit 80 step sets 80 and lights every step from 20 through 80; the 100 image
    ''' is not restacked here.
    ''' </summary>
    Private Sub picNormalVol80Off_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picNormalVol80Off.Click
        AxWindowsMediaPlayer1.settings.volume = 80
        picNormalVol20On.BringToFront()
        picNormalVol40On.BringToFront()
        picNormalVol60On.BringToFront()
        picNormalVol80On.BringToFront()
    End Sub

    Private Sub picNormalVol80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picNormalVol80On.Click
        AxWindowsMediaPlayer1.settings.volume = 80
        picNormalVol100Off.BringToFront()
    End Sub

    ''' <summary>
    ''' Clicking the unlit 100 step lights all five normal-layout steps.
    ''' </summary>
    Private Sub picNormalVol100Off_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picNormalVol100Off.Click
        AxWindowsMediaPlayer1.settings.volume = 100
        picNormalVol20On.BringToFront()
        picNormalVol40On.BringToFront()
        picNormalVol60On.BringToFront()
        picNormalVol80On.BringToFront()
        picNormalVol100On.BringToFront()
    End Sub

    ''' <summary>
    ''' Lights each step whose band the volume has reached, for example 55 falls in 41 To 60, so 20,
    ''' 40 and 60 go on and 80 and 100 go off. Every band restacks all five images, so the result
    ''' does not depend on how they were stacked before. A volume of 0 matches no Case and leaves
    ''' the images as they were.
    ''' </summary>
    Private Sub SetNormalVolumeImages()
        With AxWindowsMediaPlayer1.settings
            Select Case .volume
                Case 1 To 20
                    picNormalVol20On.BringToFront()
                    picNormalVol40Off.BringToFront()
                    picNormalVol60Off.BringToFront()
                    picNormalVol80Off.BringToFront()
                    picNormalVol100Off.BringToFront()
                Case 21 To 40
                    picNormalVol20On.BringToFront()
                    picNormalVol40On.BringToFront()
                    picNormalVol60Off.BringToFront()
                    picNormalVol80Off.BringToFront()
                    picNormalVol100Off.BringToFront()
                Case 41 To 60
                    picNormalVol20On.BringToFront()
                    picNormalVol40On.BringToFront()
                    picNormalVol60On.BringToFront()
                    picNormalVol80Off.BringToFront()
                    picNormalVol100Off.BringToFront()
                Case 61 To 80
                    picNormalVol20On.BringToFront()
                    picNormalVol40On.BringToFront()
                    picNormalVol60On.BringToFront()
                    picNormalVol80On.BringToFront()
                    picNormalVol100Off.BringToFront()
                Case Is > 80
                    picNormalVol20On.BringToFront()
                    picNormalVol40On.BringToFront()
                    picNormalVol60On.BringToFront()
                    picNormalVol80On.BringToFront()
                    picNormalVol100On.BringToFront()
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Moves and narrows picProgressPeek so that it covers the part of picProgress to the right of
    ''' the play position, which shows how far playback has got.
    ''' </summary>
    Private Sub timerProgress_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerProgress.Tick
        Dim iTotalWidth As Integer
        Dim dDuration As Double
        With AxWindowsMediaPlayer1.currentMedia
            dDuration = .duration
            iTotalWidth = picProgress.Width
        End With

        Dim dFraction As Double

        ' A duration of 0 returns before the division and leaves the bar unchanged.
        If dDuration = 0 Then Exit Sub

        dFraction = AxWindowsMediaPlayer1.Ctlcontrols.currentPosition / dDuration

        ' Example: a bar 200 px wide at 30 s of a 120 s track gives a fraction of 0.25, so the
        ' peek is 150 px wide and starts 50 px right of the bar's left edge.
        picProgressPeek.Width = CInt(iTotalWidth - (iTotalWidth * dFraction))
        picProgressPeek.Left = CInt(picProgress.Left + (iTotalWidth * dFraction))

    End Sub

    ''' <summary>
    ''' A click on the overlay is turned back into a picProgress coordinate by adding the overlay's
    ''' offset from the bar to e.X. For example, if the overlay starts 50 px into a 200 px bar and
    ''' the click lands at X 10, that is 60/200 = 0.3 of the duration.
    ''' </summary>
    Private Sub picProgressPeek_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picProgressPeek.MouseDown
        Dim iClick As Integer
        Dim iTotalWidth As Integer
        Dim dFraction As Double
        Dim dDuration As Double

        iClick = picProgressPeek.Left - picProgress.Left + e.X

        dDuration = AxWindowsMediaPlayer1.currentMedia.duration

        iTotalWidth = picProgress.Width

        dFraction = iClick / iTotalWidth

        ' With a duration of 0 the play position is left untouched.
        If dDuration = 0 Then Exit Sub

        AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = dFraction * dDuration
    End Sub

    ''' <summary>
    ''' A click on the bar itself maps e.X straight to a fraction of the bar width and then to a
    ''' play position.
    ''' </summary>
    Private Sub picProgress_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picProgress.MouseDown
        Dim iClick As Integer
        Dim iTotalWidth As Integer
        Dim dFraction As Double
        Dim dDuration As Double

        iClick = e.X
        dDuration = AxWindowsMediaPlayer1.currentMedia.duration
        iTotalWidth = picProgress.Width
        dFraction = iClick / iTotalWidth

        If dDuration = 0 Then Exit Sub

        AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = dFraction * dDuration
    End Sub

    ''' <summary>
    ''' Switches to the compact always-on-top layout by shrinking the form to the size of
    ''' pnlMiniMode and hiding the player control.
    ''' </summary>
    Private Sub picMinimodeUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picMinimodeUp.MouseUp
        m_bInMiniMode = True

        picMinimodeUp.BringToFront()

        TopMost = True

        ' Restores the last mini-mode position, or the default one when none was kept.
        PlaceMiniModeWindow()

        pnlMiniMode.Height = MINI_MODE_HEIGHT

        pnlMiniMode.Visible = True

        ' The panel sits at the form's origin and the form takes the panel's size, so the panel
        ' fills the whole window.
        pnlMiniMode.Location = New Point(0, 0)

        Me.Height = pnlMiniMode.Height

        Me.Width = pnlMiniMode.Width

        picMiniHeader.Visible = False
        picMiniHeaderScroll.Visible = True

        AxWindowsMediaPlayer1.Visible = False

        ' The mini volume bar has its own images, so it is redrawn from the current volume on each
        ' entry.
        SetMiniVolumeImages()

        ' Shows the pause image while playing, so the play/pause toggle matches the player state.
        If AxWindowsMediaPlayer1.playState = Microsoft.MediaPlayer.Interop.WMPPlayState.wmppsPlaying Then
            picPauseUp.BringToFront()
        End If

        ' The guard skips empty playlists. Otherwise the labels read sub-items 5 and 1 of the row
        ' at m_iCurrentTrackIndex, which must be a valid row index.
        If lvwPlaylist.Items.Count > 0 Then
            lblAlbumName.Text = lvwPlaylist.Items(m_iCurrentTrackIndex).SubItems(5).Text
            lblTrackName.Text = lvwPlaylist.Items(m_iCurrentTrackIndex).SubItems(1).Text
        End If
    End Sub

    Private Sub picSwitchBack_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSwitchBack.MouseDown
        picSwitchBackDown.Visible = True
        picSwitchBackDown.BringToFront()
        picSwitchBack.Visible = False
    End Sub

    ''' <summary>
    ''' Handles both the normal and the pressed image, so the release is caught by whichever one
    ''' receives it.
    ''' </summary>
    Private Sub picSwitchBack_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSwitchBack.MouseUp, picSwitchBackDown.MouseUp
        m_bInMiniMode = False

        picSwitchBack.Visible = True
        picSwitchBackDown.Visible = False
        picMiniHeader.Visible = False
        picMiniHeaderScroll.Visible = False

        picSwitchBack.BringToFront()

        ' A form taller than MINI_MODE_HEIGHT means the mini playlist is open. Setting
        ' m_bMiniPlaylistOpen to True makes picPlaylistUp_MouseUp take its closing branch.
        If Me.Height > MINI_MODE_HEIGHT Then
            m_bMiniPlaylistOpen = True
            Call picPlaylistUp_MouseUp(sender, e)
        End If

        ' The mini-mode position is kept before the form is recentred, so the next entry to mini
        ' mode returns here and CloseMediaBox can save it.
        m_iMiniX = Me.Left
        m_iMiniY = Me.Top

        picFooter.Visible = False

        TopMost = False

        pnlMiniMode.Visible = False

        ' Fixed normal-layout size and placements undo the resizing that the mini playlist applied
        ' to the list and the player control.
        Me.Height = 840
        Me.Width = 1288

        With lvwPlaylist
            .Width = 503
            .Height = 296
            .Location = New Point(697, 416)
            .Columns(0).Width = 210
            .Columns(1).Width = 220
            .Columns(2).Width = 55
            .Font = New Font("Tahoma", 8, FontStyle.Regular)
        End With

        With AxWindowsMediaPlayer1
            .Width = 503
            .Height = 45
            .Location = New Point(697, 711)
            .Visible = True
        End With

        ' Brings the normal-layout volume bar into line with any change made through the mini bar.
        SetNormalVolumeImages()

        Me.CenterToScreen()

        picMiniHeader.Visible = False
        picMiniHeaderScroll.Visible = False
    End Sub

    Private Sub picPlayUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayUp.MouseDown
        picPlayDown.BringToFront()
    End Sub

    Private Sub picPlayUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlayUp.MouseUp
        ' After play the pause image is brought forward, so the same spot acts as a toggle.
        AxWindowsMediaPlayer1.Ctlcontrols.play()
        picPauseUp.BringToFront()
    End Sub

    Private Sub picPauseUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPauseUp.MouseDown
        picPauseDown.BringToFront()
    End Sub

    Private Sub picPauseUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPauseUp.MouseUp
        AxWindowsMediaPlayer1.Ctlcontrols.pause()
        ' The volume is stored after pausing. Play leaves the volume as the user has set it.
        m_iVolumeLevel = AxWindowsMediaPlayer1.settings.volume
        picPlayUp.BringToFront()
    End Sub

    Private Sub picStopUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picStopUp.MouseDown
        picStopDown.BringToFront()
    End Sub

    Private Sub picStopUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picStopUp.MouseUp
        ' The stop image is restored and then the play image is put on top, so play is what shows
        ' after a stop.
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        picStopUp.BringToFront()
        picPlayUp.BringToFront()
    End Sub

    Private Sub picNextUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNextUp.MouseDown
        picNextDown.BringToFront()
    End Sub

    Private Sub picNextUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNextUp.MouseUp
        AxWindowsMediaPlayer1.Ctlcontrols.next()
        ' After advancing, Next shows as disabled when the current index is the last row, for
        ' example index 4 in a 5-item list.
        If m_iCurrentTrackIndex <> lvwPlaylist.Items.Count - 1 Then
            picNextUp.BringToFront()
        Else
            picNextDisabled.BringToFront()
        End If
    End Sub

    Private Sub picPrevUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPrevUp.MouseDown
        picPrevDown.BringToFront()
    End Sub

    Private Sub picPrevUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPrevUp.MouseUp
        AxWindowsMediaPlayer1.Ctlcontrols.previous()
        ' Prev shows as disabled when the current index is 0.
        If m_iCurrentTrackIndex > 0 Then
            picPrevUp.BringToFront()
        Else
            picPrevDisabled.BringToFront()
        End If
    End Sub

    Private Sub picPlaylistUp_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlaylistUp.MouseDown
        picPlaylistDown.BringToFront()
    End Sub

    ''' <summary>
    ''' Toggles the playlist below the mini-mode strip, growing or shrinking the form to match, and
    ''' then refreshes the header image.
    ''' </summary>
    Private Sub picPlaylistUp_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picPlaylistUp.MouseUp

        picPlaylistUp.BringToFront()

        If m_bMiniPlaylistOpen = False Then

            Dim iDesiredHeight As Integer

            With lvwPlaylist

                .Width = Me.Width
                .Columns(0).Width = 180
                ' Column 1 takes the width left over after 260 px, which covers the 180 and 60 px
                ' columns with 20 px to spare.
                .Columns(1).Width = Me.Width - 260
                .Columns(2).Width = 60

                ' When the list is closed the form is exactly MINI_MODE_HEIGHT tall, so this
                ' normally works out to m_iMiniModePlaylistHeight.
                iDesiredHeight = MINI_MODE_HEIGHT + m_iMiniModePlaylistHeight - Me.Height

                .Height = iDesiredHeight
                ' The list is placed directly under the mini strip, and the footer is placed
                ' directly under the list.
                .Location = New Point(0, Me.Height)
                .BringToFront()

            End With

            With picFooter

                .Visible = True

                .Location = New Point(lvwPlaylist.Left, lvwPlaylist.Top + lvwPlaylist.Height)

            End With

            ToolTip1.SetToolTip(picPlaylistUp, "Close Playlist")

            Call BoldCurrentTrack()

            ' Form and panel both grow to the strip plus the list plus the footer, so the whole
            ' stack is visible.
            Me.Height = MINI_MODE_HEIGHT + m_iMiniModePlaylistHeight + picFooter.Height
            pnlMiniMode.Height = MINI_MODE_HEIGHT + m_iMiniModePlaylistHeight + picFooter.Height

            m_bMiniPlaylistOpen = True

        Else

            ' Closing only shrinks the form back to the strip; the list stays where it is, outside
            ' the visible area.
            Me.Height = MINI_MODE_HEIGHT

            m_bMiniPlaylistOpen = False
            picFooter.Visible = False

            ToolTip1.SetToolTip(picPlaylistUp, "Open Playlist")

        End If

        Call SetMiniModeHeader()
    End Sub

    Private Sub picCloseMini_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCloseMini.MouseDown
        picCloseMiniDown.Visible = True
        picCloseMiniDown.BringToFront()
        picCloseMini.Visible = False
    End Sub

    ''' <summary>
    ''' Restores the normal close image and then exits through CloseMediaBox, so the mini-mode
    ''' settings are saved first.
    ''' </summary>
    Private Sub picCloseMini_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picCloseMini.MouseUp, picCloseMiniDown.MouseUp
        picCloseMini.Visible = True
        picCloseMiniDown.Visible = False
        picCloseMini.BringToFront()
        Call CloseMediaBox()
    End Sub

    ''' <summary>
    ''' Starts a drag of the borderless mini window by recording where on the panel the mouse went
    ''' down.
    ''' </summary>
    Private Sub pnlMiniMode_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlMiniMode.MouseDown
        Me.Cursor = Cursors.Hand
        m_bFormMouseDown = True
        TempX = e.X
        TempY = e.Y
    End Sub

    Private Sub pnlMiniMode_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlMiniMode.MouseMove
        If m_bFormMouseDown Then
            ' e is relative to the panel, which moves with the form, so the offset from the grab
            ' point is the distance moved since the last event.
            Me.Left = Me.Left + (e.X - TempX)
            Me.Top = Me.Top + (e.Y - TempY)
        End If
    End Sub

    Private Sub pnlMiniMode_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlMiniMode.MouseUp
        m_bFormMouseDown = False
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Saves the kept mini-mode position and playlist height before exiting. m_iMiniX/m_iMiniY
    ''' change only when leaving mini mode, so a drag made during the current mini session is not
    ''' included.
    ''' </summary>
    Private Sub CloseMediaBox()
        mMediaBox.SaveMiniModeConfig(m_iMiniX, m_iMiniY, m_iMiniModePlaylistHeight)
        System.Windows.Forms.Application.Exit()
    End Sub

    Private Sub PlaceMiniModeWindow()
        ' A stored position of 0,0 is treated as having no saved position, and the window opens at
        ' 300,300.
        If m_iMiniX = 0 And m_iMiniY = 0 Then
            Me.Location = New Point(300, 300)
        Else
            Me.Location = New Point(m_iMiniX, m_iMiniY)
        End If
    End Sub

    Private Function SetNumberOfTracksBeforeScrollMiniMode()
        ' Counts 14 px rows in the space below the header. For example, a 300 px playlist with a
        ' 20 px header gives 280 / 14 = 20 tracks.
        m_iTracksBeforeScrollMini = CInt((m_iMiniModePlaylistHeight - picMiniHeader.Height) / 14)
    End Function

    ''' <summary>
    ''' The mini-mode volume bar uses the same scheme as the normal one: clicking an off step lights
    ''' the steps up to it, and clicking a lit step turns off the steps above it.
    ''' </summary>
    Private Sub picVol20Off_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picVol20Off.Click
        AxWindowsMediaPlayer1.settings.volume = 20
        picVol20.BringToFront()
    End Sub

    Private Sub picVol20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picVol20.Click
        AxWindowsMediaPlayer1.settings.volume = 20
        picVol40Off.BringToFront()
        picVol60Off.BringToFront()
        picVol80Off.BringToFront()
        picVol100Off.BringToFront()
    End Sub

    Private Sub picVol40Off_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picVol40Off.Click
        AxWindowsMediaPlayer1.settings.volume = 40
        picVol20.BringToFront()
        picVol40.BringToFront()
    End Sub

    Private Sub picVol40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picVol40.Click
        AxWindowsMediaPlayer1.settings.volume = 40
        picVol60Off.BringToFront()
        picVol80Off.BringToFront()
        picVol100Off.BringToFront()
    End Sub

    Private Sub picVol60Off_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picVol60Off.Click
        AxWindowsMediaPlayer1.settings.volume = 60
        picVol20.BringToFront()
        picVol40.BringToFront()
        picVol60.BringToFront()
    End Sub

    Private Sub picVol60_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picVol60.Click
        AxWindowsMediaPlayer1.settings.volume = 60
        picVol80Off.BringToFront()
        picVol100Off.BringToFront()
    End Sub

    Private Sub picVol80Off_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picVol80Off.Click
        AxWindowsMediaPlayer1.settings.volume = 80
        picVol20.BringToFront()
        picVol40.BringToFront()
        picVol60.BringToFront()
        picVol80.BringToFront()
    End Sub

    Private Sub picVol80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picVol80.Click
        AxWindowsMediaPlayer1.settings.volume = 80
        picVol100Off.BringToFront()
    End Sub

    Private Sub picVol100Off_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picVol100Off.Click
        AxWindowsMediaPlayer1.settings.volume = 100
        picVol20.BringToFront()
        picVol40.BringToFront()
        picVol60.BringToFront()
        picVol80.BringToFront()
        picVol100.BringToFront()
    End Sub

    ''' <summary>
    ''' The mini-mode counterpart of SetNormalVolumeImages, with the same bands and the same
    ''' handling of a volume of 0.
    ''' </summary>
    Private Sub SetMiniVolumeImages()
        With AxWindowsMediaPlayer1.settings
            Select Case .volume
                Case 1 To 20
                    picVol20.BringToFront()
                    picVol40Off.BringToFront()
                    picVol60Off.BringToFront()
                    picVol80Off.BringToFront()
                    picVol100Off.BringToFront()
                Case 21 To 40
                    picVol20.BringToFront()
                    picVol40.BringToFront()
                    picVol60Off.BringToFront()
                    picVol80Off.BringToFront()
                    picVol100Off.BringToFront()
                Case 41 To 60
                    picVol20.BringToFront()
                    picVol40.BringToFront()
                    picVol60.BringToFront()
                    picVol80Off.BringToFront()
                    picVol100Off.BringToFront()
                Case 61 To 80
                    picVol20.BringToFront()
                    picVol40.BringToFront()
                    picVol60.BringToFront()
                    picVol80.BringToFront()
                    picVol100Off.BringToFront()
                Case Is > 80
                    picVol20.BringToFront()
                    picVol40.BringToFront()
                    picVol60.BringToFront()
                    picVol80.BringToFront()
                    picVol100.BringToFront()
            End Select
        End With
    End Sub

    Private Sub SetMiniModeHeader()
        ' When more tracks exist than fit without scrolling, the scroll header is used; otherwise
        ' the plain header is used. Both are placed just below the mini strip.
        If lvwPlaylist.Items.Count > m_iTracksBeforeScrollMini Then
            With picMiniHeaderScroll
                .Visible = True
                .BringToFront()
                .Location = New Point((pnlMiniMode.Left + 1), pnlMiniMode.Top + MINI_MODE_HEIGHT)
            End With
        Else
            With picMiniHeader
                .Visible = True
                .BringToFront()
                .Location = New Point((pnlMiniMode.Left + 1), pnlMiniMode.Top + MINI_MODE_HEIGHT)
            End With
        End If
    End Sub
End Class
