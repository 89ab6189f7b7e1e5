Partial Public Class fMediaBox
    Inherits System.Windows.Forms.Form

    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New fMediaBox())
    End Sub

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents imglstIcons As System.Windows.Forms.ImageList
    Friend WithEvents lvwTracks As System.Windows.Forms.ListView
    Friend WithEvents clm As System.Windows.Forms.ColumnHeader
    Friend WithEvents picAlbumCover As System.Windows.Forms.PictureBox
    Friend WithEvents treeAlbums As System.Windows.Forms.TreeView
    Friend WithEvents AxWindowsMediaPlayer1 As AxMicrosoft.MediaPlayer.Interop.AxWindowsMediaPlayer
    Friend WithEvents lvwPlaylist As System.Windows.Forms.ListView
    Friend WithEvents clmArtist As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmTrackName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmDuration As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmTrackPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmCoverPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents picCurrentCover As System.Windows.Forms.PictureBox
    Friend WithEvents picNextCover As System.Windows.Forms.PictureBox
    Friend WithEvents picNextTrack As System.Windows.Forms.PictureBox
    Friend WithEvents picCurrentTrack As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents picMinimiseAll As System.Windows.Forms.PictureBox
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents picSettings As System.Windows.Forms.PictureBox
    Friend WithEvents sfdPlaylist As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ofdPlaylist As System.Windows.Forms.OpenFileDialog
    Friend WithEvents picAddToPlaylistDown As System.Windows.Forms.PictureBox
    Friend WithEvents picAddToPlaylistUp As System.Windows.Forms.PictureBox
    Friend WithEvents picCloseDown As System.Windows.Forms.PictureBox
    Friend WithEvents picMinimiseAllDown As System.Windows.Forms.PictureBox
    Friend WithEvents picSettingsDown As System.Windows.Forms.PictureBox
    Friend WithEvents picMaximiseDown As System.Windows.Forms.PictureBox
    Friend WithEvents picMinimiseDown As System.Windows.Forms.PictureBox
    Friend WithEvents picQuickSearch As System.Windows.Forms.PictureBox
    Friend WithEvents picQuickSearchDown As System.Windows.Forms.PictureBox
    Friend WithEvents imgListAlbumCover As System.Windows.Forms.ImageList
    Friend WithEvents imgListLoading As System.Windows.Forms.ImageList
    Friend WithEvents picAbout As System.Windows.Forms.PictureBox
    Friend WithEvents picAboutDown As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents picZ As System.Windows.Forms.PictureBox
    Friend WithEvents picY As System.Windows.Forms.PictureBox
    Friend WithEvents picX As System.Windows.Forms.PictureBox
    Friend WithEvents picW As System.Windows.Forms.PictureBox
    Friend WithEvents picV As System.Windows.Forms.PictureBox
    Friend WithEvents picU As System.Windows.Forms.PictureBox
    Friend WithEvents picT As System.Windows.Forms.PictureBox
    Friend WithEvents picS As System.Windows.Forms.PictureBox
    Friend WithEvents picR As System.Windows.Forms.PictureBox

#End Region

End Class
