''' <summary>
''' Lets the user edit the music folder, the playlist folder and the pipe-separated audio and video
''' file-type lists, filling the boxes from the mMediaBox globals on load. Each image button is a
''' pair of overlaid controls: MouseDown raises the pressed copy, and MouseUp raises the normal copy
''' again and then acts. Saving checks both paths, writes all four values into the application's
''' .config file, then copies them into the mMediaBox globals and rebuilds the split type arrays
''' before closing.
''' </summary>
Public Class fSettings

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Structure BrowseInfo
        Dim hwndOwner As Int32
        Dim pIDLRoot As Int32
        Dim pszDisplayName As Int32
        Dim lpszTitle As Int32
        Dim ulFlags As Int32
        Dim lpfnCallback As Int32
        Dim lParam As Int32
        Dim iImage As Int32
    End Structure

    Private Sub btnSaveExit_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSaveExit.MouseDown
        btnSaveExitDown.BringToFront()
    End Sub

    Private Sub btnSaveExit_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnSaveExit.MouseUp
        btnSaveExit.BringToFront()
        ' The config file is written before any global changes, so if loading or saving the XML
        ' throws, the globals keep their old values and the form stays open.
        If CheckPaths() Then
            SaveConfig()
            mMediaBox.gMP3Path = txtMP3Path.Text
            mMediaBox.gPlaylistPath = txtPlaylistPath.Text
            mMediaBox.gAudioFileTypes = txtAudioFileTypes.Text
            mMediaBox.gVideoFileTypes = txtVideoFileTypes.Text
            mMediaBox.saAudioFileTypes = Split(mMediaBox.gAudioFileTypes, "|")
            mMediaBox.saVideoFileTypes = Split(mMediaBox.gVideoFileTypes, "|")
            ' The lists are joined before splitting, so "mp3|wma" and "avi" give the three-element
            ' array mp3, wma, avi.
            mMediaBox.saAllFileTypes = Split(mMediaBox.gAudioFileTypes & "|" & mMediaBox.gVideoFileTypes, "|")
            Close()
        End If
    End Sub

    Private Sub btnCancel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCancel.MouseDown
        btnCancelDown.BringToFront()
    End Sub

    Private Sub btnCancel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCancel.MouseUp
        btnCancel.BringToFront()
        ' Cancel discards edits but still closes only once both path boxes hold text.
        If CheckPaths() Then
            Close()
        End If
    End Sub

    Private Function CheckPaths() As Boolean
        ' Only emptiness is tested; the folders are not checked for existence, and the type lists
        ' may be empty.
        If txtMP3Path.Text = "" Or txtPlaylistPath.Text = "" Then
            MessageBox.Show("Please enter a path for both MP3's and Playlists", "Mediabox Settings", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CheckPaths = False
        Else
            CheckPaths = True
        End If
    End Function


    Private Function SaveConfig() As Object
        Dim xmlNode As Xml.XmlNode
        Dim AssemblyPath As String = mMediaBox.GetAssemblyPath()
        Dim objConfigXml As Xml.XmlDocument = New Xml.XmlDocument
        objConfigXml.Load(AssemblyPath & ".config")

        ' Only existing add entries whose key matches one of the four names are updated, and a
        ' missing key is not created. Other children, such as XML comments, fail the name test and
        ' are skipped.
        For Each xmlNode In objConfigXml.Item("configuration").Item("appSettings")
            With xmlNode
                If .Name = "add" Then
                    If .Attributes.GetNamedItem("key").Value = "MP3Path" Then .Attributes.GetNamedItem("value").Value = txtMP3Path.Text
                    If .Attributes.GetNamedItem("key").Value = "PlaylistPath" Then .Attributes.GetNamedItem("value").Value = txtPlaylistPath.Text
                    If .Attributes.GetNamedItem("key").Value = "AudioFileTypes" Then .Attributes.GetNamedItem("value").Value = txtAudioFileTypes.Text
                    If .Attributes.GetNamedItem("key").Value = "VideoFileTypes" Then .Attributes.GetNamedItem("value").Value = txtVideoFileTypes.Text
                End If
            End With
        Next xmlNode

        objConfigXml.Save(AssemblyPath & ".config")

    End Function


    Private Sub btnMP3Path_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMP3Path.Click
        Dim strPath As String
        strPath = mMediaBox.BrowseForFolder(Me.Handle.ToInt32, "")
        ' A trailing backslash is appended so the stored path ends in a separator. An empty result
        ' leaves the box unchanged.
        If strPath <> "" Then txtMP3Path.Text = strPath & "\"
    End Sub

    Private Sub btnPlaylistPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlaylistPath.Click
        Dim strPath As String
        strPath = mMediaBox.BrowseForFolder(Me.Handle.ToInt32, "")
        If strPath <> "" Then txtPlaylistPath.Text = strPath & "\"
    End Sub

    Private Sub fSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Empty globals leave each box with its designer text.
        If mMediaBox.gMP3Path <> "" Then txtMP3Path.Text = mMediaBox.gMP3Path
        If mMediaBox.gPlaylistPath <> "" Then txtPlaylistPath.Text = mMediaBox.gPlaylistPath
        If mMediaBox.gAudioFileTypes <> "" Then txtAudioFileTypes.Text = mMediaBox.gAudioFileTypes
        If mMediaBox.gVideoFileTypes <> "" Then txtVideoFileTypes.Text = mMediaBox.gVideoFileTypes
    End Sub

    Private Sub btnExitUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnExitUp.MouseDown
        btnExitDown.BringToFront()
    End Sub

    Private Sub btnExitUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnExitUp.MouseUp
        btnExitUp.BringToFront()
        ' Ends the whole application without validating or saving.
        Application.Exit()
    End Sub

End Class
