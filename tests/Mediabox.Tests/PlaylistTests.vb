''' <summary>
''' Playing, queueing, editing, saving and loading the playlist; lvwPlaylist and the player's own
''' list must keep one order.
''' </summary>
Public Class PlaylistTests

    Private Shared Sub AssertSameOrder(ByVal oPlayer As fMediaBox)
        Assert.Equal(oPlayer.lvwPlaylist.Items.Count, GetPrivate(oPlayer.AxWindowsMediaPlayer1.currentPlaylist, "Items").Count)
        For i As Integer = 0 To oPlayer.lvwPlaylist.Items.Count - 1
            Assert.Equal(oPlayer.lvwPlaylist.Items(i).SubItems(3).Text, oPlayer.AxWindowsMediaPlayer1.currentPlaylist.Item(i).sourceURL)
        Next
    End Sub

    Private Shared Function Titles(ByVal oPlayer As fMediaBox) As String
        ' Joins column 1, the track title, with commas, so one assertion checks the whole order,
        ' e.g. "Dancing Queen,Waterloo,La Femme".
        Dim oTitles As New List(Of String)
        For Each oItem As ListViewItem In oPlayer.lvwPlaylist.Items
            oTitles.Add(oItem.SubItems(1).Text)
        Next
        Return String.Join(",", oTitles.ToArray())
    End Function

    ''' <summary>
    ''' Clears the selection first so that only the given row is selected when the next handler
    ''' runs.
    ''' </summary>
    Private Shared Sub SelectRow(ByVal oPlayer As fMediaBox, ByVal iRow As Integer)
        oPlayer.lvwPlaylist.SelectedItems.Clear()
        oPlayer.lvwPlaylist.Items(iRow).Selected = True
    End Sub

    ''' <summary>
    ''' Dancing Queen playing, then Waterloo and La Femme queued with Add to Playlist.
    ''' </summary>
    Private Shared Function PlayerWithThreeRows() As fMediaBox
        Dim oPlayer As fMediaBox = StartPlayer(MakeLibrary())
        PlayFirstTrack(oPlayer)
        ' PlayFirstTrack left Dancing Queen selected in the track list; it is deselected so that
        ' Add to Playlist queues only Waterloo.
        oPlayer.lvwTracks.Items(IndexOfTrack(oPlayer, DANCING_QUEEN)).Selected = False
        oPlayer.lvwTracks.Items(IndexOfTrack(oPlayer, "02 Waterloo.mp3")).Selected = True
        Press(oPlayer, "picAddToPlaylistUp")
        oPlayer.treeAlbums.SelectedNode = FindAlbum(oPlayer, "Air")
        oPlayer.lvwTracks.Items(IndexOfTrack(oPlayer, "01 La Femme.mp3")).Selected = True
        Press(oPlayer, "picAddToPlaylistUp")
        Return oPlayer
    End Function

    <Fact>
    Sub DoubleClickedTrackPlaysAloneWithItsTagAndCover()
        Dim oPlayer As fMediaBox = StartPlayer(MakeLibrary())
        PlayFirstTrack(oPlayer)
        ' Playing the same track a second time still leaves one row, so a double-clicked track
        ' replaces the playlist rather than adding to it.
        PlayFirstTrack(oPlayer)

        Assert.Equal(1, oPlayer.lvwPlaylist.Items.Count)
        Dim oRow As ListViewItem = oPlayer.lvwPlaylist.Items(0)
        Assert.Equal("Abba", oRow.Text)
        Assert.Equal("Dancing Queen", oRow.SubItems(1).Text)
        ' MakeMp3 writes CInt(12 * 44100 / 1152) = 459 frames, about 11.99 s, so the shown length
        ' may come out as 00:11 or 00:12.
        Assert.Matches("^00:1[12]$", oRow.SubItems(2).Text)
        Assert.EndsWith(DANCING_QUEEN, oRow.SubItems(3).Text)
        Assert.EndsWith("cover.jpg", oRow.SubItems(4).Text)
        ' The tag's album "Gold & Greatest" appears with its ampersand doubled, the escape a Label
        ' needs to show a literal "&"; the row keeps that same text.
        Assert.Equal("Abba - Gold && Greatest", oRow.SubItems(5).Text)
        Assert.Equal(Microsoft.MediaPlayer.Interop.WMPPlayState.wmppsPlaying, oPlayer.AxWindowsMediaPlayer1.playState)
        Assert.Equal("Dancing Queen", oPlayer.lblNormalTrackName.Text)
        Assert.Equal("Abba - Gold && Greatest", oPlayer.lblNormalAlbumName.Text)
        ' cover.jpg is the 4 x 4 bitmap that MakeLibrary saves in the Abba folder.
        Assert.Equal(New Size(4, 4), oPlayer.picCurrentCover.Image.Size)
        AssertSameOrder(oPlayer)
        oPlayer.Close()
    End Sub

    <Fact>
    Sub QueuedTracksShowTheNextCoverAndEnableNext()
        Dim oPlayer As fMediaBox = PlayerWithThreeRows()
        Assert.Equal("Dancing Queen,Waterloo,La Femme", Titles(oPlayer))
        Assert.True(oPlayer.picNextCover.Visible)
        Assert.Equal(New Size(4, 4), oPlayer.picNextCover.Image.Size)
        ' Next counts as enabled when its Up picture lies above its Disabled twin.
        Assert.True(InFront(oPlayer.picNormalNextUp, oPlayer.picNormalNextDisabled))

        oPlayer.treeAlbums.SelectedNode = FindAlbum(oPlayer, "Abba - Gold")
        ' Double-clicking the cover adds the selected album's two tracks to the three queued rows,
        ' 3 + 2 = 5; notes.txt is not added.
        CallPrivate(oPlayer, "picAlbumCover_DoubleClick", oPlayer, EventArgs.Empty)
        Assert.Equal(5, oPlayer.lvwPlaylist.Items.Count)
        ' The album's second listed track becomes the last row, and its Tag holds the same path as
        ' the row's column 3.
        Assert.Equal(oPlayer.lvwTracks.Items(1).Tag, oPlayer.lvwPlaylist.Items(4).SubItems(3).Text)
        ' Adding the tracks does not interrupt playback.
        Assert.Equal(Microsoft.MediaPlayer.Interop.WMPPlayState.wmppsPlaying, oPlayer.AxWindowsMediaPlayer1.playState)
        AssertSameOrder(oPlayer)
        oPlayer.Close()
    End Sub

    <Fact>
    Sub EditingThePlaylistKeepsThePlayersOrder()
        Dim oPlayer As fMediaBox = PlayerWithThreeRows()

        SelectRow(oPlayer, 0)
        Press(oPlayer, "picMoveDown")
        Assert.Equal("Waterloo,Dancing Queen,La Femme", Titles(oPlayer))
        Assert.True(oPlayer.lvwPlaylist.Items(1).Selected)
        AssertSameOrder(oPlayer)

        SelectRow(oPlayer, 2)
        Press(oPlayer, "picMoveUp")
        Assert.Equal("Waterloo,La Femme,Dancing Queen", Titles(oPlayer))
        AssertSameOrder(oPlayer)

        SelectRow(oPlayer, 0)
        Press(oPlayer, "picRemoveSelected")
        Assert.Equal("La Femme,Dancing Queen", Titles(oPlayer))
        AssertSameOrder(oPlayer)

        SelectRow(oPlayer, 1)
        ' The Delete key, sent through the KeyDown handler, removes the selected row just as
        ' picRemoveSelected does.
        CallPrivate(oPlayer, "lvwPlaylist_KeyDown", oPlayer, New KeyEventArgs(Keys.Delete))
        Assert.Equal("La Femme", Titles(oPlayer))
        AssertSameOrder(oPlayer)
        ' Dancing Queen was the track playing, and it has just been removed; playback continues,
        ' now on La Femme, the only row left.
        Assert.Equal(Microsoft.MediaPlayer.Interop.WMPPlayState.wmppsPlaying, oPlayer.AxWindowsMediaPlayer1.playState)
        Assert.EndsWith("01 La Femme.mp3", oPlayer.AxWindowsMediaPlayer1.currentMedia.sourceURL)

        Press(oPlayer, "picRemoveAll")
        Assert.Equal(0, oPlayer.lvwPlaylist.Items.Count)
        AssertSameOrder(oPlayer)
        ' With both lists empty, the current cover is hidden.
        Assert.False(oPlayer.picCurrentCover.Visible)
        oPlayer.Close()
    End Sub

    <Fact>
    Sub MovingStopsAtTheTopAndBottomOfTheList()
        Dim oPlayer As fMediaBox = PlayerWithThreeRows()
        SelectRow(oPlayer, 0)
        ' The first row moved with True and the last row moved with False each have nowhere to go,
        ' so the order must not change.
        CallPrivate(oPlayer, "MoveListViewItem", True)
        SelectRow(oPlayer, 2)
        CallPrivate(oPlayer, "MoveListViewItem", False)
        Assert.Equal("Dancing Queen,Waterloo,La Femme", Titles(oPlayer))
        AssertSameOrder(oPlayer)
        oPlayer.Close()
    End Sub

    <Fact>
    Sub DoubleClickedRowPlaysAndTurnsBold()
        Dim oPlayer As fMediaBox = PlayerWithThreeRows()
        SelectRow(oPlayer, 1)
        CallPrivate(oPlayer, "lvwPlaylist_DoubleClick", oPlayer, EventArgs.Empty)
        Assert.EndsWith("02 Waterloo.mp3", oPlayer.AxWindowsMediaPlayer1.currentMedia.sourceURL)
        ' Only the row that is playing is shown in bold.
        Assert.True(oPlayer.lvwPlaylist.Items(1).Font.Bold)
        Assert.False(oPlayer.lvwPlaylist.Items(0).Font.Bold)
        Assert.Equal("Waterloo", oPlayer.lblNormalTrackName.Text)
        oPlayer.Close()
    End Sub

    ''' <summary>
    ''' Answers a file dialog with a file name and its Save or Open button.
    ''' </summary>
    Private Shared Sub AnswerFileDialog(ByVal oDialog As FileDialog, ByVal sFile As String, Optional ByVal bReplace As Boolean = False)
        ' FileName is set before the dialog opens, so the dialog opens with that name already
        ' filled in.
        oDialog.FileName = sFile
        OnNextDialog(Sub(oForm)
                         ' The replace prompt appears only after the file dialog's button is
                         ' clicked, so its answer is queued from inside the first answer; its
                         ' timer treats the file dialog as already open and waits for a new modal
                         ' form.
                         If bReplace Then OnNextDialog(Sub(oBox) oBox.DialogResult = DialogResult.Yes)
                         For Each oControl As Control In oForm.Controls
                             If oControl.Text = "Save" OrElse oControl.Text = "Open" Then CType(oControl, Button).PerformClick()
                         Next
                     End Sub)
    End Sub

    <Fact>
    Sub SavedPlaylistLoadsBackTheSameRows()
        Dim oPlayer As fMediaBox = PlayerWithThreeRows()
        ' gPlaylistPath is the library path plus "playlists\", and MakeLibrary does not create
        ' that folder.
        Dim sFolder As String = gPlaylistPath.TrimEnd("\"c)
        Dim sFile As String = Path.Combine(sFolder, "mix.mpl")
        ' A file name with a non-ASCII character checks that names survive saving and loading.
        Dim sAccented As String = "03 F" & ChrW(&HEA) & "te.mp3"
        Dim sAlbum As String = FindAlbum(oPlayer, "Abba - Gold").Tag.ToString()
        ' The copy is a valid MP3 whose tag still reads Waterloo, which is why the fourth loaded
        ' title is Waterloo.
        File.Copy(sAlbum & "\02 Waterloo.mp3", sAlbum & "\" & sAccented)
        oPlayer.treeAlbums.SelectedNode = FindAlbum(oPlayer, "Abba - Gold")
        oPlayer.lvwTracks.Items(IndexOfTrack(oPlayer, sAccented)).Selected = True
        Press(oPlayer, "picAddToPlaylistUp")

        ' The missing playlist folder is offered and made; saving twice replaces the file.
        OnNextDialog(Sub(oBox)
                         ' Only after the Yes box is answered is the file dialog's answer queued,
                         ' so the two timers cannot both take the same box.
                         oBox.DialogResult = DialogResult.Yes
                         AnswerFileDialog(oPlayer.sfdPlaylist, sFile)
                     End Sub)
        Press(oPlayer, "picSavePlaylist")
        Assert.True(Directory.Exists(sFolder))
        ' The file now exists, so bReplace answers the overwrite prompt with Yes.
        AnswerFileDialog(oPlayer.sfdPlaylist, sFile, True)
        Press(oPlayer, "picSavePlaylist")
        Dim aLines() As String = File.ReadAllLines(sFile)
        ' Four rows give four lines, each holding the row's path, then "|", then its cover path.
        Assert.Equal(4, aLines.Length)
        Assert.Equal(oPlayer.lvwPlaylist.Items(0).SubItems(3).Text & "|" & oPlayer.lvwPlaylist.Items(0).SubItems(4).Text, aLines(0))

        Press(oPlayer, "picRemoveAll")
        AnswerFileDialog(oPlayer.ofdPlaylist, sFile)
        Press(oPlayer, "picLoadPlaylist")
        Assert.Equal("Dancing Queen,Waterloo,La Femme,Waterloo", Titles(oPlayer))
        Assert.EndsWith("cover.jpg", oPlayer.lvwPlaylist.Items(1).SubItems(4).Text)
        ' La Femme comes from Air, which has no cover, so the empty cover column survives the
        ' round trip.
        Assert.Equal("", oPlayer.lvwPlaylist.Items(2).SubItems(4).Text)
        Assert.EndsWith(sAccented, oPlayer.lvwPlaylist.Items(3).SubItems(3).Text)
        AssertSameOrder(oPlayer)

        ' Loaded over rows that are held, the first track's URL gives the player a new list. A
        ' track that is gone since keeps its row.
        File.Delete(sAlbum & "\" & sAccented)
        AnswerFileDialog(oPlayer.ofdPlaylist, sFile)
        Press(oPlayer, "picLoadPlaylist")
        ' Even though its file was deleted, the accented track still has a row after loading, so
        ' the count stays at four.
        Assert.Equal(4, oPlayer.lvwPlaylist.Items.Count)
        AssertSameOrder(oPlayer)
        oPlayer.Close()
    End Sub

End Class
