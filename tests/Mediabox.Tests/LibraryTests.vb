''' <summary>
''' Browsing the library, Quick Search, opening an album and reading ID3v1 tags.
''' </summary>
Public Class LibraryTests

    <Fact>
    Sub LetterButtonListsThatFoldersAlbumsWithSubfolders()
        Dim oPlayer As fMediaBox = StartPlayer(MakeLibrary())
        ' Pressing the letter button fills treeAlbums with the folders of that letter.
        Press(oPlayer, "picA")

        Dim oNames As New List(Of String)
        For Each oNode As TreeNode In oPlayer.treeAlbums.Nodes
            oNames.Add(oNode.Text)
        Next
        ' Sorting first keeps the check independent of the order in which the tree is filled.
        oNames.Sort()
        Assert.Equal(New String() {"Abba - Gold", "Air", "Artists"}, oNames.ToArray())
        Dim oArtists As TreeNode = FindAlbum(oPlayer, "Artists")
        ' A folder that holds a subfolder gets it as a child node, so Artists expects Disc 1
        ' beneath it, while Air, which has only files, expects none.
        Assert.Equal("Disc 1", oArtists.Nodes(0).Text)
        Assert.Equal(0, FindAlbum(oPlayer, "Air").Nodes.Count)
        oPlayer.Close()
    End Sub

    <Fact>
    Sub QuickSearchListsTheAlbumsOfThePickedFolder()
        Dim sLibrary As String = MakeLibrary()
        Dim oPlayer As fMediaBox = StartPlayer(sLibrary)
        Press(oPlayer, "picA")
        oPlayer.treeAlbums.SelectedNode = FindAlbum(oPlayer, "Abba - Gold")
        ' The picker is answered before the button is pressed, and this first answer must leave
        ' the selected album's two tracks listed.
        AnswerFolderPicker("")
        Press(oPlayer, "picQuickSearch")
        Assert.Equal(2, oPlayer.lvwTracks.Items.Count)

        ' Picking a folder that holds only the Disc 1 subfolder shows that subfolder in the tree
        ' and lists no tracks.
        AnswerFolderPicker(sLibrary & "A\Artists")
        Press(oPlayer, "picQuickSearch")
        Assert.Equal("Disc 1", oPlayer.treeAlbums.Nodes(0).Text)
        Assert.Equal(0, oPlayer.lvwTracks.Items.Count)
        oPlayer.Close()
    End Sub

    <Fact>
    Sub OpeningAnAlbumListsItsMediaAndShowsItsCover()
        Dim oPlayer As fMediaBox = StartPlayer(MakeLibrary())
        Press(oPlayer, "picA")

        oPlayer.treeAlbums.SelectedNode = FindAlbum(oPlayer, "Abba - Gold")
        Assert.Equal(2, oPlayer.lvwTracks.Items.Count)
        ' ImageIndex 1 marks audio and 2 marks video, as the Air checks below confirm.
        Assert.Equal(1, oPlayer.lvwTracks.Items(0).ImageIndex)
        Assert.True(oPlayer.picAlbumCover.Visible)
        ' Abba's own cover is a 4 by 4 picture, and it is expected shown at that size.
        Assert.Equal(New Size(4, 4), oPlayer.picAlbumCover.Image.Size)

        oPlayer.treeAlbums.SelectedNode = FindAlbum(oPlayer, "Air")
        Dim oIcons As New Dictionary(Of String, Integer)
        For Each oItem As ListViewItem In oPlayer.lvwTracks.Items
            oIcons(oItem.Text) = oItem.ImageIndex
        Next
        Assert.Equal(1, oIcons("01 La Femme.mp3"))
        Assert.Equal(2, oIcons("02 Clip.avi"))
        ' Air's cover is instead expected at the image list's size.
        Assert.Equal(oPlayer.imgListAlbumCover.ImageSize, oPlayer.picAlbumCover.Image.Size)

        oPlayer.treeAlbums.SelectedNode = FindAlbum(oPlayer, "Artists")
        ' A folder with only subfolders hides the cover.
        Assert.False(oPlayer.picAlbumCover.Visible)
        oPlayer.Close()
    End Sub

    <Fact>
    Sub TaggedFileGivesItsTitleArtistAndAlbum()
        Dim sFile As String = Path.GetTempFileName()
        MakeMp3(sFile, 1, "Title", "Artist", "Album")
        Dim oTag As New MP3ID3v1(sFile)
        Assert.Equal("Title", oTag.Title)
        Assert.Equal("Artist", oTag.Artist)
        Assert.Equal("Album", oTag.Album)
    End Sub

    <Fact>
    Sub FileWithoutTagOrTooShortGivesEmptyTexts()
        Dim sUntagged As String = Path.GetTempFileName()
        ' Two hundred zero bytes carry no "TAG" marker, and three bytes are shorter than the
        ' 128-byte ID3v1 block, so both files must give empty texts.
        File.WriteAllBytes(sUntagged, New Byte(199) {})
        Dim sShort As String = Path.GetTempFileName()
        File.WriteAllBytes(sShort, Text.Encoding.ASCII.GetBytes("TAG"))
        For Each sFile As String In New String() {sUntagged, sShort}
            Dim oTag As New MP3ID3v1(sFile)
            Assert.Equal("", oTag.Title)
            Assert.Equal("", oTag.Artist)
            Assert.Equal("", oTag.Album)
        Next
    End Sub

End Class
