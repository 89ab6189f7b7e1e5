Imports Microsoft.MediaPlayer.Interop

''' <summary>
''' Transport, track changes, time and progress, volume, repeat and random, and the video view.
''' </summary>
Public Class PlayerTests

    ''' <summary>
    ''' Dancing Queen playing, with the whole Abba album queued behind it.
    ''' </summary>
    Private Shared Function PlayerWithAlbumQueued() As fMediaBox
        Dim oPlayer As fMediaBox = StartPlayer(MakeLibrary())
        PlayFirstTrack(oPlayer)
        ' The double-click on the cover queues the album behind the playing track, giving three
        ' playlist rows: row 0 for the track and rows 1 and 2 for the album.
        CallPrivate(oPlayer, "picAlbumCover_DoubleClick", oPlayer, EventArgs.Empty)
        Return oPlayer
    End Function

    Private Shared Function CurrentRow(ByVal oPlayer As fMediaBox) As Integer
        ' This reads fMediaBox's private index of the playlist row now playing.
        Return CInt(GetPrivate(oPlayer, "m_iCurrentTrackIndex"))
    End Function

    <Fact>
    Sub TransportButtonsDriveThePlayerInBothViews()
        Dim oPlayer As fMediaBox = PlayerWithAlbumQueued()
        Dim oWmp As AxMicrosoft.MediaPlayer.Interop.AxWindowsMediaPlayer = oPlayer.AxWindowsMediaPlayer1

        Press(oPlayer, "picNormalPauseUp")
        Assert.Equal(WMPPlayState.wmppsPaused, oWmp.playState)
        ' After a pause, the Play image must come in front of the Pause image, and after a play
        ' the reverse.
        Assert.True(InFront(oPlayer.picNormalPlayUp, oPlayer.picNormalPauseUp))
        Press(oPlayer, "picNormalPlayUp")
        Assert.Equal(WMPPlayState.wmppsPlaying, oWmp.playState)
        Assert.True(InFront(oPlayer.picNormalPauseUp, oPlayer.picNormalPlayUp))
        Press(oPlayer, "picNormalNextUp")
        Press(oPlayer, "picNormalNextUp")
        ' Two Nexts from row 0 reach row 2, the last of the three rows, so the disabled Next image
        ' must come to the front.
        Assert.Equal(2, CurrentRow(oPlayer))
        Assert.True(InFront(oPlayer.picNormalNextDisabled, oPlayer.picNormalNextUp))
        Press(oPlayer, "picNormalPrevUp")
        Assert.Equal(1, CurrentRow(oPlayer))
        Press(oPlayer, "picNormalStopUp")
        Assert.Equal(WMPPlayState.wmppsStopped, oWmp.playState)
        ' Stop also resets the position to zero.
        Assert.Equal(0.0, oWmp.Ctlcontrols.currentPosition)

        Press(oPlayer, "picPlayUp")
        Assert.Equal(WMPPlayState.wmppsPlaying, oWmp.playState)
        ' The volume is 50 before any volume button is used.
        Assert.Equal(50, oWmp.settings.volume)
        Press(oPlayer, "picPauseUp")
        Assert.Equal(WMPPlayState.wmppsPaused, oWmp.playState)
        Assert.True(InFront(oPlayer.picPlayUp, oPlayer.picPauseUp))
        CallPrivate(oPlayer, "picVol80Off_Click", oPlayer, EventArgs.Empty)
        Press(oPlayer, "picPlayUp")
        ' The mini-view volume click is checked once play has resumed.
        Assert.Equal(80, oWmp.settings.volume)
        Press(oPlayer, "picPauseUp")
        Press(oPlayer, "picPrevUp")
        Assert.Equal(0, CurrentRow(oPlayer))
        ' Prev from row 1 lands on row 0, the first row, so the disabled Prev image comes in
        ' front.
        Assert.True(InFront(oPlayer.picPrevDisabled, oPlayer.picPrevUp))
        Press(oPlayer, "picNextUp")
        Assert.Equal(1, CurrentRow(oPlayer))
        Press(oPlayer, "picStopUp")
        Assert.Equal(WMPPlayState.wmppsStopped, oWmp.playState)
        oPlayer.Close()
    End Sub

    <Fact>
    Sub TrackChangeMovesBoldRowCoversLabelsAndSizesVideo()
        Dim oPlayer As fMediaBox = PlayerWithAlbumQueued()
        oPlayer.treeAlbums.SelectedNode = FindAlbum(oPlayer, "Air")
        CallPrivate(oPlayer, "picAlbumCover_DoubleClick", oPlayer, EventArgs.Empty)
        ' Air's rows follow the three earlier ones, so its two tracks sit at rows 3 and 4; iVideo
        ' is the video's row, and 7 - iVideo picks the other one (3 gives 4, 4 gives 3).
        Dim iVideo As Integer = 3 + IndexOfTrack(oPlayer, "02 Clip.avi")

        oPlayer.AxWindowsMediaPlayer1.Ctlcontrols.playItem(oPlayer.AxWindowsMediaPlayer1.currentPlaylist.Item(1))
        Assert.True(oPlayer.lvwPlaylist.Items(1).Font.Bold)
        Assert.False(oPlayer.lvwPlaylist.Items(0).Font.Bold)
        Assert.True(InFront(oPlayer.picNormalPrevUp, oPlayer.picNormalPrevDisabled))
        Assert.True(oPlayer.picNextCover.Visible)
        Assert.Equal(oPlayer.lvwPlaylist.Items(1).SubItems(1).Text, oPlayer.lblTrackName.Text)
        ' An audio track keeps the player at the 45-pixel strip, while video grows it by the
        ' playlist's height so that it covers the playlist.
        Assert.Equal(45, oPlayer.AxWindowsMediaPlayer1.Height)

        oPlayer.AxWindowsMediaPlayer1.Ctlcontrols.playItem(oPlayer.AxWindowsMediaPlayer1.currentPlaylist.Item(iVideo))
        Assert.Equal(oPlayer.lvwPlaylist.Height + 45, oPlayer.AxWindowsMediaPlayer1.Height)
        Assert.True(oPlayer.AxWindowsMediaPlayer1.Visible)

        oPlayer.AxWindowsMediaPlayer1.Ctlcontrols.playItem(oPlayer.AxWindowsMediaPlayer1.currentPlaylist.Item(7 - iVideo))
        Assert.Equal(45, oPlayer.AxWindowsMediaPlayer1.Height)
        Assert.Equal("Air", oPlayer.lblNormalAlbumName.Text)

        oPlayer.AxWindowsMediaPlayer1.Ctlcontrols.playItem(oPlayer.AxWindowsMediaPlayer1.currentPlaylist.Item(4))
        ' Row 4 is the last row, so there is no next cover, while Prev stays enabled.
        Assert.False(oPlayer.picNextCover.Visible)
        Assert.True(InFront(oPlayer.picNormalPrevUp, oPlayer.picNormalPrevDisabled))
        oPlayer.Close()
    End Sub

    <Fact>
    Sub PlayingTrackEndsIntoTheNextRow()
        Dim oPlayer As fMediaBox = PlayerWithAlbumQueued()
        Dim oWmp As AxMicrosoft.MediaPlayer.Interop.AxWindowsMediaPlayer = oPlayer.AxWindowsMediaPlayer1
        ' Setting the position to 0.2 s before the end lets the stub's 100 ms clock see the media
        ' end and play the next item; WaitFor polls until row 1 is current.
        oWmp.Ctlcontrols.currentPosition = oWmp.currentMedia.duration - 0.2
        WaitFor(Function() CurrentRow(oPlayer) = 1)
        Assert.Equal(1, CurrentRow(oPlayer))
        Assert.True(oPlayer.lvwPlaylist.Items(1).Font.Bold)
        Assert.Equal(WMPPlayState.wmppsPlaying, oWmp.playState)
        oPlayer.Close()
    End Sub

    <Fact>
    Sub TimeLeftProgressBarAndSeekFollowThePosition()
        Dim oPlayer As fMediaBox = PlayerWithAlbumQueued()
        Dim oWmp As AxMicrosoft.MediaPlayer.Interop.AxWindowsMediaPlayer = oPlayer.AxWindowsMediaPlayer1
        Dim dDuration As Double = oWmp.currentMedia.duration
        ' A duration between 11 and 12.5 s leaves 6 to 7.5 s after the 5 s point, so the floor is
        ' the single digit 6 or 7 and the time left reads "0:06" or "0:07".
        Assert.InRange(dDuration, 11.0, 12.5)
        ' The pause comes first so that the position stays at 5 instead of running on with the
        ' clock.
        Press(oPlayer, "picNormalPauseUp")
        oWmp.Ctlcontrols.currentPosition = 5

        CallPrivate(oPlayer, "timerTrackTime_Tick", oPlayer, EventArgs.Empty)
        Dim sLeft As String = "0:0" & CInt(Math.Floor(dDuration - 5)).ToString()
        Assert.Equal(sLeft, oPlayer.lblNormalTrackTime.Text)
        Assert.Equal(sLeft, oPlayer.lblTrackTimeMini.Text)

        CallPrivate(oPlayer, "timerProgress_Tick", oPlayer, EventArgs.Empty)
        Dim iWidth As Integer = oPlayer.picProgress.Width
        ' The peek covers the part not yet played: with a width of 200 and a duration of 12, the
        ' played part is 83.3 pixels, so the peek is expected at 117 pixels wide, starting 83
        ' pixels to the right of the bar's left edge.
        Assert.Equal(CInt(iWidth - iWidth * 5 / dDuration), oPlayer.picProgressPeek.Width)
        Assert.Equal(CInt(oPlayer.picProgress.Left + iWidth * 5 / dDuration), oPlayer.picProgressPeek.Left)

        ' A click at a quarter of the bar seeks to that share of the duration: with x = 50 of 200
        ' and 12 s, the position is 3 s, compared to three decimal places.
        Mouse(oPlayer, "picProgress_MouseDown", iWidth \ 4)
        Assert.Equal(dDuration * (iWidth \ 4) / iWidth, oWmp.Ctlcontrols.currentPosition, 3)
        ' A click at x = 0 on the peek seeks to the point where the peek begins.
        Mouse(oPlayer, "picProgressPeek_MouseDown", 0)
        Assert.Equal(dDuration * (oPlayer.picProgressPeek.Left - oPlayer.picProgress.Left) / iWidth, oWmp.Ctlcontrols.currentPosition, 3)
        oPlayer.Close()
    End Sub

    <Fact>
    Sub VolumeStepsSetThePlayerAndItsImages()
        Dim oPlayer As fMediaBox = StartPlayer(MakeLibrary())
        Dim oSettings As WMPSettings = oPlayer.AxWindowsMediaPlayer1.settings
        Assert.True(InFront(oPlayer.picNormalVol60On, oPlayer.picNormalVol60Off))
        ' A volume of 50 is expected to light the 60 step but not the 80 step, so each step up to
        ' the next multiple of 20 is shown on.
        Assert.True(InFront(oPlayer.picNormalVol80Off, oPlayer.picNormalVol80On))

        CallPrivate(oPlayer, "picNormalVol100Off_Click", oPlayer, EventArgs.Empty)
        Assert.Equal(100, oSettings.volume)
        Assert.True(InFront(oPlayer.picNormalVol100On, oPlayer.picNormalVol100Off))
        CallPrivate(oPlayer, "picNormalVol20_Click", oPlayer, EventArgs.Empty)
        Assert.Equal(20, oSettings.volume)
        ' At 20, the 40 step goes off.
        Assert.True(InFront(oPlayer.picNormalVol40Off, oPlayer.picNormalVol40On))

        CallPrivate(oPlayer, "picVol80Off_Click", oPlayer, EventArgs.Empty)
        Assert.Equal(80, oSettings.volume)
        Assert.True(InFront(oPlayer.picVol80, oPlayer.picVol80Off))
        CallPrivate(oPlayer, "picVol40_Click", oPlayer, EventArgs.Empty)
        Assert.Equal(40, oSettings.volume)
        Assert.True(InFront(oPlayer.picVol60Off, oPlayer.picVol60))

        ' Setting the volume directly skips the click handlers, so the mini images are refreshed
        ' by hand; 55 must light 60 but not 80, the same rounding up as 50 at the start.
        oSettings.volume = 55
        CallPrivate(oPlayer, "SetMiniVolumeImages")
        Assert.True(InFront(oPlayer.picVol60, oPlayer.picVol60Off))
        Assert.True(InFront(oPlayer.picVol80Off, oPlayer.picVol80))
        oPlayer.Close()
    End Sub

    <Fact>
    Sub RepeatWrapsTheLastTrackToTheFirst()
        Dim oPlayer As fMediaBox = PlayerWithAlbumQueued()
        oPlayer.AxWindowsMediaPlayer1.Ctlcontrols.playItem(oPlayer.AxWindowsMediaPlayer1.currentPlaylist.Item(2))
        Press(oPlayer, "picNextUp")
        ' Without repeat, Next on the last row (2) stays there.
        Assert.Equal(2, CurrentRow(oPlayer))

        Mouse(oPlayer, "picRepeatOffDown_MouseDown")
        Assert.True(oPlayer.picRepeatOnUp.Visible)
        Press(oPlayer, "picNextUp")
        ' With repeat on, Next from row 2 wraps to row 0.
        Assert.Equal(0, CurrentRow(oPlayer))

        Mouse(oPlayer, "picRepeatOnDown_MouseDown")
        Assert.True(oPlayer.picRepeatOffUp.Visible)
        Press(oPlayer, "picPrevUp")
        ' With repeat off again, Prev on row 0 stays on row 0.
        Assert.Equal(0, CurrentRow(oPlayer))
        oPlayer.Close()
    End Sub

    <Fact>
    Sub RandomLeavesOutTheNextCoverUntilItIsTurnedOff()
        Dim oPlayer As fMediaBox = StartPlayer(MakeLibrary())
        PlayFirstTrack(oPlayer)
        Mouse(oPlayer, "picRandomOffDown_MouseDown")
        Assert.True(CBool(GetPrivate(oPlayer, "m_bRandomMode")))
        Assert.True(oPlayer.picRandomOnUp.Visible)
        CallPrivate(oPlayer, "AddToPlaylist", oPlayer.lvwTracks.Items(0).Tag, oPlayer.treeAlbums.SelectedNode.Tag)
        ' With random on, adding a row must leave the next cover hidden.
        Assert.False(oPlayer.picNextCover.Visible)

        Mouse(oPlayer, "picRandomOnDown_MouseDown")
        Assert.False(CBool(GetPrivate(oPlayer, "m_bRandomMode")))
        ' With random off, playing row 1, the last of two, and then adding a third row gives a
        ' next row, so the next cover appears.
        oPlayer.AxWindowsMediaPlayer1.Ctlcontrols.playItem(oPlayer.AxWindowsMediaPlayer1.currentPlaylist.Item(1))
        CallPrivate(oPlayer, "AddToPlaylist", oPlayer.lvwTracks.Items(0).Tag, oPlayer.treeAlbums.SelectedNode.Tag)
        Assert.True(oPlayer.picNextCover.Visible)
        oPlayer.Close()
    End Sub

    <Fact>
    Sub VideoButtonsEnlargeAndShrinkThePlayer()
        Dim oPlayer As fMediaBox = StartPlayer(MakeLibrary())
        Mouse(oPlayer, "picVideoOffDown_MouseDown")
        Assert.True(oPlayer.AxWindowsMediaPlayer1.Visible)
        ' Video on stretches the player over the playlist, lined up with its left edge, and Video
        ' off returns it to the 45-pixel strip inside pnlPlayer.
        Assert.Equal(oPlayer.lvwPlaylist.Height + 45, oPlayer.AxWindowsMediaPlayer1.Height)
        Assert.Equal(oPlayer.lvwPlaylist.Left, oPlayer.AxWindowsMediaPlayer1.Left)
        Assert.False(oPlayer.picVideoOffUp.Visible)
        Mouse(oPlayer, "picVideoOnUp_MouseDown")
        Assert.Equal(45, oPlayer.AxWindowsMediaPlayer1.Height)
        Assert.True(oPlayer.pnlPlayer.Bounds.Contains(oPlayer.AxWindowsMediaPlayer1.Bounds))
        Assert.True(oPlayer.picVideoOffUp.Visible)
        oPlayer.Close()
    End Sub

    <Fact>
    Sub OnlyTheConfiguredTypesCount()
        Dim oPlayer As fMediaBox = StartPlayer(MakeLibrary())
        For Each sType As String In New String() {"mp3", "wma", "mpg", "avi", "wmv"}
            ' Extensions are passed without a dot and matched by case, so "MP3" is rejected while
            ' "mp3" is accepted.
            Assert.True(CBool(CallPrivate(oPlayer, "IsFileExtensionOK", sType)))
        Next
        Assert.False(CBool(CallPrivate(oPlayer, "IsFileExtensionOK", "txt")))
        Assert.False(CBool(CallPrivate(oPlayer, "IsFileExtensionOK", "MP3")))
        Assert.True(CBool(CallPrivate(oPlayer, "IsVideoFile", "avi")))
        Assert.False(CBool(CallPrivate(oPlayer, "IsVideoFile", "mp3")))
        oPlayer.Close()
    End Sub

End Class
