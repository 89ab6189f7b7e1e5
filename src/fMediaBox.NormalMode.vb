Imports System.IO

Partial Public Class fMediaBox
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs whenever the player moves to a new item. It refreshes the prev/next buttons, both
    ''' covers, the video size and the labels from the playlist row that matches the playing file.
    ''' Subitems used: 1 track name, 4 cover lookup value, 5 album name.
    ''' </summary>
    Private Sub AxWindowsMediaPlayer1_CurrentItemChange(ByVal sender As Object, ByVal e As AxMicrosoft.MediaPlayer.Interop._WMPOCXEvents_CurrentItemChangeEvent) Handles AxWindowsMediaPlayer1.CurrentItemChange
        Dim sCurrentTrack As String

        'The first step is to determine what file is being played
        sCurrentTrack = AxWindowsMediaPlayer1.currentMedia.sourceURL

        'Are there any items in the playlist ?
        If lvwPlaylist.Items.Count <> 0 Then

            'Get the current track index
            m_iCurrentTrackIndex = GetCurrentPlayingTrackIndex(sCurrentTrack)

            'Now check if there is another track prior to this one in the playlist
            If m_iCurrentTrackIndex > 0 Then
                ' Each button state has a main-mode image and a "Normal" image, and both are
                ' switched together.
                picPrevUp.BringToFront()
                picNormalPrevUp.BringToFront()
            Else
                picPrevDisabled.BringToFront()
                picNormalPrevDisabled.BringToFront()
            End If

            'Position the playlist (users can jump around)
            lvwPlaylist.Items(m_iCurrentTrackIndex).EnsureVisible()

            'Update the current album art
            DisplayCurrentCover(lvwPlaylist.Items(m_iCurrentTrackIndex).SubItems(4).Text)

            'Is there a next track ?
            If m_iCurrentTrackIndex <> lvwPlaylist.Items.Count - 1 Then

                'Only load the next album art in normal mode
                'This is because in shuffle mode we cant tell what song 
                'will be played next
                If m_bRandomMode = False Then
                    ' Index + 1 is always in range here because the enclosing test has ruled out
                    ' the last row.
                    DisplayNextCover(lvwPlaylist.Items(m_iCurrentTrackIndex + 1).SubItems(4).Text)
                End If
                picNextUp.BringToFront()
                picNormalNextUp.BringToFront()

            Else

                'This is the last track
                picNextCover.Visible = False
                picNextTrack.Visible = False

            End If

            'Maximise the player for video playback
            If IsVideoFile(Microsoft.VisualBasic.Right(sCurrentTrack, 3)) = True Then
                MaximisePlayer()
            Else
                MinimisePlayer()
            End If

            'Set the track name and album name labels in main and mini modes
            lblTrackName.Text = lvwPlaylist.Items(m_iCurrentTrackIndex).SubItems(1).Text
            lblAlbumName.Text = lvwPlaylist.Items(m_iCurrentTrackIndex).SubItems(5).Text
            lblNormalTrackName.Text = lvwPlaylist.Items(m_iCurrentTrackIndex).SubItems(1).Text
            lblNormalAlbumName.Text = lvwPlaylist.Items(m_iCurrentTrackIndex).SubItems(5).Text

        End If

    End Sub

    ''' <summary>
    ''' Exact match against each entry in saVideoFileTypes. Entries must be in the same
    ''' three-character form that the caller passes.
    ''' </summary>
    Private Function IsVideoFile(ByVal sTrackExtension As String) As Boolean
        Dim iCounter As Integer

        'Check through the array of video file extensions
        For iCounter = 0 To mMediaBox.saVideoFileTypes.Length - 1
            If mMediaBox.saVideoFileTypes(iCounter) = sTrackExtension Then
                Return True
            End If
        Next

        'Not found so quit
        Return False

    End Function

    Private Sub lvwPlaylist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvwPlaylist.KeyDown

        'Is the user pressing the delete button ?
        If e.KeyCode = Keys.Delete Then

            'Remove selected tracks from the playlist
            For i = 0 To lvwPlaylist.SelectedItems.Count - 1
                ' The loop always removes SelectedItems(0) because each removal shrinks the
                ' selection, and the For bound was fixed at the starting count. With three
                ' selected rows it runs three times, and each pass removes whatever is first in
                ' the selection at that moment.
                RemoveFromPlaylist(lvwPlaylist.SelectedItems(0).Index)
            Next

        End If

    End Sub

    Private Sub picNormalPlayUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNormalPlayUp.MouseDown
        picNormalPlayDown.BringToFront()
    End Sub

    Private Sub picNormalPlayUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNormalPlayUp.MouseUp
        ' Play is only requested when the playlist has entries, but the button still switches to
        ' its pause image.
        If lvwPlaylist.Items.Count > 0 Then AxWindowsMediaPlayer1.Ctlcontrols.play()
        picNormalPauseUp.BringToFront()
    End Sub

    Private Sub picNormalPauseUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNormalPauseUp.MouseDown
        picNormalPauseDown.BringToFront()
    End Sub

    Private Sub picNormalPauseUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNormalPauseUp.MouseUp
        If lvwPlaylist.Items.Count > 0 Then AxWindowsMediaPlayer1.Ctlcontrols.pause()
        picNormalPlayUp.BringToFront()
    End Sub

    Private Sub picNormalStopUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNormalStopUp.MouseDown
        picNormalStopDown.BringToFront()
    End Sub

    Private Sub picNormalStopUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNormalStopUp.MouseUp

        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        picNormalStopUp.BringToFront()
        picNormalPlayUp.BringToFront()

    End Sub

    Private Sub picNormalNextUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNormalNextUp.MouseDown
        picNormalNextDown.BringToFront()
    End Sub

    Private Sub picNormalNextUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNormalNextUp.MouseUp

        AxWindowsMediaPlayer1.Ctlcontrols.next()
        If m_iCurrentTrackIndex <> lvwPlaylist.Items.Count - 1 Then
            picNormalNextUp.BringToFront()
        Else
            picNormalNextDisabled.BringToFront()
        End If

    End Sub

    Private Sub picNormalPrevUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNormalPrevUp.MouseDown
        picNormalPrevDown.BringToFront()
    End Sub

    Private Sub picNormalPrevUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picNormalPrevUp.MouseUp

        AxWindowsMediaPlayer1.Ctlcontrols.previous()
        If m_iCurrentTrackIndex > 0 Then
            picNormalPrevUp.BringToFront()
        Else
            picNormalPrevDisabled.BringToFront()
        End If

    End Sub

    Private Sub lvwPlaylist_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwPlaylist.DoubleClick

        Dim WMP_Item As Microsoft.MediaPlayer.Interop.IWMPMedia

        ' The ListView row index is used directly as the position in the player's playlist, which
        ' only holds while both lists are added to, reordered and cleared together. A double-click
        ' normally selects the row first, so SelectedItems(0) exists.
        WMP_Item = AxWindowsMediaPlayer1.currentPlaylist.Item(lvwPlaylist.SelectedItems(0).Index)
        AxWindowsMediaPlayer1.Ctlcontrols.playItem(WMP_Item)

    End Sub

    Private Sub picRandomOffUp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picRandomOffUp.MouseEnter
        picRandomOffDown.BringToFront()
    End Sub

    Private Sub picRandomOffDown_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picRandomOffDown.MouseLeave
        picRandomOffUp.BringToFront()
    End Sub

    Private Sub picRandomOnUp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picRandomOnUp.MouseEnter
        picRandomOnDown.BringToFront()
    End Sub

    Private Sub picRandomOnUp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picRandomOnDown.MouseLeave
        picRandomOnUp.BringToFront()
    End Sub

    Private Sub picRandomOnDown_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picRandomOnDown.MouseLeave
        picRandomOnUp.BringToFront()
    End Sub

    Private Sub picRandomOffDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picRandomOffDown.MouseDown

        ' Only the "Up" image of the new state is left visible, so the hover handlers swap between
        ' the correct pair.
        AxWindowsMediaPlayer1.settings.setMode("shuffle", True)
        m_bRandomMode = True
        picRandomOnUp.BringToFront()

        'Swap the "up" cell images
        picRandomOffUp.Visible = False
        picRandomOnUp.Visible = True

        'Bring to the front
        picRandomOnDown.BringToFront()

    End Sub

    Private Sub picRandomOnDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picRandomOnDown.MouseDown

        'Apply the selected shuffle mode
        AxWindowsMediaPlayer1.settings.setMode("shuffle", False)
        m_bRandomMode = False
        picRandomOffUp.BringToFront()

        picRandomOnUp.Visible = False
        picRandomOffUp.Visible = True

        'Bring to the front
        picRandomOffDown.BringToFront()

    End Sub

    Private Sub picRepeatOffUp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picRepeatOffUp.MouseEnter
        picRepeatOffDown.BringToFront()
    End Sub

    Private Sub picRepeatOffDown_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picRepeatOffDown.MouseLeave
        picRepeatOffUp.BringToFront()
    End Sub

    Private Sub picRepeatOnUp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picRepeatOnUp.MouseEnter
        picRepeatOnDown.BringToFront()
    End Sub

    Private Sub picRepeatOnUp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picRepeatOnDown.MouseLeave
        picRepeatOnUp.BringToFront()
    End Sub

    Private Sub picRepeatOnDown_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picRepeatOnDown.MouseLeave
        picRepeatOnUp.BringToFront()
    End Sub

    Private Sub picRepeatOffDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picRepeatOffDown.MouseDown

        AxWindowsMediaPlayer1.settings.setMode("loop", True)
        picRepeatOnUp.BringToFront()

        'Swap the "up" cell images
        picRepeatOffUp.Visible = False
        picRepeatOnUp.Visible = True

        'Bring to the front
        picRepeatOnDown.BringToFront()

    End Sub

    Private Sub picRepeatOnDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picRepeatOnDown.MouseDown

        'Apply the selected shuffle / repeat mode
        AxWindowsMediaPlayer1.settings.setMode("loop", False)
        picRepeatOffUp.BringToFront()

        picRepeatOnUp.Visible = False
        picRepeatOffUp.Visible = True

        'Bring to the front
        picRepeatOffDown.BringToFront()

    End Sub

    ''' <summary>
    ''' Swaps the text of every subitem instead of moving ListViewItem objects, then makes the same
    ''' move in the player's playlist. Row N in lvwPlaylist must stay the same track as item N in
    ''' currentPlaylist, because double-click and track-change lookups use that position. Only the
    ''' first selected row is moved.
    ''' </summary>
    Private Function MoveListViewItem(ByVal MoveUp As Boolean)
        'Move selected playlist item (up or down)
        Dim sTempItem As String
        Dim i As Integer
        Dim iStartPosition As Integer

        ' Needs at least one selected row; both callers check SelectedItems.Count before calling.
        iStartPosition = lvwPlaylist.SelectedItems(0).Index

        If MoveUp = True Then

            'Make sure it isnt already at the top of the list
            If iStartPosition = 0 Then Exit Function

            'Slot the above items values into the current item
            For i = 0 To lvwPlaylist.Items.Item(iStartPosition).SubItems.Count - 1

                'Swap the entries
                sTempItem = lvwPlaylist.Items.Item(iStartPosition - 1).SubItems(i).Text
                lvwPlaylist.Items.Item(iStartPosition - 1).SubItems(i).Text = lvwPlaylist.Items.Item(iStartPosition).SubItems(i).Text
                lvwPlaylist.Items.Item(iStartPosition).SubItems(i).Text = sTempItem

            Next

            'Also move in the player
            AxWindowsMediaPlayer1.currentPlaylist.moveItem(iStartPosition, iStartPosition - 1)

            'Select the appropriate blocks
            lvwPlaylist.Items(iStartPosition - 1).Selected = True
            lvwPlaylist.Items(iStartPosition).Selected = False

            lvwPlaylist.Refresh()
            ' Focus goes back to the list so the Delete key still reaches lvwPlaylist_KeyDown
            ' after a move.
            lvwPlaylist.Focus()

        Else

            'Make sure its not already at the bottom of the list
            If iStartPosition = lvwPlaylist.Items.Count - 1 Then Exit Function

            'Slot the below items values into the current item
            For i = 0 To lvwPlaylist.Items.Item(iStartPosition).SubItems.Count - 1

                'Swap the entries
                sTempItem = lvwPlaylist.Items.Item(iStartPosition + 1).SubItems(i).Text
                lvwPlaylist.Items.Item(iStartPosition + 1).SubItems(i).Text = lvwPlaylist.Items.Item(iStartPosition).SubItems(i).Text
                lvwPlaylist.Items.Item(iStartPosition).SubItems(i).Text = sTempItem

            Next

            'Also move in the player
            AxWindowsMediaPlayer1.currentPlaylist.moveItem(iStartPosition, iStartPosition + 1)

            'Select the appropriate blocks
            lvwPlaylist.Items(iStartPosition + 1).Selected = True
            lvwPlaylist.Items(iStartPosition).Selected = False

            lvwPlaylist.Refresh()
            lvwPlaylist.Focus()

        End If

    End Function

    Private Sub picMinimiseAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMinimiseAll.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub picAddToPlaylistUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picAddToPlaylistUp.MouseDown
        picAddToPlaylistDown.BringToFront()
    End Sub

    Private Sub picAddToPlaylistUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picAddToPlaylistUp.MouseUp
        picAddToPlaylistUp.BringToFront()
        'Add the selected scan results to the playlist
        For i = 0 To lvwTracks.SelectedItems.Count - 1
            ' treeAlbums needs a selected node, since its Tag is passed along with each selected
            ' track's Tag.
            AddToPlaylist(lvwTracks.SelectedItems.Item(i).Tag, treeAlbums.SelectedNode.Tag)
        Next
    End Sub

    Private Sub picClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picClose.MouseDown
        picCloseDown.BringToFront()
    End Sub

    Private Sub picClose_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picClose.MouseUp

        Dim sCloseMode As String
        Dim dlgClose As New fClose

        'Close the media box
        picClose.BringToFront()
        dlgClose.ShowDialog()

        sCloseMode = dlgClose.Results

        ' The close dialog reports its choice as text, and only the exact string "Yes" closes the
        ' player.
        If sCloseMode = "Yes" Then
            CloseMediaBox()
        End If

    End Sub

    Private Sub picMinimiseAll_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picMinimiseAll.MouseDown
        picMinimiseAllDown.BringToFront()
    End Sub

    Private Sub picMinimiseAll_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picMinimiseAll.MouseUp
        picMinimiseAll.BringToFront()
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub picSettings_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSettings.MouseDown
        picSettingsDown.BringToFront()
    End Sub

    Private Sub picSettings_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSettings.MouseUp

        'Load the settings dialog
        Dim fDialog As New fSettings

        'Pop up the settings dialog box
        picSettings.BringToFront()
        fDialog.ShowDialog()

    End Sub

    Private Sub picMoveDownUp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMoveDownUp.MouseEnter
        picMoveDownDown.BringToFront()
    End Sub

    Private Sub picMoveDownUp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMoveDownDown.MouseLeave
        picMoveDownUp.BringToFront()
    End Sub

    Private Sub picMoveDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picMoveDownDown.MouseDown
        picMoveDownDown.BringToFront()
    End Sub

    Private Sub picMoveDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picMoveDownDown.MouseUp

        'Move down the selected item in the list
        If lvwPlaylist.SelectedItems.Count > 0 Then

            'Is the item already at the bottom of the list ?
            If lvwPlaylist.SelectedItems(0).Index = lvwPlaylist.Items.Count - 1 Then Exit Sub

            'Move the item down one place
            MoveListViewItem(False)

            'Update the track index to take into account any track changes
            GetCurrentPlayingTrackIndex(AxWindowsMediaPlayer1.currentMedia.sourceURL)

        End If

    End Sub

    Private Sub picMoveUpUp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMoveUpUp.MouseEnter
        picMoveUpDown.BringToFront()
    End Sub

    Private Sub picMoveUpUp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picMoveUpDown.MouseLeave
        picMoveUpUp.BringToFront()
    End Sub

    Private Sub picMoveUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picMoveUpDown.MouseDown
        picMoveUpDown.BringToFront()
    End Sub

    Private Sub picMoveUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picMoveUpDown.MouseUp

        'Move up the selected item in the list
        If lvwPlaylist.SelectedItems.Count > 0 Then

            'Is the item already at the top of the list ?
            If lvwPlaylist.SelectedItems(0).Index = 0 Then Exit Sub

            'Move the item up one place
            MoveListViewItem(True)

            'Update the track index to take into account any track changes
            GetCurrentPlayingTrackIndex(AxWindowsMediaPlayer1.currentMedia.sourceURL)

        End If

    End Sub

    Private Sub picRemoveAllUp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picRemoveAllUp.MouseEnter
        picRemoveAllDown.BringToFront()
    End Sub

    Private Sub picRemoveAllUp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picRemoveAllDown.MouseLeave
        picRemoveAllUp.BringToFront()
    End Sub

    Private Sub picRemoveAll_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picRemoveAllDown.MouseDown
        picRemoveAllDown.BringToFront()
    End Sub

    Private Sub picRemoveAll_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picRemoveAllDown.MouseUp

        'Clear playlist and reset the media player
        lvwPlaylist.Items.Clear()
        ' Both playlists are cleared together so the row and item positions stay aligned.
        AxWindowsMediaPlayer1.currentPlaylist.clear()

        'Make sure the progress bar isnt diplayed
        timerProgress.Stop()
        ' The peek bar covering the full width of the progress bar shows no progress.
        picProgressPeek.Width = picProgress.Width    'Reset the size of the progress bar to 100%
        picProgressPeek.Left = picProgress.Left      'Reset the position of the progress bar to 0%

        'Hide all the cover "thumbnails" 
        picCurrentCover.Visible = False
        picNextCover.Visible = False

        'Set the next and previous buttons to disabled
        picNextDisabled.BringToFront()
        picPrevDisabled.BringToFront()

    End Sub

    Private Sub picRemoveSelectedUp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picRemoveSelectedUp.MouseEnter
        picRemoveSelectedDown.BringToFront()
    End Sub

    Private Sub picRemoveSelectedUp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picRemoveSelectedDown.MouseLeave
        picRemoveSelectedUp.BringToFront()
    End Sub

    Private Sub picRemoveSelected_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picRemoveSelectedDown.MouseDown
        picRemoveSelectedDown.BringToFront()
    End Sub

    Private Sub picRemoveSelected_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picRemoveSelectedDown.MouseUp

        If lvwPlaylist.SelectedItems.Count > 0 Then
            For i = 0 To lvwPlaylist.SelectedItems.Count - 1
                ' Same pattern as the Delete key: the selection shrinks as rows go, so index 0 is
                ' taken on every pass for the original selection count.
                RemoveFromPlaylist(lvwPlaylist.SelectedItems(0).Index)
            Next
        End If

    End Sub

    Private Sub picLoadPlaylistUp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picLoadPlaylistUp.MouseEnter
        picLoadPlaylistDown.BringToFront()
    End Sub

    Private Sub picLoadPlaylistUp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picLoadPlaylistDown.MouseLeave
        picLoadPlaylistUp.BringToFront()
    End Sub

    Private Sub picLoadPlaylist_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picLoadPlaylistDown.MouseDown
        picLoadPlaylistDown.BringToFront()
    End Sub

    Private Sub picLoadPlaylist_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picLoadPlaylistDown.MouseUp

        Dim sPlaylistFile As String
        Dim aLine() As String
        Dim sTrackName As String
        Dim sTrackDetail As String
        Dim oStream As StreamReader

        'Set defaults to the playlist path
        ofdPlaylist.InitialDirectory = gPlaylistPath
        ofdPlaylist.DefaultExt = "*.mpl"
        ofdPlaylist.Filter = "Mediabox playlist (*.mpl)|*.mpl"
        ofdPlaylist.InitialDirectory = gPlaylistPath

        'Open a file dialog to allow the user to select the playlist to load
        If ofdPlaylist.ShowDialog() = DialogResult.OK Then

            'Load the selected playlist
            sPlaylistFile = ofdPlaylist.FileName

            'Open the playlist
            oStream = File.OpenText(sPlaylistFile)

            'Clear the current playlist
            lvwPlaylist.Items.Clear()

            ' Peek returns -1 at end of file. Each line must hold a "|", or aLine(1) does not
            ' exist and the read fails. Anything after a second "|" is ignored.
            Do While oStream.Peek <> -1
                sTrackDetail = oStream.ReadLine()
                aLine = Split(sTrackDetail, "|")
                sTrackName = aLine(0)
                sTrackDetail = aLine(1)
                ' The two fields go back into AddToPlaylist in the order the save routine wrote
                ' them.
                AddToPlaylist(sTrackName, sTrackDetail)
            Loop

            'Close the input stream
            oStream.Close()

        End If

    End Sub

    Private Sub picSavePlaylistUp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picSavePlaylistUp.MouseEnter
        picSavePlaylistDown.BringToFront()
    End Sub

    Private Sub picSavePlaylistUp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picSavePlaylistDown.MouseLeave
        picSavePlaylistUp.BringToFront()
    End Sub

    Private Sub picSavePlaylist_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSavePlaylistDown.MouseDown
        picSavePlaylistDown.BringToFront()
    End Sub

    Private Sub picSavePlaylist_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSavePlaylistDown.MouseUp

        Dim sPlaylistFile As String
        Dim iCounter As Integer
        Dim sTrackData As String
        Dim sDirectory As String

        'Are there enough items ?
        If lvwPlaylist.Items.Count > 0 Then

            'First of all does the specified playlist path exist ?
            If Dir(gPlaylistPath) = "" Then
                If MessageBox.Show("The specified playlist folder does not exist.  Create this now?", "Save Playlist", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    'Create the folder
                    sDirectory = System.IO.Path.GetDirectoryName(gPlaylistPath)
                    If Not System.IO.Directory.Exists(sDirectory) Then
                        System.IO.Directory.CreateDirectory(sDirectory)
                    End If
                Else
                    Exit Sub
                End If
            End If

            'Set defaults to the playlist path
            sfdPlaylist.InitialDirectory = gPlaylistPath
            sfdPlaylist.DefaultExt = "*.mpl"
            sfdPlaylist.Filter = "Mediabox playlist (*.mpl)|*.mpl"
            sfdPlaylist.InitialDirectory = gPlaylistPath
            ' The save dialog must allow a name that does not exist yet.
            sfdPlaylist.CheckFileExists = False

            'Now prompt for the location and name of the playlist to be saved
            If sfdPlaylist.ShowDialog() = DialogResult.OK Then

                sPlaylistFile = sfdPlaylist.FileName

                'If the file already exists then kill the old file
                If Dir(sPlaylistFile) <> "" Then
                    ' Tracks are written one call per row, so any existing file is removed before
                    ' the first write.
                    Kill(sPlaylistFile)
                End If

                'Save the current playlist
                For iCounter = 0 To lvwPlaylist.Items.Count - 1
                    ' One line per track in the form "subitem3|subitem4", which the load routine
                    ' splits on "|". A "|" inside either value would shift the fields when the
                    ' file is read back.
                    sTrackData = lvwPlaylist.Items(iCounter).SubItems(3).Text & "|" & lvwPlaylist.Items(iCounter).SubItems(4).Text
                    WriteToPlaylist(sPlaylistFile, sTrackData)
                Next

            End If

        End If

    End Sub

    Private Sub picVideoOffUp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picVideoOffUp.MouseEnter
        picVideoOffDown.BringToFront()
    End Sub

    Private Sub picVideoOffUp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picVideoOffDown.MouseLeave
        picVideoOffUp.BringToFront()
    End Sub

    Private Sub picVideoOffDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picVideoOffDown.MouseDown

        'Maximise the player
        MaximisePlayer()

    End Sub

    Private Sub picVideoOnUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picVideoOnUp.MouseDown

        'Minimise the player
        MinimisePlayer()

    End Sub

    ''' <summary>
    ''' Shrinks the player to its 45-pixel control strip. The bottom edge stays at y = 756 (711 +
    ''' 45), matching MaximisePlayer.
    ''' </summary>
    Private Function MinimisePlayer()

        'Minimise the visible height of the player so that 
        'it only shows the track progress slider
        With AxWindowsMediaPlayer1
            .Height = 45
            .Location = New System.Drawing.Point(697, 711)
        End With

        'Rest the control bar as required
        picVideoOffUp.Visible = True
        picVideoOffUp.BringToFront()

    End Function

    ''' <summary>
    ''' Grows the player upward over the playlist area while keeping the bottom edge fixed. With a
    ''' playlist height of 300, the top is 411 and the height 345, so the bottom is still 756.
    ''' </summary>
    Private Function MaximisePlayer()

        'Maximise the player
        With AxWindowsMediaPlayer1
            .Visible = True
            .BringToFront()
            .Height = lvwPlaylist.Height + 45
            .Location = New System.Drawing.Point(697, 711 - lvwPlaylist.Height)
        End With

        ' The panel and the "video on" button are raised after the player so they stay visible
        ' above it.
        pnlPlayer.BringToFront()
        picVideoOnUp.BringToFront()

        'Rest the control bar as required
        picVideoOffUp.Visible = False

    End Function

    Private Sub picQuickSearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picQuickSearch.MouseDown
        picQuickSearchDown.BringToFront()
    End Sub

    Private Sub picQuickSearch_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picQuickSearch.MouseUp

        Dim sFolderPath As String
        Dim WindowHandle As Integer
        Dim sCustomText As String

        'Load a dialog explorer window for the user to specify the MP3 base folder
        picQuickSearch.BringToFront()

        'Get the handle of the current form
        WindowHandle = Me.Handle.ToInt32

        'Set the custom text for the dialog box
        sCustomText = "Please select the MP3 path:"

        'Show the folder picker
        sFolderPath = mMediaBox.BrowseForFolder(WindowHandle, sCustomText)

        'Has the user selected a folder and clicked "OK" ?
        'If so then perform a quick library search on that folder
        If sFolderPath <> "" Then
            ' LoadAlbumList is given the folder with a trailing "\". An empty string means the
            ' user cancelled the picker.
            LoadAlbumList(sFolderPath & "\")
            lvwTracks.Items.Clear()
        End If

    End Sub

    Private Sub picAbout_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picAbout.MouseDown
        picAboutDown.BringToFront()
    End Sub

    Private Sub picAbout_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picAbout.MouseUp

        'Load the about dialog
        Dim fDialog As New fAbout

        'Pop up the about dialog box
        picAbout.BringToFront()
        fDialog.ShowDialog()

    End Sub

    Private Sub fMediaBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown

        Me.Cursor = Cursors.Hand
        m_bFormMouseDown = True
        ' The grab point is kept in form coordinates. Shifting the form by the change in e.X/e.Y
        ' keeps that point under the cursor while dragging.
        TempX = e.X
        TempY = e.Y

    End Sub

    Private Sub fMediaBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove

        If m_bFormMouseDown = True Then
            ' Only moves while the button is held; MouseUp clears the flag.
            Me.Left = Me.Left + (e.X - TempX)
            Me.Top = Me.Top + (e.Y - TempY)
        End If

    End Sub

    Private Sub fMediaBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp

        m_bFormMouseDown = False
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Shows the time remaining as m:ss on both the main and the mini display.
    ''' </summary>
    Private Sub timerTrackTime_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerTrackTime.Tick

        Dim iSecondsLeft As Integer
        Dim iCurrentPositionSeconds As Integer
        Dim sSecondsLeft As String
        Dim iMinutes As Integer

        'Sanity check: Check that playback is actually occuring...
        If AxWindowsMediaPlayer1.currentMedia Is Nothing Then
            timerTrackTime.Stop()
            Exit Sub
        End If

        'Retrieve the current playback position
        iCurrentPositionSeconds = CInt(AxWindowsMediaPlayer1.Ctlcontrols.currentPosition)

        'Calculate the remaining track time
        iSecondsLeft = CInt(Math.Floor(AxWindowsMediaPlayer1.currentMedia.duration - iCurrentPositionSeconds))

        'Display the remaining track time in minutes and seconds format
        iMinutes = iSecondsLeft \ 60
        iSecondsLeft = iSecondsLeft Mod 60
        sSecondsLeft = iSecondsLeft.ToString

        'Add a leading zero to the seconds value if <10 seconds remaining in the minute
        If sSecondsLeft.Length = 1 Then sSecondsLeft = "0" & iSecondsLeft.ToString

        'Update the on-screen track timer display
        lblNormalTrackTime.Text = iMinutes.ToString & ":" & sSecondsLeft
        lblTrackTimeMini.Text = iMinutes.ToString() & ":" & sSecondsLeft

    End Sub

    ''' <summary>
    ''' Shows the current track's cover, falling back to the first image in imgListAlbumCover when
    ''' GetCoverImage returns "". That image list must hold at least one image.
    ''' </summary>
    Private Function DisplayCurrentCover(ByVal sCoverToAdd As String)

        picCurrentCover.Visible = True
        picCurrentTrack.Visible = True

        'Retrieve the album cover (if any)
        If GetCoverImage(sCoverToAdd) <> "" Then
            ' Image.FromFile keeps the cover file open until the Image is disposed.
            picCurrentCover.Image = System.Drawing.Image.FromFile(GetCoverImage(sCoverToAdd))
        Else
            'Use the default album cover
            picCurrentCover.Image = Me.imgListAlbumCover.Images(0)
        End If

    End Function

    ''' <summary>
    ''' Same lookup as DisplayCurrentCover, but for the next-track preview.
    ''' </summary>
    Private Function DisplayNextCover(ByVal sCoverToAdd As String)

        picNextCover.Visible = True
        picNextTrack.Visible = True

        'Retrieve the album cover (if any)
        If GetCoverImage(sCoverToAdd) <> "" Then
            picNextCover.Image = System.Drawing.Image.FromFile(GetCoverImage(sCoverToAdd))
        Else
            'Use the default album cover
            picNextCover.Image = Me.imgListAlbumCover.Images(0)
        End If

    End Function

    Private Sub picMinimodeUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picMinimodeUp.MouseDown
        picMinimodeDown.BringToFront()
    End Sub

    Private Sub picNormalVol20Off_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picNormalVol20Off.Click
        ' settings.volume runs from 0 to 100, and the buttons set it in steps of 20.
        AxWindowsMediaPlayer1.settings.volume = 20
        ' The level bar is layered images. Raising the "On" images up to the chosen step lights
        ' them, and raising the "Off" images above it dims the rest.
        picNormalVol20On.BringToFront()
    End Sub

    Private Sub picNormalVol20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picNormalVol20On.Click
        AxWindowsMediaPlayer1.settings.volume = 20
        ' Clicking a lit step sets that level and dims every step above it.
        picNormalVol40Off.BringToFront()
        picNormalVol60Off.BringToFront()
        picNormalVol80Off.BringToFront()
        picNormalVol100Off.BringToFront()
    End Sub

    Private Sub picNormalVol40Off_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picNormalVol40Off.Click
        AxWindowsMediaPlayer1.settings.volume = 40
        picNormalVol20On.BringToFront()
        picNormalVol40On.BringToFront()
    End Sub

    Private Sub picNormalVol40_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picNormalVol40On.Click
        AxWindowsMediaPlayer1.settings.volume = 40
        picNormalVol60Off.BringToFront()
        picNormalVol80Off.BringToFront()
        picNormalVol100Off.BringToFront()
    End Sub

    Private Sub picNormalVol60Off_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picNormalVol60Off.Click
        AxWindowsMediaPlayer1.settings.volume = 60
        picNormalVol20On.BringToFront()
        picNormalVol40On.BringToFront()
        picNormalVol60On.BringToFront()
    End Sub

End Class
