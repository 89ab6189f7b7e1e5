' Drives the library side of the media box form: letter buttons list album folders, the album tree
' lists an album's tracks and cover, and double-clicks queue tracks for playback. Control runs
' from a letter button's MouseUp to LoadAlbumList, which fills treeAlbums with folder nodes tagged
' by full path. Selecting a node runs PopulateTracks, which fills lvwTracks with matching files,
' and a double-click sends them to AddToPlaylist. The Windows Media Player control's playlist and
' lvwPlaylist are kept index-aligned, so item i in one is item i in the other. Form_Load must run
' first, because it fills gMP3Path and the file type arrays the other routines read.
Imports System.Configuration
Imports System.Text

Imports AxMicrosoft.MediaPlayer.Interop
Imports Microsoft.MediaPlayer.Interop

Partial Public Class fMediaBox
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each letter button is a pair of stacked pictures: pressing brings the matching Down picture
    ''' to the front for a pressed look, and releasing restores the normal picture and loads that
    ''' button's subfolder. This pair handles the "#" subfolder.
    ''' </summary>
    Private Sub picHash_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picHash.MouseDown
        picHashDown.BringToFront()
    End Sub

    Private Sub picHash_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picHash.MouseUp
        picHash.BringToFront()
        ' gMP3Path must end with a separator, since the subfolder is appended directly; for
        ' example "D:\Music\" gives "D:\Music\#\". Clearing lvwTracks afterwards removes tracks
        ' from an album that is no longer in the tree.
        LoadAlbumList(gMP3Path & "#\")
        lvwTracks.Items.Clear()
    End Sub
    ''' <summary>
    ''' The A to Z handlers below repeat the same press and release pattern, differing only in the
    ''' picture pair and the letter subfolder passed to LoadAlbumList.
    ''' </summary>
    Private Sub picA_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picA.MouseDown
        picADown.BringToFront()
    End Sub
    Private Sub picA_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picA.MouseUp
        picA.BringToFront()
        LoadAlbumList(gMP3Path & "A\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picB_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picB.MouseDown
        picBDown.BringToFront()
    End Sub
    Private Sub picB_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picB.MouseUp
        picB.BringToFront()
        LoadAlbumList(gMP3Path & "B\")
        lvwTracks.Items.Clear()
    End Sub

    Private Sub picC_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picC.MouseDown
        picCDown.BringToFront()
    End Sub
    Private Sub picC_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picC.MouseUp
        picC.BringToFront()
        LoadAlbumList(gMP3Path & "C\")
        lvwTracks.Items.Clear()
    End Sub

    Private Sub picD_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picD.MouseDown
        picDDown.BringToFront()
    End Sub
    Private Sub picD_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picD.MouseUp
        picD.BringToFront()
        LoadAlbumList(gMP3Path & "D\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picE_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picE.MouseDown
        picEDown.BringToFront()
    End Sub
    Private Sub picE_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picE.MouseUp
        picE.BringToFront()
        LoadAlbumList(gMP3Path & "E\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picF_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picF.MouseDown
        picFDown.BringToFront()
    End Sub
    Private Sub picF_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picF.MouseUp
        picF.BringToFront()
        ' This handler passes a lowercase "f\"; Windows folder names are not case sensitive, so
        ' this opens the same folder as "F\".
        LoadAlbumList(gMP3Path & "f\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picG_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picG.MouseDown
        picGDown.BringToFront()
    End Sub
    Private Sub picG_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picG.MouseUp
        picG.BringToFront()
        LoadAlbumList(gMP3Path & "G\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picH_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picH.MouseDown
        picHDown.BringToFront()
    End Sub
    Private Sub picH_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picH.MouseUp
        picH.BringToFront()
        LoadAlbumList(gMP3Path & "H\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picI_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picI.MouseDown
        picIDown.BringToFront()
    End Sub
    Private Sub picI_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picI.MouseUp
        picI.BringToFront()
        LoadAlbumList(gMP3Path & "I\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picJ_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picJ.MouseDown
        picJDown.BringToFront()
    End Sub
    Private Sub picJ_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picJ.MouseUp
        picJ.BringToFront()
        LoadAlbumList(gMP3Path & "J\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picK_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picK.MouseDown
        picKDown.BringToFront()
    End Sub
    Private Sub picK_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picK.MouseUp
        picK.BringToFront()
        LoadAlbumList(gMP3Path & "K\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picL_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picL.MouseDown
        picLDown.BringToFront()
    End Sub
    Private Sub picL_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picL.MouseUp
        picL.BringToFront()
        LoadAlbumList(gMP3Path & "L\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picM_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picM.MouseDown
        picMDown.BringToFront()
    End Sub
    Private Sub picM_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picM.MouseUp
        picM.BringToFront()
        LoadAlbumList(gMP3Path & "M\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picN_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picN.MouseDown
        picNDown.BringToFront()
    End Sub
    Private Sub picN_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picN.MouseUp
        picN.BringToFront()
        LoadAlbumList(gMP3Path & "N\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picO_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picO.MouseDown
        picODown.BringToFront()
    End Sub
    Private Sub picO_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picO.MouseUp
        picO.BringToFront()
        LoadAlbumList(gMP3Path & "O\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picP_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picP.MouseDown
        picPDown.BringToFront()
    End Sub
    Private Sub picP_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picP.MouseUp
        picP.BringToFront()
        LoadAlbumList(gMP3Path & "P\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picQ_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picQ.MouseDown
        picQDown.BringToFront()
    End Sub
    Private Sub picQ_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picQ.MouseUp
        picQ.BringToFront()
        LoadAlbumList(gMP3Path & "Q\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picR_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picR.MouseDown
        picRDown.BringToFront()
    End Sub
    Private Sub picR_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picR.MouseUp
        picR.BringToFront()
        LoadAlbumList(gMP3Path & "R\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picS_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picS.MouseDown
        picSDown.BringToFront()
    End Sub
    Private Sub picS_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picS.MouseUp
        picS.BringToFront()
        LoadAlbumList(gMP3Path & "S\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picT_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picT.MouseDown
        picTDown.BringToFront()
    End Sub
    Private Sub picT_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picT.MouseUp
        picT.BringToFront()
        LoadAlbumList(gMP3Path & "T\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picU_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picU.MouseDown
        picUDown.BringToFront()
    End Sub
    Private Sub picU_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picU.MouseUp
        picU.BringToFront()
        LoadAlbumList(gMP3Path & "U\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picV_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picV.MouseDown
        picVDown.BringToFront()
    End Sub
    Private Sub picV_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picV.MouseUp
        picV.BringToFront()
        LoadAlbumList(gMP3Path & "V\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picW_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picW.MouseDown
        picWDown.BringToFront()
    End Sub
    Private Sub picW_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picW.MouseUp
        picW.BringToFront()
        LoadAlbumList(gMP3Path & "W\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picX_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picX.MouseDown
        picXDown.BringToFront()
    End Sub
    Private Sub picX_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picX.MouseUp
        picX.BringToFront()
        LoadAlbumList(gMP3Path & "X\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picY_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picY.MouseDown
        picYDown.BringToFront()
    End Sub
    Private Sub picY_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picY.MouseUp
        picY.BringToFront()
        LoadAlbumList(gMP3Path & "Y\")
        lvwTracks.Items.Clear()
    End Sub
    Private Sub picZ_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picZ.MouseDown
        picZDown.BringToFront()
    End Sub
    Private Sub picZ_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picZ.MouseUp
        picZ.BringToFront()
        LoadAlbumList(gMP3Path & "Z\")
        lvwTracks.Items.Clear()
    End Sub

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' fSettings is created here but shown only when the user answers OK in the no-settings
        ' dialog.
        Dim fSettings As New fSettings
        Dim fNoSettings As fNoSettings
        Dim sNoSettingsResponse As String

        ' A key missing from appSettings gives Nothing, and in Visual Basic Nothing compares equal
        ' to "", so the check below catches both a missing and an empty MP3Path.
        gMP3Path = ConfigurationSettings.AppSettings("MP3Path")
        gPlaylistPath = ConfigurationSettings.AppSettings("PlaylistPath")
        gAudioFileTypes = ConfigurationSettings.AppSettings("AudioFileTypes")
        gVideoFileTypes = ConfigurationSettings.AppSettings("VideoFileTypes")

        ' Each setting is a "|" separated list; for example "mp3|wma" splits into {"mp3", "wma"}.
        saAudioFileTypes = Split(gAudioFileTypes, "|")
        saVideoFileTypes = Split(gVideoFileTypes, "|")
        ' Joining the two lists before splitting gives one array that IsFileExtensionOK searches,
        ' so a file is accepted if its extension is in either list.
        saAllFileTypes = Split(gAudioFileTypes & "|" & gVideoFileTypes, "|")

        If gMP3Path = "" Then
            fNoSettings = New fNoSettings
            fNoSettings.ShowDialog()
            sNoSettingsResponse = fNoSettings.Results
            ' Results is "" when the dialog gives no answer, and only "OK" opens the settings
            ' form.
            If sNoSettingsResponse <> "" Then
                If sNoSettingsResponse = "OK" Then
                    fSettings.ShowDialog()
                End If
            End If
        End If

        lvwPlaylist.Font = New Font("Tahoma", 8, FontStyle.Regular)

        ' InitialiseMiniMode sets m_bInMiniMode to False before anything reads it, so
        ' BoldCurrentTrack and RemoveFromPlaylist start out using normal mode behaviour.
        Call InitialiseMiniMode()
        Call SetNumberOfTracksBeforeScrollMiniMode()

        With AxWindowsMediaPlayer1
            .Location = New Point(697, 711)
            .newPlaylist("Playlist", "")
            ' Shuffle and loop start off in the control. Random mode is also tracked in
            ' m_bRandomMode.
            .settings.setMode("shuffle", False)
            .settings.setMode("loop", False)
        End With


        ' These pictures show random and repeat as off, matching the control modes just set and
        ' m_bRandomMode below.
        picRandomOffUp.BringToFront()

        m_bRandomMode = False

        picRepeatOffUp.BringToFront()

        'Set the imagelist for the treeview control
        treeAlbums.ImageList = imglstIcons

        ' Normal-mode volume pictures are set because the form starts outside mini mode.
        Call SetNormalVolumeImages()

        lblNormalTrackName.Font = New Font("Tahoma", 7, FontStyle.Regular)
        lblNormalTrackTime.Font = New Font("Tahoma", 7, FontStyle.Bold)

    End Sub

    ''' <summary>
    ''' Reads the saved mini-mode position and playlist height, using 0 when a key is missing or
    ''' empty; a value such as "120" becomes 120, while a non-numeric value makes CType throw.
    ''' </summary>
    Private Sub InitialiseMiniMode()
        pnlMiniMode.Visible = False
        m_bMiniPlaylistOpen = False
        m_bInMiniMode = False

        Dim sMiniModeX As String
        Dim sMiniModeY As String
        Dim sMiniPlaylistHeight As String

        sMiniModeX = ConfigurationSettings.AppSettings("MiniX")
        sMiniModeY = ConfigurationSettings.AppSettings("MiniY")
        sMiniPlaylistHeight = ConfigurationSettings.AppSettings("MiniPlaylistHeight")

        If sMiniModeX <> "" Then
            m_iMiniX = CType(sMiniModeX, Integer)
        Else : m_iMiniX = 0
        End If
        If sMiniModeY <> "" Then
            m_iMiniY = CType(sMiniModeY, Integer)
        Else : m_iMiniY = 0
        End If
        If sMiniPlaylistHeight <> "" Then
            m_iMiniModePlaylistHeight = CType(sMiniPlaylistHeight, Integer)
        Else : m_iMiniModePlaylistHeight = 0
        End If
        ' Only the normal close picture is shown at start; the pressed one stays hidden.
        picCloseMiniDown.Visible = False
    End Sub

    ''' <summary>
    ''' Node tags hold the full folder path set by LoadAlbumList, for top-level albums and their
    ''' subfolders alike.
    ''' </summary>
    Private Sub treeAlbums_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeAlbums.AfterSelect
        PopulateTracks(e.Node.Tag)
    End Sub

    ''' <summary>
    ''' Builds a two-level tree: each folder under sAlbumPath and each folder directly inside it.
    ''' The tree, cover and track list stay hidden with a wait cursor during the scan, and DoEvents
    ''' lets that change paint before the disk is read.
    ''' </summary>
    Private Function LoadAlbumList(ByVal sAlbumPath As String)

        Dim i As Integer
        Dim dirnam As String
        Dim NodRoot As TreeNode
        Dim NodChild As TreeNode
        Dim AlbumList As New StringBuilder

        treeAlbums.Visible = False
        picAlbumCover.Visible = False
        lvwTracks.Visible = False

        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        treeAlbums.Nodes.Clear()
        picAlbumCover.Image = Nothing

        ' Dir with the Directory attribute returns files as well as folders, which is why each
        ' name is checked with GetAttr. Dir() with no arguments continues the most recent Dir
        ' pattern.
        dirnam = Dir(sAlbumPath, FileAttribute.Directory)

        Do Until dirnam = ""
            If Not (dirnam = "." Or dirnam = "..") Then
                If (GetAttr(sAlbumPath & dirnam) And FileAttribute.Directory) = FileAttribute.Directory Then
                    ' Names are collected first and nodes built afterwards because the Dir call
                    ' for subfolders below starts a new listing, which would lose this loop's
                    ' place.
                    AlbumList.Append(dirnam)
                    AlbumList.Append("|")
                End If
            End If
            dirnam = Dir()
        Loop

        ' The trailing "|" leaves an empty last element; for example "Album1|Album2|" splits into
        ' "Album1", "Album2" and "", and the "" is skipped below.
        Dim AlbumArray() As String = Split(AlbumList.ToString, "|")

        For i = 0 To UBound(AlbumArray)
            If AlbumArray(i) <> "" Then
                NodRoot = treeAlbums.Nodes.Add(AlbumArray(i))
                NodRoot.ImageIndex = 0
                NodRoot.SelectedImageIndex = 0
                ' The tag has no trailing separator, since PopulateTracks and GetCoverImage add
                ' their own "\".
                NodRoot.Tag = sAlbumPath & AlbumArray(i)

                ' Only one level of subfolders is listed; deeper folders get no nodes.
                dirnam = Dir(sAlbumPath & AlbumArray(i) & "\", FileAttribute.Directory)

                Do Until dirnam = ""

                    If Not (dirnam = "." Or dirnam = "..") Then
                        If (GetAttr(sAlbumPath & AlbumArray(i) & "\" & dirnam) And FileAttribute.Directory) = FileAttribute.Directory Then
                            ' Child nodes keep the default image index; only top-level nodes set
                            ' index 0 explicitly.
                            NodChild = NodRoot.Nodes.Add(dirnam)
                            NodChild.Tag = sAlbumPath & AlbumArray(i) & "\" & dirnam
                        End If
                    End If
                    dirnam = Dir()

                Loop
            End If

        Next

        ' Restore the controls and cursor hidden at the start of the scan.
        treeAlbums.Visible = True
        picAlbumCover.Visible = True
        lvwTracks.Visible = True
        Me.Cursor = Cursors.Default

    End Function

    ''' <summary>
    ''' Appends the track to the control's playlist and a row to lvwPlaylist at the same index. Row
    ''' columns are artist, title, duration, file path, cover image path and a display header, and
    ''' later code reads the cover path as SubItems(4).
    ''' </summary>
    Private Function AddToPlaylist(ByVal sTrackToAdd As String, ByVal sCoverToAdd As String)
        ' oID3 supplies Artist, Title and Album for the row.
        Dim oID3 As New MP3ID3v1(sTrackToAdd)
        Dim ocMedia As IWMPMedia

        ocMedia = AxWindowsMediaPlayer1.newMedia(sTrackToAdd)
        AxWindowsMediaPlayer1.currentPlaylist.appendItem(ocMedia)

        lvwPlaylist.Items.Add(oID3.Artist)
        lvwPlaylist.Items(lvwPlaylist.Items.Count - 1).SubItems.Add(oID3.Title)
        lvwPlaylist.Items(lvwPlaylist.Items.Count - 1).SubItems.Add(ocMedia.durationString)
        lvwPlaylist.Items(lvwPlaylist.Items.Count - 1).SubItems.Add(sTrackToAdd)
        ' Column 4 always exists, holding either the cover file path or "", so SubItems(4) can be
        ' read for any row.
        If GetCoverImage(sCoverToAdd) <> "" Then
            lvwPlaylist.Items(lvwPlaylist.Items.Count - 1).SubItems.Add(GetCoverImage(sCoverToAdd))
        Else : lvwPlaylist.Items(lvwPlaylist.Items.Count - 1).SubItems.Add("")
        End If

        If oID3.Album <> "" Then
            ' Doubling "&" keeps it literal in controls that treat it as an access-key prefix; for
            ' example artist "A & B" with album "Live" gives "A && B - Live".
            lvwPlaylist.Items(lvwPlaylist.Items.Count - 1).SubItems.Add(oID3.Artist.Replace("&", "&&") & " - " & oID3.Album.Replace("&", "&&"))
        Else
            lvwPlaylist.Items(lvwPlaylist.Items.Count - 1).SubItems.Add(oID3.Artist.Replace("&", "&&"))
        End If

        ' A count of 1 means the list was empty before this call, so the new track starts playing
        ' with its cover.
        If lvwPlaylist.Items.Count = 1 Then
            'This is the only track in the playlist, play it.
            PlayTrack(sTrackToAdd)
            DisplayCurrentCover(sCoverToAdd)
        End If

        If lvwPlaylist.Items.Count > 1 Then
            ' With the current track second to last, the new track is the next one; for example
            ' with 3 rows and m_iCurrentTrackIndex 1, row 2 was just added. In random mode the
            ' next track is not known, so no next cover is shown.
            If (m_iCurrentTrackIndex = lvwPlaylist.Items.Count - 2) And Not m_bRandomMode Then
                'The user is playing the last track in the list and a next track
                'has been added. Display its cover image.
                DisplayNextCover(lvwPlaylist.Items(lvwPlaylist.Items.Count - 1).SubItems(4).Text)
            End If
            ' With two or more rows there is a next track, so the next buttons show as enabled.
            picNextUp.BringToFront()
            picNormalNextUp.BringToFront()
        End If

    End Function


    ''' <summary>
    ''' Removes a row and the control's playlist item at the same index, so both lists stay aligned;
    ''' iTrackToRemoveIndex must be valid in both.
    ''' </summary>
    Public Function RemoveFromPlaylist(ByVal iTrackToRemoveIndex As Integer)


        lvwPlaylist.Items.RemoveAt(iTrackToRemoveIndex)

        'If there's only one track left we can't go forwards or backwards.
        If lvwPlaylist.Items.Count = 1 Then
            picNextCover.Visible = False
            picNextTrack.Visible = False
            picNextDisabled.BringToFront()
            picPrevDisabled.BringToFront()
        End If

        ' The playlist item is looked up by the same index just removed from lvwPlaylist, relying
        ' on both lists having had the same order.
        AxWindowsMediaPlayer1.currentPlaylist.removeItem(AxWindowsMediaPlayer1.currentPlaylist.Item(iTrackToRemoveIndex))
        If AxWindowsMediaPlayer1.playState <> WMPPlayState.wmppsPlaying Then
            'Only play the next item if there is one.
            If lvwPlaylist.Items.Count <> 0 Then
                ' When playback is stopped or paused and rows remain, the control's current media
                ' is started again.
                AxWindowsMediaPlayer1.Ctlcontrols.playItem(AxWindowsMediaPlayer1.currentMedia)
            End If
        End If

        'The user may have removed the last playing track from the playlist.
        If m_bInMiniMode Then
            Call SetMiniModeHeader()
        End If

    End Function

    ''' <summary>
    ''' Takes either a path ending in lowercase "jpg", returned as is, or a folder. For a folder it
    ''' returns the first .jpg that Dir finds, joined with the platform's separator that
    ''' Image.FromFile needs, or "" when there is none.
    ''' </summary>
    Private Function GetCoverImage(ByVal sCoverPath As String) As String
        Dim sCoverFile As String

        'Check whether any .jpg files exist in the case that the cover is a directory.
        If Strings.Right(sCoverPath, 3) <> "jpg" Then
            ' A folder path such as "...\Album1" makes Dir return the first match, for example
            ' "front.jpg", giving "...\Album1\front.jpg". This call starts a new Dir listing, so
            ' it must not run inside another routine's Dir() loop.
            sCoverFile = Dir(sCoverPath & "\*.jpg")
            If sCoverFile <> "" Then
                Return (sCoverPath & "\" & sCoverFile).Replace("\"c, System.IO.Path.DirectorySeparatorChar)
            Else : Return ""
            End If
        Else : Return sCoverPath
        End If

    End Function

    ''' <summary>
    ''' Scans the control's playlist for the item identical to the current media, stores its index
    ''' in m_iCurrentTrackIndex and re-bolds the list. If nothing matches, the field is left
    ''' unchanged and the function returns 0. sTrackURL is not read.
    ''' </summary>
    Private Function GetCurrentPlayingTrackIndex(ByVal sTrackURL As String) As Integer
        Dim iPlaylistIndex As Integer
        Dim ocTempMedia As IWMPMedia

        For iPlaylistIndex = 0 To lvwPlaylist.Items.Count - 1
            ocTempMedia = AxWindowsMediaPlayer1.currentPlaylist.Item(iPlaylistIndex)
            If AxWindowsMediaPlayer1.currentMedia.isIdentical(ocTempMedia) Then
                m_iCurrentTrackIndex = iPlaylistIndex
                GetCurrentPlayingTrackIndex = iPlaylistIndex
                BoldCurrentTrack()
                Exit For
            End If
        Next iPlaylistIndex
    End Function


    ''' <summary>
    ''' Setting URL then calling play starts the given file, and the normal pause picture is brought
    ''' forward because playback is now under way.
    ''' </summary>
    Private Function PlayTrack(ByVal sTrackURL As String) As Integer
        AxWindowsMediaPlayer1.URL = sTrackURL
        AxWindowsMediaPlayer1.Ctlcontrols.play()
        picNormalPauseUp.BringToFront()
    End Function

    ''' <summary>
    ''' Gives every row a new font: bold for m_iCurrentTrackIndex, regular for the rest, at 7 point
    ''' in mini mode and 8 point otherwise, matching the 8 point set on the list in Form_Load.
    ''' </summary>
    Public Function BoldCurrentTrack()

        Dim i As Integer

        For i = 0 To lvwPlaylist.Items.Count - 1
            If i = m_iCurrentTrackIndex Then
                If m_bInMiniMode Then
                    lvwPlaylist.Items(i).Font = New Font("Tahoma", 7, FontStyle.Bold)
                Else : lvwPlaylist.Items(i).Font = New Font("Tahoma", 8, FontStyle.Bold)
                End If
            Else
                If m_bInMiniMode Then
                    lvwPlaylist.Items(i).Font = New Font("Tahoma", 7, FontStyle.Regular)
                Else : lvwPlaylist.Items(i).Font = New Font("Tahoma", 8, FontStyle.Regular)
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Linear search of saAllFileTypes. Callers pass only the last three characters of a name, so
    ''' only three-character entries in the settings can ever match.
    ''' </summary>
    Private Function IsFileExtensionOK(ByVal sFileNameExtension As String) As Boolean
        Dim i As Integer

        For i = 0 To saAllFileTypes.Length - 1
            If saAllFileTypes(i) = sFileNameExtension Then
                IsFileExtensionOK = True
                Exit For
            End If
        Next

        If Not IsFileExtensionOK Then IsFileExtensionOK = False

    End Function


    ''' <summary>
    ''' Lists the playable files directly inside sDir, then decides the cover: hidden when sDir has
    ''' a subfolder, otherwise the folder's jpg or the default image from imgListAlbumCover.
    ''' </summary>
    Public Function PopulateTracks(ByVal sDir As String)

        'Clear the tracks list
        lvwTracks.Items.Clear()

        Dim sFileName As String
        Dim myItem As ListViewItem

        ' Without an attribute, Dir returns normal files only, so subfolders never appear as
        ' tracks.
        sFileName = Dir(sDir & "\")

        Do Until sFileName = ""
            'Save the file names in case they
            ' are needed later.
            If IsFileExtensionOK(Strings.Right(sFileName, 3)) Then
                If IsVideoFile(Strings.Right(sFileName, 3)) Then
                    ' Image index 2 marks video files and 1 audio files in the track list.
                    myItem = lvwTracks.Items.Add(sFileName, 2)
                Else : myItem = lvwTracks.Items.Add(sFileName, 1)
                End If
                ' The full path in the tag is what the double-click handlers send to
                ' AddToPlaylist.
                myItem.Tag = sDir & "\" & sFileName
            End If
            sFileName = Dir()
        Loop

        ' From here on, an error from GetAttr, Image.FromFile or the image list jumps to
        ' DoneCoverImage, leaving the cover as it was.
        On Error GoTo DoneCoverImage

        Dim sDirTemp As String
        'Check whether any directories exist as there may be no cover image.
        sDirTemp = Dir(sDir & "\", FileAttribute.Directory)
        ' Windows gives the "." and ".." entries first, and they are not other directories.
        Do While sDirTemp = "." Or sDirTemp = ".."
            sDirTemp = Dir()
        Loop
        ' Only the first entry after "." and ".." is checked; if it is a file rather than a
        ' folder, the cover is shown.
        If (sDirTemp <> "") And ((GetAttr(sDir & "\" & sDirTemp) And FileAttribute.Directory) = FileAttribute.Directory) Then
            'There's another directory here, so don't show a directory cover.
            picAlbumCover.Visible = False
        Else
            picAlbumCover.Visible = True
            'Only show a list cover if there is an image file for it.
            If GetCoverImage(sDir) <> "" Then
                ' GetCoverImage runs twice, each time repeating the Dir lookup; the file is loaded
                ' from the second result.
                picAlbumCover.Image = Image.FromFile(GetCoverImage(sDir))
            Else : picAlbumCover.Image = imgListAlbumCover.Images(0)
            End If
        End If

DoneCoverImage:

        ' Both the error path and the normal path end the function here.
        If Err.Number <> 0 Then
            Exit Function
        End If

    End Function

    ''' <summary>
    ''' Clearing the rows first means the added track is row 1, so AddToPlaylist plays it at once.
    ''' The handler relies on a selected track and a selected tree node, whose tag is the cover
    ''' folder.
    ''' </summary>
    Private Sub lvwTracks_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwTracks.DoubleClick
        lvwPlaylist.Items.Clear()
        AddToPlaylist(lvwTracks.SelectedItems(0).Tag, treeAlbums.SelectedNode.Tag)
    End Sub

    ''' <summary>
    ''' Adds every listed track in order; only when lvwPlaylist was empty does the first one start
    ''' playing.
    ''' </summary>
    Private Sub picAlbumCover_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles picAlbumCover.DoubleClick
        Dim i As Integer
        For i = 0 To lvwTracks.Items.Count - 1
            AddToPlaylist(lvwTracks.Items(i).Tag, treeAlbums.SelectedNode.Tag)
        Next
    End Sub

    ''' <summary>
    ''' Playing starts the time and progress timers and shows pause pictures in both modes; a
    ''' finished track shows play pictures. Other states change nothing here.
    ''' </summary>
    Private Sub AxWindowsMediaPlayer1_PlayStateChange(ByVal sender As Object, ByVal e As AxMicrosoft.MediaPlayer.Interop._WMPOCXEvents_PlayStateChangeEvent) Handles AxWindowsMediaPlayer1.PlayStateChange
        If AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsPlaying Then
            'Start the track time timer that ticks off in seconds.
            timerTrackTime.Start()
            timerProgress.Start()
            picPauseUp.BringToFront()
            picNormalPauseUp.BringToFront()
        ElseIf AxWindowsMediaPlayer1.playState = WMPPlayState.wmppsMediaEnded Then
            picPlayUp.BringToFront()
            picNormalPlayUp.BringToFront()
        End If

    End Sub

End Class
