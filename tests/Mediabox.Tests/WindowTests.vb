Imports System.Reflection
Imports System.Xml

''' <summary>
''' Start, settings, mini mode, closing, minimising, dragging and About. The settings that the
''' program saves go to the Mediabox.exe.config beside the Mediabox.exe that it runs from.
''' </summary>
Public Class WindowTests

    ''' <summary>
    ''' The program saves its settings to this file on disk, next to the assembly that contains
    ''' fMediaBox.
    ''' </summary>
    Private Shared ReadOnly s_sSavedConfig As String = Path.Combine(Path.GetDirectoryName(GetType(fMediaBox).Assembly.Location), "Mediabox.exe.config")

    ''' <summary>
    ''' Reads the file from disk on every call, so it sees what the program has just written; it
    ''' returns Nothing when the key is absent.
    ''' </summary>
    Private Shared Function SavedSetting(ByVal sKey As String) As String
        Dim oDocument As New XmlDocument()
        oDocument.Load(s_sSavedConfig)
        Dim oNode As XmlNode = oDocument.SelectSingleNode("/configuration/appSettings/add[@key='" & sKey & "']")
        If oNode Is Nothing Then Return Nothing
        Return oNode.Attributes("value").Value
    End Function

    <Fact>
    Sub StartReadsTheSettingsFileWithoutAskingForThem()
        Dim oPlayer As New fMediaBox()
        oPlayer.Show()
        ' These values come from the test's own settings file, loaded when the form starts.
        Assert.Equal("music\", gMP3Path)
        Assert.Equal("playlists\", gPlaylistPath)
        Assert.Equal(New String() {"mp3", "wma"}, saAudioFileTypes)
        ' saAllFileTypes is the audio types followed by the video types.
        Assert.Equal(New String() {"mp3", "wma", "mpg", "avi", "wmv"}, saAllFileTypes)
        ' This is the height that mini mode gives its playlist.
        Assert.Equal(300, CInt(GetPrivate(oPlayer, "m_iMiniModePlaylistHeight")))
        oPlayer.Close()
    End Sub

    <Fact>
    Sub FirstStartAsksForTheSettingsAndThenWorks()
        Dim sLibrary As String = MakeLibrary()
        ' Mono reads the settings file once, into the Configuration that its configuration system
        ' keeps; the setting is emptied there, as a first start finds it.
        Dim oSystem As Object = GetType(Configuration.ConfigurationManager).GetField("configSystem", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        ' This reaches the Configuration object that Mono keeps in memory, so emptying the value
        ' here takes effect without rewriting the file.
        Dim oMP3Path As Configuration.KeyValueConfigurationElement = CType(GetPrivate(oSystem, "cfg"), Configuration.Configuration).AppSettings.Settings("MP3Path")
        oMP3Path.Value = ""
        Try
            ' The fNoSettings answer first queues the fSettings answer and then clicks OK;
            ' StartClick returns at once so that each modal loop can receive the real click.
            OnNextDialog(Sub(oNoSettings)
                             OnNextDialog(Sub(oDialog)
                                              CType(oDialog, fSettings).txtMP3Path.Text = sLibrary
                                              StartClick(CType(oDialog, fSettings).btnSaveExit)
                                          End Sub)
                             StartClick(CType(oNoSettings, fNoSettings).btnOKUp)
                         End Sub)
            Dim oPlayer As New fMediaBox()
            ' Show runs Form_Load, which opens both dialogs modally; it returns only after they
            ' close.
            oPlayer.Show()
            Application.DoEvents()
            Assert.Equal(sLibrary, SavedSetting("MP3Path"))
            ClickOn(oPlayer.picA)
            ' The three nodes are Abba - Gold, Air and Artists; Artists is listed even though it
            ' holds only a subfolder.
            Assert.Equal(3, oPlayer.treeAlbums.Nodes.Count)
            oPlayer.Close()
        Finally
            ' The in-memory value is restored so that later tests again see "music\".
            oMP3Path.Value = "music\"
        End Try
    End Sub

    <Fact>
    Sub SettingsPickFoldersAndSaveTheFourKeys()
        Dim sLibrary As String = MakeLibrary()
        ' The globals are set before the form is built, and its text boxes load from them.
        gMP3Path = "old\" : gPlaylistPath = "old lists\" : gAudioFileTypes = "mp3" : gVideoFileTypes = "avi"
        Dim oSettings As New fSettings()
        oSettings.Show()
        Assert.Equal("old\", oSettings.txtMP3Path.Text)
        Assert.Equal("mp3", oSettings.txtAudioFileTypes.Text)

        ' The answer is written to standard input before the click, so the picker finds it
        ' waiting.
        AnswerFolderPicker(sLibrary & "A")
        CallPrivate(oSettings, "btnMP3Path_Click", oSettings, EventArgs.Empty)
        ' An empty answer leaves the playlist path as it was, "old lists\".
        AnswerFolderPicker("")
        CallPrivate(oSettings, "btnPlaylistPath_Click", oSettings, EventArgs.Empty)
        ' The chosen folder comes back with a trailing "\".
        Assert.Equal(sLibrary & "A\", oSettings.txtMP3Path.Text)
        Assert.Equal("old lists\", oSettings.txtPlaylistPath.Text)
        oSettings.txtVideoFileTypes.Text = "avi|mpg"
        Press(oSettings, "btnSaveExit")

        Assert.True(oSettings.IsDisposed)
        Assert.Equal(sLibrary & "A\", SavedSetting("MP3Path"))
        Assert.Equal("old lists\", SavedSetting("PlaylistPath"))
        Assert.Equal("avi|mpg", SavedSetting("VideoFileTypes"))
        Assert.Equal(sLibrary & "A\", gMP3Path)
        ' The audio types "mp3" are followed by the pipe-separated video types "avi|mpg".
        Assert.Equal(New String() {"mp3", "avi", "mpg"}, saAllFileTypes)
    End Sub

    <Fact>
    Sub SettingsNeedBothPathsToSaveOrCancel()
        ' With MP3Path empty, both Save and Exit and Cancel should show a message titled "Mediabox
        ' Settings" and keep the form open.
        gMP3Path = "" : gPlaylistPath = "lists\"
        Dim oSettings As New fSettings()
        oSettings.Show()
        For Each sButton As String In New String() {"btnSaveExit", "btnCancel"}
            Dim sMessage As String = Nothing
            OnNextDialog(Sub(oBox)
                             sMessage = oBox.Text
                             oBox.Close()
                         End Sub)
            Press(oSettings, sButton)
            Assert.Equal("Mediabox Settings", sMessage)
            Assert.False(oSettings.IsDisposed)
        Next
        ' Refusing to save writes nothing, so "lists\" never reaches the file.
        Assert.NotEqual("lists\", SavedSetting("PlaylistPath"))
        oSettings.txtMP3Path.Text = "music\"
        Press(oSettings, "btnCancel")
        Assert.True(oSettings.IsDisposed)
    End Sub

    <Fact>
    Sub SettingsFromTheWindowLeaveItWorking()
        Dim oPlayer As fMediaBox = StartPlayer(MakeLibrary())
        For Each sButton As String In New String() {"btnCancel", "btnSaveExit"}
            ' Controls(sButton) finds the dialog's button by its name.
            OnNextDialog(Sub(oDialog) StartClick(oDialog.Controls(sButton)))
            ClickOn(oPlayer.picSettings)
            ' The tree is emptied so that the count below proves picA fills it again after the
            ' dialog closes.
            oPlayer.treeAlbums.Nodes.Clear()
            ClickOn(oPlayer.picA)
            Assert.Equal(3, oPlayer.treeAlbums.Nodes.Count)
        Next
        Assert.Equal(gMP3Path, SavedSetting("MP3Path"))
        oPlayer.Close()
    End Sub

    <Fact>
    Sub SavingUpdatesOnlyTheKeysTheFileHolds()
        Dim sOriginal As String = File.ReadAllText(s_sSavedConfig)
        Try
            ' The file is reduced to two keys, MiniX and MP3Path, so the test can see which keys a
            ' save adds.
            File.WriteAllText(s_sSavedConfig, "<configuration><appSettings><add key=""MiniX"" value=""0"" /><add key=""MP3Path"" value="""" /></appSettings></configuration>")
            ' Of the three mini mode values, only MiniX has a key in the file, so only MiniX is
            ' updated; MiniY stays absent.
            SaveMiniModeConfig(11, 22, 33)
            Dim oSettings As New fSettings()
            oSettings.txtMP3Path.Text = "music\"
            oSettings.txtPlaylistPath.Text = "lists\"
            ' SaveConfig updates MP3Path but, like SaveMiniModeConfig, does not add PlaylistPath.
            CallPrivate(oSettings, "SaveConfig")
            Assert.Equal("11", SavedSetting("MiniX"))
            Assert.Equal("music\", SavedSetting("MP3Path"))
            Assert.Null(SavedSetting("MiniY"))
            Assert.Null(SavedSetting("PlaylistPath"))
        Finally
            File.WriteAllText(s_sSavedConfig, sOriginal)
        End Try
    End Sub

    <Fact>
    Sub MiniModeOpensItsPlaylistDragsSwitchesBackAndClosesSavingItsPlace()
        Dim oPlayer As fMediaBox = StartPlayer(MakeLibrary())
        PlayFirstTrack(oPlayer)
        Dim oFullSize As Size = oPlayer.Size
        Press(oPlayer, "picMinimodeUp")
        Assert.True(oPlayer.TopMost)
        Assert.Equal(New Point(300, 300), oPlayer.Location)
        Assert.Equal(73, oPlayer.Height)
        Assert.Equal("Dancing Queen", oPlayer.lblTrackName.Text)

        Press(oPlayer, "picPlaylistUp")
        ' Opening the playlist makes the window 73 + 300 + the footer's height tall.
        Assert.Equal(73 + 300 + oPlayer.picFooter.Height, oPlayer.Height)
        Assert.Equal(300, oPlayer.lvwPlaylist.Height)
        Press(oPlayer, "picPlaylistUp")
        Assert.Equal(73, oPlayer.Height)

        ' A press at (10, 10) and a move to (40, 30) shift the window by (30, 20), to (330, 320);
        ' the move after MouseUp must not shift it again.
        Mouse(oPlayer, "pnlMiniMode_MouseDown", 10, 10)
        Mouse(oPlayer, "pnlMiniMode_MouseMove", 40, 30)
        Mouse(oPlayer, "pnlMiniMode_MouseUp", 40, 30)
        Mouse(oPlayer, "pnlMiniMode_MouseMove", 90, 90)
        Assert.Equal(New Point(330, 320), oPlayer.Location)

        ' picSwitchBack hides itself on MouseDown, so the release goes to picSwitchBackDown.
        PressHidingButton(oPlayer.picSwitchBack, oPlayer.picSwitchBackDown)
        Assert.False(oPlayer.TopMost)
        Assert.Equal(oFullSize, oPlayer.Size)
        Assert.False(oPlayer.pnlMiniMode.Visible)

        Press(oPlayer, "picMinimodeUp")
        ' Mini mode opens again at the place it was dragged to.
        Assert.Equal(New Point(330, 320), oPlayer.Location)
        PressHidingButton(oPlayer.picCloseMini, oPlayer.picCloseMiniDown)
        ' Closing from mini mode saves its position and its playlist height.
        Assert.Equal("330", SavedSetting("MiniX"))
        Assert.Equal("320", SavedSetting("MiniY"))
        Assert.Equal("300", SavedSetting("MiniPlaylistHeight"))
        Assert.False(oPlayer.Visible)
    End Sub

    <Fact>
    Sub CloseAsksAndOnlyYesExits()
        Dim oPlayer As fMediaBox = StartPlayer(MakeLibrary())
        OnNextDialog(Sub(oDialog) StartClick(CType(oDialog, fClose).btnNoUp))
        ClickOn(oPlayer.picClose)
        Assert.True(oPlayer.Visible)
        ClickOn(oPlayer.picA)
        Assert.Equal(3, oPlayer.treeAlbums.Nodes.Count)

        ' Press calls the Yes button's handlers directly from inside the dialog's timer, with no
        ' real pointer.
        OnNextDialog(Sub(oDialog) Press(oDialog, "btnYesUp"))
        Press(oPlayer, "picClose")
        Assert.Equal("0", SavedSetting("MiniX"))
        Assert.False(oPlayer.Visible)
    End Sub

    <Fact>
    Sub WindowMinimisesAndDragsByItsBackground()
        Dim oPlayer As fMediaBox = StartPlayer(MakeLibrary())
        Dim oStart As Point = oPlayer.Location
        ' As in mini mode, a drag from (100, 100) to (130, 120) moves the window by (30, 20), and
        ' the move after MouseUp is ignored.
        Mouse(oPlayer, "fMediaBox_MouseDown", 100, 100)
        Mouse(oPlayer, "fMediaBox_MouseMove", 130, 120)
        Mouse(oPlayer, "fMediaBox_MouseUp", 130, 120)
        Mouse(oPlayer, "fMediaBox_MouseMove", 200, 200)
        Assert.Equal(New Point(oStart.X + 30, oStart.Y + 20), oPlayer.Location)

        Press(oPlayer, "picMinimiseAll")
        ' The window system may apply the minimise later, so the message loop is pumped for up to
        ' three seconds.
        WaitFor(Function() oPlayer.WindowState = FormWindowState.Minimized)
        Assert.Equal(FormWindowState.Minimized, oPlayer.WindowState)
        oPlayer.Close()
    End Sub

    <Fact>
    Sub AboutOpensAndClosesLeavingTheWindowWorking()
        Dim oPlayer As fMediaBox = StartPlayer(MakeLibrary())
        Dim oAbout As Form = Nothing
        OnNextDialog(Sub(oDialog)
                         oAbout = oDialog
                         StartClick(CType(oDialog, fAbout).picAboutClose)
                     End Sub)
        ClickOn(oPlayer.picAbout)
        Assert.IsType(Of fAbout)(oAbout)
        ' The About form is still referenced here, but it is no longer visible once its close
        ' picture is clicked.
        Assert.False(oAbout.Visible)
        ClickOn(oPlayer.picA)
        Assert.Equal(3, oPlayer.treeAlbums.Nodes.Count)
        oPlayer.Close()
    End Sub

End Class
