Option Strict Off
Option Explicit On
Imports WMPLib
Imports System.Net.Sockets
Imports System.ComponentModel
Imports System.Threading
Imports System.Data.SqlClient
Imports System.DirectoryServices
Imports AxMicrosoft.MediaPlayer.Interop
Imports Microsoft.Win32
Imports System.Xml.XPath
Imports System.Xml.Serialization

Partial Public Class fMediaBox
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(fMediaBox))
        Me.imglstIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.lvwTracks = New System.Windows.Forms.ListView
        Me.clm = New System.Windows.Forms.ColumnHeader
        Me.picAlbumCover = New System.Windows.Forms.PictureBox
        Me.treeAlbums = New System.Windows.Forms.TreeView
        Me.picRemoveAllUp = New System.Windows.Forms.PictureBox
        Me.AxWindowsMediaPlayer1 = New AxMicrosoft.MediaPlayer.Interop.AxWindowsMediaPlayer
        Me.lvwPlaylist = New System.Windows.Forms.ListView
        Me.clmArtist = New System.Windows.Forms.ColumnHeader
        Me.clmTrackName = New System.Windows.Forms.ColumnHeader
        Me.clmDuration = New System.Windows.Forms.ColumnHeader
        Me.clmTrackPath = New System.Windows.Forms.ColumnHeader
        Me.clmCoverPath = New System.Windows.Forms.ColumnHeader
        Me.picCurrentCover = New System.Windows.Forms.PictureBox
        Me.picNextCover = New System.Windows.Forms.PictureBox
        Me.picRemoveSelectedUp = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.picAddToPlaylistUp = New System.Windows.Forms.PictureBox
        Me.picAddToPlaylistDown = New System.Windows.Forms.PictureBox
        Me.picNextTrack = New System.Windows.Forms.PictureBox
        Me.picCurrentTrack = New System.Windows.Forms.PictureBox
        Me.picMoveUpDown = New System.Windows.Forms.PictureBox
        Me.picMoveDownUp = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.picMinimiseAll = New System.Windows.Forms.PictureBox
        Me.picClose = New System.Windows.Forms.PictureBox
        Me.picSettings = New System.Windows.Forms.PictureBox
        Me.picSavePlaylistUp = New System.Windows.Forms.PictureBox
        Me.picLoadPlaylistUp = New System.Windows.Forms.PictureBox
        Me.picCloseDown = New System.Windows.Forms.PictureBox
        Me.picMinimiseAllDown = New System.Windows.Forms.PictureBox
        Me.picSettingsDown = New System.Windows.Forms.PictureBox
        Me.picRemoveAllDown = New System.Windows.Forms.PictureBox
        Me.picRemoveSelectedDown = New System.Windows.Forms.PictureBox
        Me.picLoadPlaylistDown = New System.Windows.Forms.PictureBox
        Me.picSavePlaylistDown = New System.Windows.Forms.PictureBox
        Me.picMaximiseDown = New System.Windows.Forms.PictureBox
        Me.picMinimiseDown = New System.Windows.Forms.PictureBox
        Me.picAbout = New System.Windows.Forms.PictureBox
        Me.picAboutDown = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.picRepeatOffUp = New System.Windows.Forms.PictureBox
        Me.picMinimodeDown = New System.Windows.Forms.PictureBox
        Me.picMinimodeUp = New System.Windows.Forms.PictureBox
        Me.picCloseMini = New System.Windows.Forms.PictureBox
        Me.picSwitchBack = New System.Windows.Forms.PictureBox
        Me.picPlaylistUp = New System.Windows.Forms.PictureBox
        Me.picRepeatOffDown = New System.Windows.Forms.PictureBox
        Me.picRepeatOnUp = New System.Windows.Forms.PictureBox
        Me.picRepeatOnDown = New System.Windows.Forms.PictureBox
        Me.picRandomOffUp = New System.Windows.Forms.PictureBox
        Me.picRandomOffDown = New System.Windows.Forms.PictureBox
        Me.picRandomOnDown = New System.Windows.Forms.PictureBox
        Me.picRandomOnUp = New System.Windows.Forms.PictureBox
        Me.picMoveUpUp = New System.Windows.Forms.PictureBox
        Me.picMoveDownDown = New System.Windows.Forms.PictureBox
        Me.picVideoOffDown = New System.Windows.Forms.PictureBox
        Me.picVideoOnUp = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.picProgressPeek = New System.Windows.Forms.PictureBox
        Me.picProgress = New System.Windows.Forms.PictureBox
        Me.picVideoOffUp = New System.Windows.Forms.PictureBox
        Me.picNormalPrevDisabled = New System.Windows.Forms.PictureBox
        Me.picNormalPrevDown = New System.Windows.Forms.PictureBox
        Me.picNormalPrevUp = New System.Windows.Forms.PictureBox
        Me.picNormalPlayUp = New System.Windows.Forms.PictureBox
        Me.picNormalPlayDown = New System.Windows.Forms.PictureBox
        Me.picNormalPauseUp = New System.Windows.Forms.PictureBox
        Me.picNormalPauseDown = New System.Windows.Forms.PictureBox
        Me.picNormalStopUp = New System.Windows.Forms.PictureBox
        Me.picNormalStopDown = New System.Windows.Forms.PictureBox
        Me.picNormalNextDisabled = New System.Windows.Forms.PictureBox
        Me.picNormalNextDown = New System.Windows.Forms.PictureBox
        Me.picNormalNextUp = New System.Windows.Forms.PictureBox
        Me.sfdPlaylist = New System.Windows.Forms.SaveFileDialog
        Me.ofdPlaylist = New System.Windows.Forms.OpenFileDialog
        Me.picQuickSearch = New System.Windows.Forms.PictureBox
        Me.picQuickSearchDown = New System.Windows.Forms.PictureBox
        Me.imgListAlbumCover = New System.Windows.Forms.ImageList(Me.components)
        Me.imgListLoading = New System.Windows.Forms.ImageList(Me.components)
        Me.picZ = New System.Windows.Forms.PictureBox
        Me.picY = New System.Windows.Forms.PictureBox
        Me.picX = New System.Windows.Forms.PictureBox
        Me.picW = New System.Windows.Forms.PictureBox
        Me.picV = New System.Windows.Forms.PictureBox
        Me.picU = New System.Windows.Forms.PictureBox
        Me.picT = New System.Windows.Forms.PictureBox
        Me.picS = New System.Windows.Forms.PictureBox
        Me.picR = New System.Windows.Forms.PictureBox
        Me.picQ = New System.Windows.Forms.PictureBox
        Me.picP = New System.Windows.Forms.PictureBox
        Me.picO = New System.Windows.Forms.PictureBox
        Me.picN = New System.Windows.Forms.PictureBox
        Me.picM = New System.Windows.Forms.PictureBox
        Me.picL = New System.Windows.Forms.PictureBox
        Me.picK = New System.Windows.Forms.PictureBox
        Me.picJ = New System.Windows.Forms.PictureBox
        Me.picI = New System.Windows.Forms.PictureBox
        Me.picH = New System.Windows.Forms.PictureBox
        Me.picG = New System.Windows.Forms.PictureBox
        Me.picF = New System.Windows.Forms.PictureBox
        Me.picE = New System.Windows.Forms.PictureBox
        Me.picD = New System.Windows.Forms.PictureBox
        Me.picC = New System.Windows.Forms.PictureBox
        Me.picB = New System.Windows.Forms.PictureBox
        Me.picA = New System.Windows.Forms.PictureBox
        Me.picHash = New System.Windows.Forms.PictureBox
        Me.picZDown = New System.Windows.Forms.PictureBox
        Me.picHashDown = New System.Windows.Forms.PictureBox
        Me.picADown = New System.Windows.Forms.PictureBox
        Me.picBDown = New System.Windows.Forms.PictureBox
        Me.picCDown = New System.Windows.Forms.PictureBox
        Me.picDDown = New System.Windows.Forms.PictureBox
        Me.picEDown = New System.Windows.Forms.PictureBox
        Me.picFDown = New System.Windows.Forms.PictureBox
        Me.picGDown = New System.Windows.Forms.PictureBox
        Me.picHDown = New System.Windows.Forms.PictureBox
        Me.picIDown = New System.Windows.Forms.PictureBox
        Me.picJDown = New System.Windows.Forms.PictureBox
        Me.picKDown = New System.Windows.Forms.PictureBox
        Me.picLDown = New System.Windows.Forms.PictureBox
        Me.picMDown = New System.Windows.Forms.PictureBox
        Me.picNDown = New System.Windows.Forms.PictureBox
        Me.picODown = New System.Windows.Forms.PictureBox
        Me.picPDown = New System.Windows.Forms.PictureBox
        Me.picQDown = New System.Windows.Forms.PictureBox
        Me.picRDown = New System.Windows.Forms.PictureBox
        Me.picSDown = New System.Windows.Forms.PictureBox
        Me.picTDown = New System.Windows.Forms.PictureBox
        Me.picUDown = New System.Windows.Forms.PictureBox
        Me.picVDown = New System.Windows.Forms.PictureBox
        Me.picWDown = New System.Windows.Forms.PictureBox
        Me.picXDown = New System.Windows.Forms.PictureBox
        Me.picYDown = New System.Windows.Forms.PictureBox
        Me.timerTrackTime = New System.Windows.Forms.Timer(Me.components)
        Me.timerTrackInfo = New System.Windows.Forms.Timer(Me.components)
        Me.ttTrackInfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlMiniMode = New System.Windows.Forms.Panel
        Me.picVol100Off = New System.Windows.Forms.PictureBox
        Me.picVol20Off = New System.Windows.Forms.PictureBox
        Me.picVol40Off = New System.Windows.Forms.PictureBox
        Me.picVol60Off = New System.Windows.Forms.PictureBox
        Me.picVol80Off = New System.Windows.Forms.PictureBox
        Me.lblAlbumName = New System.Windows.Forms.Label
        Me.lblTrackTimeMini = New System.Windows.Forms.Label
        Me.picCloseMiniDown = New System.Windows.Forms.PictureBox
        Me.lblTrackName = New System.Windows.Forms.Label
        Me.picStopUp = New System.Windows.Forms.PictureBox
        Me.picPlaylistDown = New System.Windows.Forms.PictureBox
        Me.picStopDown = New System.Windows.Forms.PictureBox
        Me.picSwitchBackDown = New System.Windows.Forms.PictureBox
        Me.picVol100 = New System.Windows.Forms.PictureBox
        Me.picVol80 = New System.Windows.Forms.PictureBox
        Me.picVol60 = New System.Windows.Forms.PictureBox
        Me.picVol40 = New System.Windows.Forms.PictureBox
        Me.picVol20 = New System.Windows.Forms.PictureBox
        Me.picPlayUp = New System.Windows.Forms.PictureBox
        Me.picPauseDown = New System.Windows.Forms.PictureBox
        Me.picPlayDown = New System.Windows.Forms.PictureBox
        Me.picPauseUp = New System.Windows.Forms.PictureBox
        Me.picNextUp = New System.Windows.Forms.PictureBox
        Me.picNextDown = New System.Windows.Forms.PictureBox
        Me.picNextDisabled = New System.Windows.Forms.PictureBox
        Me.picPrevUp = New System.Windows.Forms.PictureBox
        Me.picPrevDisabled = New System.Windows.Forms.PictureBox
        Me.picPrevDown = New System.Windows.Forms.PictureBox
        Me.timerScroll = New System.Windows.Forms.Timer(Me.components)
        Me.picMiniHeaderScroll = New System.Windows.Forms.PictureBox
        Me.picMiniHeader = New System.Windows.Forms.PictureBox
        Me.picFooter = New System.Windows.Forms.PictureBox
        Me.pnlPlayer = New System.Windows.Forms.Panel
        Me.picNormalVol100Off = New System.Windows.Forms.PictureBox
        Me.picNormalVol20Off = New System.Windows.Forms.PictureBox
        Me.picNormalVol40Off = New System.Windows.Forms.PictureBox
        Me.picNormalVol60Off = New System.Windows.Forms.PictureBox
        Me.picNormalVol80Off = New System.Windows.Forms.PictureBox
        Me.picNormalVol100On = New System.Windows.Forms.PictureBox
        Me.picNormalVol80On = New System.Windows.Forms.PictureBox
        Me.picNormalVol60On = New System.Windows.Forms.PictureBox
        Me.picNormalVol40On = New System.Windows.Forms.PictureBox
        Me.picNormalVol20On = New System.Windows.Forms.PictureBox
        Me.lblNormalTrackTime = New System.Windows.Forms.Label
        Me.lblNormalTrackName = New System.Windows.Forms.Label
        Me.lblNormalAlbumName = New System.Windows.Forms.Label
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.timerProgress = New System.Windows.Forms.Timer(Me.components)
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.Label1 = New System.Windows.Forms.Label
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMiniMode.SuspendLayout()
        Me.pnlPlayer.SuspendLayout()
        Me.SuspendLayout()
        '
        'imglstIcons
        '
        Me.imglstIcons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imglstIcons.ImageSize = New System.Drawing.Size(16, 16)
        Me.imglstIcons.ImageStream = CType(resources.GetObject("imglstIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imglstIcons.TransparentColor = System.Drawing.Color.Transparent
        '
        'lvwTracks
        '
        Me.lvwTracks.BackColor = System.Drawing.Color.SteelBlue
        Me.lvwTracks.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clm})
        Me.lvwTracks.ForeColor = System.Drawing.Color.White
        Me.lvwTracks.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvwTracks.Location = New System.Drawing.Point(362, 126)
        Me.lvwTracks.Name = "lvwTracks"
        Me.lvwTracks.Size = New System.Drawing.Size(320, 380)
        Me.lvwTracks.SmallImageList = Me.imglstIcons
        Me.lvwTracks.TabIndex = 71
        Me.lvwTracks.View = System.Windows.Forms.View.Details
        '
        'clm
        '
        Me.clm.Text = "header"
        Me.clm.Width = 310
        '
        'picAlbumCover
        '
        Me.picAlbumCover.BackColor = System.Drawing.Color.SteelBlue
        Me.picAlbumCover.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picAlbumCover.Location = New System.Drawing.Point(418, 586)
        Me.picAlbumCover.Name = "picAlbumCover"
        Me.picAlbumCover.Size = New System.Drawing.Size(208, 184)
        Me.picAlbumCover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAlbumCover.TabIndex = 39
        Me.picAlbumCover.TabStop = False
        '
        'treeAlbums
        '
        Me.treeAlbums.BackColor = System.Drawing.Color.SteelBlue
        Me.treeAlbums.ForeColor = System.Drawing.Color.White
        Me.treeAlbums.ImageIndex = -1
        Me.treeAlbums.Location = New System.Drawing.Point(72, 126)
        Me.treeAlbums.Name = "treeAlbums"
        Me.treeAlbums.SelectedImageIndex = -1
        Me.treeAlbums.Size = New System.Drawing.Size(280, 644)
        Me.treeAlbums.TabIndex = 70
        '
        'picRemoveAllUp
        '
        Me.picRemoveAllUp.BackgroundImage = CType(resources.GetObject("picRemoveAllUp.BackgroundImage"), System.Drawing.Image)
        Me.picRemoveAllUp.Location = New System.Drawing.Point(1203, 517)
        Me.picRemoveAllUp.Name = "picRemoveAllUp"
        Me.picRemoveAllUp.Size = New System.Drawing.Size(55, 36)
        Me.picRemoveAllUp.TabIndex = 74
        Me.picRemoveAllUp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picRemoveAllUp, "Remove All")
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxWindowsMediaPlayer1.Enabled = False
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(697, 711)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(503, 45)
        Me.AxWindowsMediaPlayer1.TabIndex = 72
        Me.AxWindowsMediaPlayer1.Visible = False
        '
        'lvwPlaylist
        '
        Me.lvwPlaylist.BackColor = System.Drawing.Color.SteelBlue
        Me.lvwPlaylist.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvwPlaylist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmArtist, Me.clmTrackName, Me.clmDuration, Me.clmTrackPath, Me.clmCoverPath})
        Me.lvwPlaylist.ForeColor = System.Drawing.Color.White
        Me.lvwPlaylist.FullRowSelect = True
        Me.lvwPlaylist.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvwPlaylist.Location = New System.Drawing.Point(697, 416)
        Me.lvwPlaylist.Name = "lvwPlaylist"
        Me.lvwPlaylist.Size = New System.Drawing.Size(503, 296)
        Me.lvwPlaylist.TabIndex = MINI_MODE_HEIGHT
        Me.lvwPlaylist.View = System.Windows.Forms.View.Details
        '
        'clmArtist
        '
        Me.clmArtist.Text = "Artist"
        Me.clmArtist.Width = 210
        '
        'clmTrackName
        '
        Me.clmTrackName.Text = "Track Name"
        Me.clmTrackName.Width = 220
        '
        'clmDuration
        '
        Me.clmDuration.Text = "Duration"
        Me.clmDuration.Width = 55
        '
        'clmTrackPath
        '
        Me.clmTrackPath.Text = "TrackPath"
        Me.clmTrackPath.Width = 0
        '
        'clmCoverPath
        '
        Me.clmCoverPath.Text = "CoverPath"
        Me.clmCoverPath.Width = 0
        '
        'picCurrentCover
        '
        Me.picCurrentCover.BackColor = System.Drawing.Color.SteelBlue
        Me.picCurrentCover.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCurrentCover.Location = New System.Drawing.Point(704, 144)
        Me.picCurrentCover.Name = "picCurrentCover"
        Me.picCurrentCover.Size = New System.Drawing.Size(232, 200)
        Me.picCurrentCover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCurrentCover.TabIndex = 79
        Me.picCurrentCover.TabStop = False
        '
        'picNextCover
        '
        Me.picNextCover.BackColor = System.Drawing.Color.SteelBlue
        Me.picNextCover.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picNextCover.Location = New System.Drawing.Point(1016, 144)
        Me.picNextCover.Name = "picNextCover"
        Me.picNextCover.Size = New System.Drawing.Size(232, 200)
        Me.picNextCover.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picNextCover.TabIndex = 80
        Me.picNextCover.TabStop = False
        '
        'picRemoveSelectedUp
        '
        Me.picRemoveSelectedUp.BackgroundImage = CType(resources.GetObject("picRemoveSelectedUp.BackgroundImage"), System.Drawing.Image)
        Me.picRemoveSelectedUp.Location = New System.Drawing.Point(1203, 477)
        Me.picRemoveSelectedUp.Name = "picRemoveSelectedUp"
        Me.picRemoveSelectedUp.Size = New System.Drawing.Size(55, 36)
        Me.picRemoveSelectedUp.TabIndex = 83
        Me.picRemoveSelectedUp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picRemoveSelectedUp, "Remove Selected Track")
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(688, 360)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(579, 462)
        Me.PictureBox2.TabIndex = 88
        Me.PictureBox2.TabStop = False
        '
        'picAddToPlaylistUp
        '
        Me.picAddToPlaylistUp.Image = CType(resources.GetObject("picAddToPlaylistUp.Image"), System.Drawing.Image)
        Me.picAddToPlaylistUp.Location = New System.Drawing.Point(424, 528)
        Me.picAddToPlaylistUp.Name = "picAddToPlaylistUp"
        Me.picAddToPlaylistUp.Size = New System.Drawing.Size(197, 36)
        Me.picAddToPlaylistUp.TabIndex = 89
        Me.picAddToPlaylistUp.TabStop = False
        '
        'picAddToPlaylistDown
        '
        Me.picAddToPlaylistDown.Image = CType(resources.GetObject("picAddToPlaylistDown.Image"), System.Drawing.Image)
        Me.picAddToPlaylistDown.Location = New System.Drawing.Point(424, 528)
        Me.picAddToPlaylistDown.Name = "picAddToPlaylistDown"
        Me.picAddToPlaylistDown.Size = New System.Drawing.Size(197, 36)
        Me.picAddToPlaylistDown.TabIndex = 90
        Me.picAddToPlaylistDown.TabStop = False
        '
        'picNextTrack
        '
        Me.picNextTrack.Image = CType(resources.GetObject("picNextTrack.Image"), System.Drawing.Image)
        Me.picNextTrack.Location = New System.Drawing.Point(1016, 123)
        Me.picNextTrack.Name = "picNextTrack"
        Me.picNextTrack.Size = New System.Drawing.Size(200, 20)
        Me.picNextTrack.TabIndex = 92
        Me.picNextTrack.TabStop = False
        '
        'picCurrentTrack
        '
        Me.picCurrentTrack.Image = CType(resources.GetObject("picCurrentTrack.Image"), System.Drawing.Image)
        Me.picCurrentTrack.Location = New System.Drawing.Point(704, 123)
        Me.picCurrentTrack.Name = "picCurrentTrack"
        Me.picCurrentTrack.Size = New System.Drawing.Size(232, 20)
        Me.picCurrentTrack.TabIndex = 93
        Me.picCurrentTrack.TabStop = False
        '
        'picMoveUpDown
        '
        Me.picMoveUpDown.BackgroundImage = CType(resources.GetObject("picMoveUpDown.BackgroundImage"), System.Drawing.Image)
        Me.picMoveUpDown.Location = New System.Drawing.Point(1203, 636)
        Me.picMoveUpDown.Name = "picMoveUpDown"
        Me.picMoveUpDown.Size = New System.Drawing.Size(55, 36)
        Me.picMoveUpDown.TabIndex = 126
        Me.picMoveUpDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picMoveUpDown, "Move Track Up")
        '
        'picMoveDownUp
        '
        Me.picMoveDownUp.BackgroundImage = CType(resources.GetObject("picMoveDownUp.BackgroundImage"), System.Drawing.Image)
        Me.picMoveDownUp.Location = New System.Drawing.Point(1203, 675)
        Me.picMoveDownUp.Name = "picMoveDownUp"
        Me.picMoveDownUp.Size = New System.Drawing.Size(55, 36)
        Me.picMoveDownUp.TabIndex = 127
        Me.picMoveDownUp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picMoveDownUp, "Move Track Down")
        '
        'picMinimiseAll
        '
        Me.picMinimiseAll.Image = CType(resources.GetObject("picMinimiseAll.Image"), System.Drawing.Image)
        Me.picMinimiseAll.Location = New System.Drawing.Point(1193, 18)
        Me.picMinimiseAll.Name = "picMinimiseAll"
        Me.picMinimiseAll.Size = New System.Drawing.Size(33, 32)
        Me.picMinimiseAll.TabIndex = 128
        Me.picMinimiseAll.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picMinimiseAll, "Minimise Mediabox")
        '
        'picClose
        '
        Me.picClose.Image = CType(resources.GetObject("picClose.Image"), System.Drawing.Image)
        Me.picClose.Location = New System.Drawing.Point(1230, 18)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(33, 33)
        Me.picClose.TabIndex = 129
        Me.picClose.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picClose, "Close Mediabox")
        '
        'picSettings
        '
        Me.picSettings.Image = CType(resources.GetObject("picSettings.Image"), System.Drawing.Image)
        Me.picSettings.Location = New System.Drawing.Point(1154, 19)
        Me.picSettings.Name = "picSettings"
        Me.picSettings.Size = New System.Drawing.Size(31, 31)
        Me.picSettings.TabIndex = 130
        Me.picSettings.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picSettings, "Settings")
        '
        'picSavePlaylistUp
        '
        Me.picSavePlaylistUp.BackgroundImage = CType(resources.GetObject("picSavePlaylistUp.BackgroundImage"), System.Drawing.Image)
        Me.picSavePlaylistUp.Location = New System.Drawing.Point(1203, 437)
        Me.picSavePlaylistUp.Name = "picSavePlaylistUp"
        Me.picSavePlaylistUp.Size = New System.Drawing.Size(55, 36)
        Me.picSavePlaylistUp.TabIndex = 133
        Me.picSavePlaylistUp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picSavePlaylistUp, "Save Playlist")
        '
        'picLoadPlaylistUp
        '
        Me.picLoadPlaylistUp.BackgroundImage = CType(resources.GetObject("picLoadPlaylistUp.BackgroundImage"), System.Drawing.Image)
        Me.picLoadPlaylistUp.Location = New System.Drawing.Point(1203, 397)
        Me.picLoadPlaylistUp.Name = "picLoadPlaylistUp"
        Me.picLoadPlaylistUp.Size = New System.Drawing.Size(55, 36)
        Me.picLoadPlaylistUp.TabIndex = 134
        Me.picLoadPlaylistUp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picLoadPlaylistUp, "Load Playlist")
        '
        'picCloseDown
        '
        Me.picCloseDown.Image = CType(resources.GetObject("picCloseDown.Image"), System.Drawing.Image)
        Me.picCloseDown.Location = New System.Drawing.Point(1230, 18)
        Me.picCloseDown.Name = "picCloseDown"
        Me.picCloseDown.Size = New System.Drawing.Size(33, 32)
        Me.picCloseDown.TabIndex = 135
        Me.picCloseDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picCloseDown, "Close Mediabox")
        '
        'picMinimiseAllDown
        '
        Me.picMinimiseAllDown.Image = CType(resources.GetObject("picMinimiseAllDown.Image"), System.Drawing.Image)
        Me.picMinimiseAllDown.Location = New System.Drawing.Point(1193, 18)
        Me.picMinimiseAllDown.Name = "picMinimiseAllDown"
        Me.picMinimiseAllDown.Size = New System.Drawing.Size(33, 32)
        Me.picMinimiseAllDown.TabIndex = 136
        Me.picMinimiseAllDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picMinimiseAllDown, "Minimise Mediabox")
        '
        'picSettingsDown
        '
        Me.picSettingsDown.Image = CType(resources.GetObject("picSettingsDown.Image"), System.Drawing.Image)
        Me.picSettingsDown.Location = New System.Drawing.Point(1154, 19)
        Me.picSettingsDown.Name = "picSettingsDown"
        Me.picSettingsDown.Size = New System.Drawing.Size(31, 31)
        Me.picSettingsDown.TabIndex = 137
        Me.picSettingsDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picSettingsDown, "Settings")
        '
        'picRemoveAllDown
        '
        Me.picRemoveAllDown.BackgroundImage = CType(resources.GetObject("picRemoveAllDown.BackgroundImage"), System.Drawing.Image)
        Me.picRemoveAllDown.Location = New System.Drawing.Point(1203, 517)
        Me.picRemoveAllDown.Name = "picRemoveAllDown"
        Me.picRemoveAllDown.Size = New System.Drawing.Size(55, 36)
        Me.picRemoveAllDown.TabIndex = 140
        Me.picRemoveAllDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picRemoveAllDown, "Remove All")
        '
        'picRemoveSelectedDown
        '
        Me.picRemoveSelectedDown.BackgroundImage = CType(resources.GetObject("picRemoveSelectedDown.BackgroundImage"), System.Drawing.Image)
        Me.picRemoveSelectedDown.Location = New System.Drawing.Point(1203, 477)
        Me.picRemoveSelectedDown.Name = "picRemoveSelectedDown"
        Me.picRemoveSelectedDown.Size = New System.Drawing.Size(55, 36)
        Me.picRemoveSelectedDown.TabIndex = 141
        Me.picRemoveSelectedDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picRemoveSelectedDown, "Remove Selected Track")
        '
        'picLoadPlaylistDown
        '
        Me.picLoadPlaylistDown.BackgroundImage = CType(resources.GetObject("picLoadPlaylistDown.BackgroundImage"), System.Drawing.Image)
        Me.picLoadPlaylistDown.Location = New System.Drawing.Point(1203, 397)
        Me.picLoadPlaylistDown.Name = "picLoadPlaylistDown"
        Me.picLoadPlaylistDown.Size = New System.Drawing.Size(55, 36)
        Me.picLoadPlaylistDown.TabIndex = 142
        Me.picLoadPlaylistDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picLoadPlaylistDown, "Load Playlist")
        '
        'picSavePlaylistDown
        '
        Me.picSavePlaylistDown.BackgroundImage = CType(resources.GetObject("picSavePlaylistDown.BackgroundImage"), System.Drawing.Image)
        Me.picSavePlaylistDown.Location = New System.Drawing.Point(1203, 437)
        Me.picSavePlaylistDown.Name = "picSavePlaylistDown"
        Me.picSavePlaylistDown.Size = New System.Drawing.Size(55, 36)
        Me.picSavePlaylistDown.TabIndex = 143
        Me.picSavePlaylistDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picSavePlaylistDown, "Save Playlist")
        '
        'picMaximiseDown
        '
        Me.picMaximiseDown.Image = CType(resources.GetObject("picMaximiseDown.Image"), System.Drawing.Image)
        Me.picMaximiseDown.Location = New System.Drawing.Point(1192, 388)
        Me.picMaximiseDown.Name = "picMaximiseDown"
        Me.picMaximiseDown.Size = New System.Drawing.Size(29, 29)
        Me.picMaximiseDown.TabIndex = 144
        Me.picMaximiseDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picMaximiseDown, "Maximise")
        '
        'picMinimiseDown
        '
        Me.picMinimiseDown.Image = CType(resources.GetObject("picMinimiseDown.Image"), System.Drawing.Image)
        Me.picMinimiseDown.Location = New System.Drawing.Point(1154, 388)
        Me.picMinimiseDown.Name = "picMinimiseDown"
        Me.picMinimiseDown.Size = New System.Drawing.Size(29, 29)
        Me.picMinimiseDown.TabIndex = 145
        Me.picMinimiseDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picMinimiseDown, "Minimise")
        '
        'picAbout
        '
        Me.picAbout.Image = CType(resources.GetObject("picAbout.Image"), System.Drawing.Image)
        Me.picAbout.Location = New System.Drawing.Point(1114, 19)
        Me.picAbout.Name = "picAbout"
        Me.picAbout.Size = New System.Drawing.Size(31, 31)
        Me.picAbout.TabIndex = 180
        Me.picAbout.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picAbout, "About Mediabox")
        '
        'picAboutDown
        '
        Me.picAboutDown.Image = CType(resources.GetObject("picAboutDown.Image"), System.Drawing.Image)
        Me.picAboutDown.Location = New System.Drawing.Point(1114, 19)
        Me.picAboutDown.Name = "picAboutDown"
        Me.picAboutDown.Size = New System.Drawing.Size(31, 31)
        Me.picAboutDown.TabIndex = 181
        Me.picAboutDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picAboutDown, "Settings")
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(1112, 592)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(29, 31)
        Me.PictureBox1.TabIndex = 123
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "Shuffle On")
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(1112, 520)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(29, 31)
        Me.PictureBox3.TabIndex = 83
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "Remove Selected Track")
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(1112, 560)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(29, 31)
        Me.PictureBox4.TabIndex = 74
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "Remove All")
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(1112, 480)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(29, 29)
        Me.PictureBox5.TabIndex = 133
        Me.PictureBox5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox5, "Save Playlist")
        '
        'picRepeatOffUp
        '
        Me.picRepeatOffUp.BackgroundImage = CType(resources.GetObject("picRepeatOffUp.BackgroundImage"), System.Drawing.Image)
        Me.picRepeatOffUp.Location = New System.Drawing.Point(1203, 557)
        Me.picRepeatOffUp.Name = "picRepeatOffUp"
        Me.picRepeatOffUp.Size = New System.Drawing.Size(55, 36)
        Me.picRepeatOffUp.TabIndex = 242
        Me.picRepeatOffUp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picRepeatOffUp, "Turn Repeat On")
        '
        'picMinimodeDown
        '
        Me.picMinimodeDown.Image = CType(resources.GetObject("picMinimodeDown.Image"), System.Drawing.Image)
        Me.picMinimodeDown.Location = New System.Drawing.Point(1069, 0)
        Me.picMinimodeDown.Name = "picMinimodeDown"
        Me.picMinimodeDown.Size = New System.Drawing.Size(42, 58)
        Me.picMinimodeDown.TabIndex = 249
        Me.picMinimodeDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picMinimodeDown, "About Mediabox")
        '
        'picMinimodeUp
        '
        Me.picMinimodeUp.Image = CType(resources.GetObject("picMinimodeUp.Image"), System.Drawing.Image)
        Me.picMinimodeUp.Location = New System.Drawing.Point(1069, 0)
        Me.picMinimodeUp.Name = "picMinimodeUp"
        Me.picMinimodeUp.Size = New System.Drawing.Size(42, 58)
        Me.picMinimodeUp.TabIndex = 250
        Me.picMinimodeUp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picMinimodeUp, "Switch To Mini Mode")
        '
        'picCloseMini
        '
        Me.picCloseMini.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picCloseMini.BackgroundImage = CType(resources.GetObject("picCloseMini.BackgroundImage"), System.Drawing.Image)
        Me.picCloseMini.Location = New System.Drawing.Point(430, 9)
        Me.picCloseMini.Name = "picCloseMini"
        Me.picCloseMini.Size = New System.Drawing.Size(17, 15)
        Me.picCloseMini.TabIndex = 18
        Me.picCloseMini.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picCloseMini, "Close Mediabox")
        '
        'picSwitchBack
        '
        Me.picSwitchBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picSwitchBack.BackgroundImage = CType(resources.GetObject("picSwitchBack.BackgroundImage"), System.Drawing.Image)
        Me.picSwitchBack.Location = New System.Drawing.Point(424, 32)
        Me.picSwitchBack.Name = "picSwitchBack"
        Me.picSwitchBack.Size = New System.Drawing.Size(25, 18)
        Me.picSwitchBack.TabIndex = 17
        Me.picSwitchBack.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picSwitchBack, "Switch To Full Mode")
        '
        'picPlaylistUp
        '
        Me.picPlaylistUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picPlaylistUp.BackgroundImage = CType(resources.GetObject("picPlaylistUp.BackgroundImage"), System.Drawing.Image)
        Me.picPlaylistUp.Location = New System.Drawing.Point(215, 45)
        Me.picPlaylistUp.Name = "picPlaylistUp"
        Me.picPlaylistUp.Size = New System.Drawing.Size(31, 26)
        Me.picPlaylistUp.TabIndex = 12
        Me.picPlaylistUp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picPlaylistUp, "Open Playlist")
        '
        'picRepeatOffDown
        '
        Me.picRepeatOffDown.BackgroundImage = CType(resources.GetObject("picRepeatOffDown.BackgroundImage"), System.Drawing.Image)
        Me.picRepeatOffDown.Location = New System.Drawing.Point(1203, 557)
        Me.picRepeatOffDown.Name = "picRepeatOffDown"
        Me.picRepeatOffDown.Size = New System.Drawing.Size(55, 36)
        Me.picRepeatOffDown.TabIndex = 255
        Me.picRepeatOffDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picRepeatOffDown, "Turn Repeat On")
        '
        'picRepeatOnUp
        '
        Me.picRepeatOnUp.BackgroundImage = CType(resources.GetObject("picRepeatOnUp.BackgroundImage"), System.Drawing.Image)
        Me.picRepeatOnUp.Location = New System.Drawing.Point(1203, 557)
        Me.picRepeatOnUp.Name = "picRepeatOnUp"
        Me.picRepeatOnUp.Size = New System.Drawing.Size(55, 36)
        Me.picRepeatOnUp.TabIndex = 256
        Me.picRepeatOnUp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picRepeatOnUp, "Turn Repeat Off")
        '
        'picRepeatOnDown
        '
        Me.picRepeatOnDown.BackgroundImage = CType(resources.GetObject("picRepeatOnDown.BackgroundImage"), System.Drawing.Image)
        Me.picRepeatOnDown.Location = New System.Drawing.Point(1203, 557)
        Me.picRepeatOnDown.Name = "picRepeatOnDown"
        Me.picRepeatOnDown.Size = New System.Drawing.Size(55, 36)
        Me.picRepeatOnDown.TabIndex = 257
        Me.picRepeatOnDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picRepeatOnDown, "Turn Repeat Off")
        '
        'picRandomOffUp
        '
        Me.picRandomOffUp.BackgroundImage = CType(resources.GetObject("picRandomOffUp.BackgroundImage"), System.Drawing.Image)
        Me.picRandomOffUp.Location = New System.Drawing.Point(1203, 597)
        Me.picRandomOffUp.Name = "picRandomOffUp"
        Me.picRandomOffUp.Size = New System.Drawing.Size(55, 36)
        Me.picRandomOffUp.TabIndex = 258
        Me.picRandomOffUp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picRandomOffUp, "Turn Random On")
        '
        'picRandomOffDown
        '
        Me.picRandomOffDown.BackgroundImage = CType(resources.GetObject("picRandomOffDown.BackgroundImage"), System.Drawing.Image)
        Me.picRandomOffDown.Location = New System.Drawing.Point(1203, 597)
        Me.picRandomOffDown.Name = "picRandomOffDown"
        Me.picRandomOffDown.Size = New System.Drawing.Size(55, 36)
        Me.picRandomOffDown.TabIndex = 259
        Me.picRandomOffDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picRandomOffDown, "Turn Random On")
        '
        'picRandomOnDown
        '
        Me.picRandomOnDown.BackgroundImage = CType(resources.GetObject("picRandomOnDown.BackgroundImage"), System.Drawing.Image)
        Me.picRandomOnDown.Location = New System.Drawing.Point(1203, 597)
        Me.picRandomOnDown.Name = "picRandomOnDown"
        Me.picRandomOnDown.Size = New System.Drawing.Size(55, 36)
        Me.picRandomOnDown.TabIndex = 260
        Me.picRandomOnDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picRandomOnDown, "Turn Random Off")
        '
        'picRandomOnUp
        '
        Me.picRandomOnUp.BackgroundImage = CType(resources.GetObject("picRandomOnUp.BackgroundImage"), System.Drawing.Image)
        Me.picRandomOnUp.Location = New System.Drawing.Point(1203, 597)
        Me.picRandomOnUp.Name = "picRandomOnUp"
        Me.picRandomOnUp.Size = New System.Drawing.Size(55, 36)
        Me.picRandomOnUp.TabIndex = 261
        Me.picRandomOnUp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picRandomOnUp, "Turn Random Off")
        '
        'picMoveUpUp
        '
        Me.picMoveUpUp.BackgroundImage = CType(resources.GetObject("picMoveUpUp.BackgroundImage"), System.Drawing.Image)
        Me.picMoveUpUp.Location = New System.Drawing.Point(1203, 636)
        Me.picMoveUpUp.Name = "picMoveUpUp"
        Me.picMoveUpUp.Size = New System.Drawing.Size(55, 36)
        Me.picMoveUpUp.TabIndex = 262
        Me.picMoveUpUp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picMoveUpUp, "Move Track Up")
        '
        'picMoveDownDown
        '
        Me.picMoveDownDown.BackgroundImage = CType(resources.GetObject("picMoveDownDown.BackgroundImage"), System.Drawing.Image)
        Me.picMoveDownDown.Location = New System.Drawing.Point(1203, 675)
        Me.picMoveDownDown.Name = "picMoveDownDown"
        Me.picMoveDownDown.Size = New System.Drawing.Size(55, 36)
        Me.picMoveDownDown.TabIndex = 263
        Me.picMoveDownDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picMoveDownDown, "Move Track Down")
        '
        'picVideoOffDown
        '
        Me.picVideoOffDown.BackgroundImage = CType(resources.GetObject("picVideoOffDown.BackgroundImage"), System.Drawing.Image)
        Me.picVideoOffDown.Location = New System.Drawing.Point(1018, 368)
        Me.picVideoOffDown.Name = "picVideoOffDown"
        Me.picVideoOffDown.Size = New System.Drawing.Size(95, 26)
        Me.picVideoOffDown.TabIndex = 266
        Me.picVideoOffDown.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picVideoOffDown, "Turn On Video Mode")
        '
        'picVideoOnUp
        '
        Me.picVideoOnUp.BackgroundImage = CType(resources.GetObject("picVideoOnUp.BackgroundImage"), System.Drawing.Image)
        Me.picVideoOnUp.Location = New System.Drawing.Point(1018, 368)
        Me.picVideoOnUp.Name = "picVideoOnUp"
        Me.picVideoOnUp.Size = New System.Drawing.Size(95, 26)
        Me.picVideoOnUp.TabIndex = 267
        Me.picVideoOnUp.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picVideoOnUp, "Turn Off Video Mode")
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = CType(resources.GetObject("PictureBox7.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(696, 400)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(502, 15)
        Me.PictureBox7.TabIndex = 264
        Me.PictureBox7.TabStop = False
        '
        'picProgressPeek
        '
        Me.picProgressPeek.BackgroundImage = CType(resources.GetObject("picProgressPeek.BackgroundImage"), System.Drawing.Image)
        Me.picProgressPeek.Location = New System.Drawing.Point(70, 8)
        Me.picProgressPeek.Name = "picProgressPeek"
        Me.picProgressPeek.Size = New System.Drawing.Size(489, 10)
        Me.picProgressPeek.TabIndex = 289
        Me.picProgressPeek.TabStop = False
        '
        'picProgress
        '
        Me.picProgress.BackgroundImage = CType(resources.GetObject("picProgress.BackgroundImage"), System.Drawing.Image)
        Me.picProgress.Location = New System.Drawing.Point(70, 8)
        Me.picProgress.Name = "picProgress"
        Me.picProgress.Size = New System.Drawing.Size(489, 10)
        Me.picProgress.TabIndex = 303
        Me.picProgress.TabStop = False
        '
        'picVideoOffUp
        '
        Me.picVideoOffUp.BackgroundImage = CType(resources.GetObject("picVideoOffUp.BackgroundImage"), System.Drawing.Image)
        Me.picVideoOffUp.Location = New System.Drawing.Point(1018, 368)
        Me.picVideoOffUp.Name = "picVideoOffUp"
        Me.picVideoOffUp.Size = New System.Drawing.Size(95, 26)
        Me.picVideoOffUp.TabIndex = 265
        Me.picVideoOffUp.TabStop = False
        '
        'picNormalPrevDisabled
        '
        Me.picNormalPrevDisabled.BackgroundImage = CType(resources.GetObject("picNormalPrevDisabled.BackgroundImage"), System.Drawing.Image)
        Me.picNormalPrevDisabled.Location = New System.Drawing.Point(193, 65)
        Me.picNormalPrevDisabled.Name = "picNormalPrevDisabled"
        Me.picNormalPrevDisabled.Size = New System.Drawing.Size(34, 25)
        Me.picNormalPrevDisabled.TabIndex = 290
        Me.picNormalPrevDisabled.TabStop = False
        '
        'picNormalPrevDown
        '
        Me.picNormalPrevDown.BackgroundImage = CType(resources.GetObject("picNormalPrevDown.BackgroundImage"), System.Drawing.Image)
        Me.picNormalPrevDown.Location = New System.Drawing.Point(193, 65)
        Me.picNormalPrevDown.Name = "picNormalPrevDown"
        Me.picNormalPrevDown.Size = New System.Drawing.Size(34, 25)
        Me.picNormalPrevDown.TabIndex = 291
        Me.picNormalPrevDown.TabStop = False
        '
        'picNormalPrevUp
        '
        Me.picNormalPrevUp.BackgroundImage = CType(resources.GetObject("picNormalPrevUp.BackgroundImage"), System.Drawing.Image)
        Me.picNormalPrevUp.Location = New System.Drawing.Point(193, 65)
        Me.picNormalPrevUp.Name = "picNormalPrevUp"
        Me.picNormalPrevUp.Size = New System.Drawing.Size(34, 25)
        Me.picNormalPrevUp.TabIndex = 292
        Me.picNormalPrevUp.TabStop = False
        '
        'picNormalPlayUp
        '
        Me.picNormalPlayUp.BackgroundImage = CType(resources.GetObject("picNormalPlayUp.BackgroundImage"), System.Drawing.Image)
        Me.picNormalPlayUp.Location = New System.Drawing.Point(243, 64)
        Me.picNormalPlayUp.Name = "picNormalPlayUp"
        Me.picNormalPlayUp.Size = New System.Drawing.Size(40, 27)
        Me.picNormalPlayUp.TabIndex = 293
        Me.picNormalPlayUp.TabStop = False
        '
        'picNormalPlayDown
        '
        Me.picNormalPlayDown.BackgroundImage = CType(resources.GetObject("picNormalPlayDown.BackgroundImage"), System.Drawing.Image)
        Me.picNormalPlayDown.Location = New System.Drawing.Point(243, 64)
        Me.picNormalPlayDown.Name = "picNormalPlayDown"
        Me.picNormalPlayDown.Size = New System.Drawing.Size(40, 27)
        Me.picNormalPlayDown.TabIndex = 294
        Me.picNormalPlayDown.TabStop = False
        '
        'picNormalPauseUp
        '
        Me.picNormalPauseUp.BackgroundImage = CType(resources.GetObject("picNormalPauseUp.BackgroundImage"), System.Drawing.Image)
        Me.picNormalPauseUp.Location = New System.Drawing.Point(243, 64)
        Me.picNormalPauseUp.Name = "picNormalPauseUp"
        Me.picNormalPauseUp.Size = New System.Drawing.Size(40, 27)
        Me.picNormalPauseUp.TabIndex = 295
        Me.picNormalPauseUp.TabStop = False
        '
        'picNormalPauseDown
        '
        Me.picNormalPauseDown.BackgroundImage = CType(resources.GetObject("picNormalPauseDown.BackgroundImage"), System.Drawing.Image)
        Me.picNormalPauseDown.Location = New System.Drawing.Point(243, 64)
        Me.picNormalPauseDown.Name = "picNormalPauseDown"
        Me.picNormalPauseDown.Size = New System.Drawing.Size(40, 27)
        Me.picNormalPauseDown.TabIndex = 296
        Me.picNormalPauseDown.TabStop = False
        '
        'picNormalStopUp
        '
        Me.picNormalStopUp.BackgroundImage = CType(resources.GetObject("picNormalStopUp.BackgroundImage"), System.Drawing.Image)
        Me.picNormalStopUp.Location = New System.Drawing.Point(300, 64)
        Me.picNormalStopUp.Name = "picNormalStopUp"
        Me.picNormalStopUp.Size = New System.Drawing.Size(39, 28)
        Me.picNormalStopUp.TabIndex = 297
        Me.picNormalStopUp.TabStop = False
        '
        'picNormalStopDown
        '
        Me.picNormalStopDown.BackgroundImage = CType(resources.GetObject("picNormalStopDown.BackgroundImage"), System.Drawing.Image)
        Me.picNormalStopDown.Location = New System.Drawing.Point(300, 64)
        Me.picNormalStopDown.Name = "picNormalStopDown"
        Me.picNormalStopDown.Size = New System.Drawing.Size(39, 28)
        Me.picNormalStopDown.TabIndex = 298
        Me.picNormalStopDown.TabStop = False
        '
        'picNormalNextDisabled
        '
        Me.picNormalNextDisabled.BackgroundImage = CType(resources.GetObject("picNormalNextDisabled.BackgroundImage"), System.Drawing.Image)
        Me.picNormalNextDisabled.Location = New System.Drawing.Point(355, 64)
        Me.picNormalNextDisabled.Name = "picNormalNextDisabled"
        Me.picNormalNextDisabled.Size = New System.Drawing.Size(33, 26)
        Me.picNormalNextDisabled.TabIndex = 299
        Me.picNormalNextDisabled.TabStop = False
        '
        'picNormalNextDown
        '
        Me.picNormalNextDown.BackgroundImage = CType(resources.GetObject("picNormalNextDown.BackgroundImage"), System.Drawing.Image)
        Me.picNormalNextDown.Location = New System.Drawing.Point(355, 64)
        Me.picNormalNextDown.Name = "picNormalNextDown"
        Me.picNormalNextDown.Size = New System.Drawing.Size(33, 26)
        Me.picNormalNextDown.TabIndex = 300
        Me.picNormalNextDown.TabStop = False
        '
        'picNormalNextUp
        '
        Me.picNormalNextUp.BackgroundImage = CType(resources.GetObject("picNormalNextUp.BackgroundImage"), System.Drawing.Image)
        Me.picNormalNextUp.Location = New System.Drawing.Point(355, 64)
        Me.picNormalNextUp.Name = "picNormalNextUp"
        Me.picNormalNextUp.Size = New System.Drawing.Size(33, 26)
        Me.picNormalNextUp.TabIndex = 302
        Me.picNormalNextUp.TabStop = False
        '
        'sfdPlaylist
        '
        Me.sfdPlaylist.FileName = "playlist"
        Me.sfdPlaylist.InitialDirectory = "c:\mp3\playlist"
        '
        'picQuickSearch
        '
        Me.picQuickSearch.Image = CType(resources.GetObject("picQuickSearch.Image"), System.Drawing.Image)
        Me.picQuickSearch.Location = New System.Drawing.Point(114, 780)
        Me.picQuickSearch.Name = "picQuickSearch"
        Me.picQuickSearch.Size = New System.Drawing.Size(197, 36)
        Me.picQuickSearch.TabIndex = 174
        Me.picQuickSearch.TabStop = False
        '
        'picQuickSearchDown
        '
        Me.picQuickSearchDown.Image = CType(resources.GetObject("picQuickSearchDown.Image"), System.Drawing.Image)
        Me.picQuickSearchDown.Location = New System.Drawing.Point(114, 780)
        Me.picQuickSearchDown.Name = "picQuickSearchDown"
        Me.picQuickSearchDown.Size = New System.Drawing.Size(197, 36)
        Me.picQuickSearchDown.TabIndex = 175
        Me.picQuickSearchDown.TabStop = False
        '
        'imgListAlbumCover
        '
        Me.imgListAlbumCover.ImageSize = New System.Drawing.Size(242, 226)
        Me.imgListAlbumCover.ImageStream = CType(resources.GetObject("imgListAlbumCover.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListAlbumCover.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgListLoading
        '
        Me.imgListLoading.ImageSize = New System.Drawing.Size(230, 39)
        Me.imgListLoading.ImageStream = CType(resources.GetObject("imgListLoading.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListLoading.TransparentColor = System.Drawing.Color.Transparent
        '
        'picZ
        '
        Me.picZ.Image = CType(resources.GetObject("picZ.Image"), System.Drawing.Image)
        Me.picZ.Location = New System.Drawing.Point(32, 748)
        Me.picZ.Name = "picZ"
        Me.picZ.Size = New System.Drawing.Size(26, 27)
        Me.picZ.TabIndex = 208
        Me.picZ.TabStop = False
        '
        'picY
        '
        Me.picY.Image = CType(resources.GetObject("picY.Image"), System.Drawing.Image)
        Me.picY.Location = New System.Drawing.Point(32, 724)
        Me.picY.Name = "picY"
        Me.picY.Size = New System.Drawing.Size(26, 27)
        Me.picY.TabIndex = 207
        Me.picY.TabStop = False
        '
        'picX
        '
        Me.picX.Image = CType(resources.GetObject("picX.Image"), System.Drawing.Image)
        Me.picX.Location = New System.Drawing.Point(32, 700)
        Me.picX.Name = "picX"
        Me.picX.Size = New System.Drawing.Size(26, 27)
        Me.picX.TabIndex = 206
        Me.picX.TabStop = False
        '
        'picW
        '
        Me.picW.Image = CType(resources.GetObject("picW.Image"), System.Drawing.Image)
        Me.picW.Location = New System.Drawing.Point(32, 676)
        Me.picW.Name = "picW"
        Me.picW.Size = New System.Drawing.Size(26, 27)
        Me.picW.TabIndex = 205
        Me.picW.TabStop = False
        '
        'picV
        '
        Me.picV.Image = CType(resources.GetObject("picV.Image"), System.Drawing.Image)
        Me.picV.Location = New System.Drawing.Point(32, 652)
        Me.picV.Name = "picV"
        Me.picV.Size = New System.Drawing.Size(26, 27)
        Me.picV.TabIndex = 204
        Me.picV.TabStop = False
        '
        'picU
        '
        Me.picU.Image = CType(resources.GetObject("picU.Image"), System.Drawing.Image)
        Me.picU.Location = New System.Drawing.Point(32, 628)
        Me.picU.Name = "picU"
        Me.picU.Size = New System.Drawing.Size(26, 27)
        Me.picU.TabIndex = 203
        Me.picU.TabStop = False
        '
        'picT
        '
        Me.picT.Image = CType(resources.GetObject("picT.Image"), System.Drawing.Image)
        Me.picT.Location = New System.Drawing.Point(32, 604)
        Me.picT.Name = "picT"
        Me.picT.Size = New System.Drawing.Size(26, 27)
        Me.picT.TabIndex = 202
        Me.picT.TabStop = False
        '
        'picS
        '
        Me.picS.Image = CType(resources.GetObject("picS.Image"), System.Drawing.Image)
        Me.picS.Location = New System.Drawing.Point(32, 580)
        Me.picS.Name = "picS"
        Me.picS.Size = New System.Drawing.Size(26, 27)
        Me.picS.TabIndex = 201
        Me.picS.TabStop = False
        '
        'picR
        '
        Me.picR.Image = CType(resources.GetObject("picR.Image"), System.Drawing.Image)
        Me.picR.Location = New System.Drawing.Point(32, 556)
        Me.picR.Name = "picR"
        Me.picR.Size = New System.Drawing.Size(26, 27)
        Me.picR.TabIndex = 200
        Me.picR.TabStop = False
        '
        'picQ
        '
        Me.picQ.Image = CType(resources.GetObject("picQ.Image"), System.Drawing.Image)
        Me.picQ.Location = New System.Drawing.Point(32, 532)
        Me.picQ.Name = "picQ"
        Me.picQ.Size = New System.Drawing.Size(26, 27)
        Me.picQ.TabIndex = 199
        Me.picQ.TabStop = False
        '
        'picP
        '
        Me.picP.Image = CType(resources.GetObject("picP.Image"), System.Drawing.Image)
        Me.picP.Location = New System.Drawing.Point(32, 508)
        Me.picP.Name = "picP"
        Me.picP.Size = New System.Drawing.Size(26, 27)
        Me.picP.TabIndex = 198
        Me.picP.TabStop = False
        '
        'picO
        '
        Me.picO.Image = CType(resources.GetObject("picO.Image"), System.Drawing.Image)
        Me.picO.Location = New System.Drawing.Point(32, 484)
        Me.picO.Name = "picO"
        Me.picO.Size = New System.Drawing.Size(26, 27)
        Me.picO.TabIndex = 197
        Me.picO.TabStop = False
        '
        'picN
        '
        Me.picN.Image = CType(resources.GetObject("picN.Image"), System.Drawing.Image)
        Me.picN.Location = New System.Drawing.Point(32, 460)
        Me.picN.Name = "picN"
        Me.picN.Size = New System.Drawing.Size(26, 27)
        Me.picN.TabIndex = 196
        Me.picN.TabStop = False
        '
        'picM
        '
        Me.picM.Image = CType(resources.GetObject("picM.Image"), System.Drawing.Image)
        Me.picM.Location = New System.Drawing.Point(32, 436)
        Me.picM.Name = "picM"
        Me.picM.Size = New System.Drawing.Size(26, 27)
        Me.picM.TabIndex = 195
        Me.picM.TabStop = False
        '
        'picL
        '
        Me.picL.Image = CType(resources.GetObject("picL.Image"), System.Drawing.Image)
        Me.picL.Location = New System.Drawing.Point(32, 412)
        Me.picL.Name = "picL"
        Me.picL.Size = New System.Drawing.Size(26, 27)
        Me.picL.TabIndex = 194
        Me.picL.TabStop = False
        '
        'picK
        '
        Me.picK.Image = CType(resources.GetObject("picK.Image"), System.Drawing.Image)
        Me.picK.Location = New System.Drawing.Point(32, 388)
        Me.picK.Name = "picK"
        Me.picK.Size = New System.Drawing.Size(26, 27)
        Me.picK.TabIndex = 193
        Me.picK.TabStop = False
        '
        'picJ
        '
        Me.picJ.Image = CType(resources.GetObject("picJ.Image"), System.Drawing.Image)
        Me.picJ.Location = New System.Drawing.Point(32, 364)
        Me.picJ.Name = "picJ"
        Me.picJ.Size = New System.Drawing.Size(26, 27)
        Me.picJ.TabIndex = 192
        Me.picJ.TabStop = False
        '
        'picI
        '
        Me.picI.Image = CType(resources.GetObject("picI.Image"), System.Drawing.Image)
        Me.picI.Location = New System.Drawing.Point(32, 340)
        Me.picI.Name = "picI"
        Me.picI.Size = New System.Drawing.Size(26, 27)
        Me.picI.TabIndex = 191
        Me.picI.TabStop = False
        '
        'picH
        '
        Me.picH.Image = CType(resources.GetObject("picH.Image"), System.Drawing.Image)
        Me.picH.Location = New System.Drawing.Point(32, 316)
        Me.picH.Name = "picH"
        Me.picH.Size = New System.Drawing.Size(26, 27)
        Me.picH.TabIndex = 190
        Me.picH.TabStop = False
        '
        'picG
        '
        Me.picG.Image = CType(resources.GetObject("picG.Image"), System.Drawing.Image)
        Me.picG.Location = New System.Drawing.Point(32, 292)
        Me.picG.Name = "picG"
        Me.picG.Size = New System.Drawing.Size(26, 27)
        Me.picG.TabIndex = 189
        Me.picG.TabStop = False
        '
        'picF
        '
        Me.picF.Image = CType(resources.GetObject("picF.Image"), System.Drawing.Image)
        Me.picF.Location = New System.Drawing.Point(32, 268)
        Me.picF.Name = "picF"
        Me.picF.Size = New System.Drawing.Size(26, 27)
        Me.picF.TabIndex = 188
        Me.picF.TabStop = False
        '
        'picE
        '
        Me.picE.Image = CType(resources.GetObject("picE.Image"), System.Drawing.Image)
        Me.picE.Location = New System.Drawing.Point(32, 244)
        Me.picE.Name = "picE"
        Me.picE.Size = New System.Drawing.Size(26, 27)
        Me.picE.TabIndex = 187
        Me.picE.TabStop = False
        '
        'picD
        '
        Me.picD.Image = CType(resources.GetObject("picD.Image"), System.Drawing.Image)
        Me.picD.Location = New System.Drawing.Point(32, 220)
        Me.picD.Name = "picD"
        Me.picD.Size = New System.Drawing.Size(26, 27)
        Me.picD.TabIndex = 186
        Me.picD.TabStop = False
        '
        'picC
        '
        Me.picC.Image = CType(resources.GetObject("picC.Image"), System.Drawing.Image)
        Me.picC.Location = New System.Drawing.Point(32, 196)
        Me.picC.Name = "picC"
        Me.picC.Size = New System.Drawing.Size(26, 27)
        Me.picC.TabIndex = 185
        Me.picC.TabStop = False
        '
        'picB
        '
        Me.picB.Image = CType(resources.GetObject("picB.Image"), System.Drawing.Image)
        Me.picB.Location = New System.Drawing.Point(32, 172)
        Me.picB.Name = "picB"
        Me.picB.Size = New System.Drawing.Size(26, 27)
        Me.picB.TabIndex = 184
        Me.picB.TabStop = False
        '
        'picA
        '
        Me.picA.Image = CType(resources.GetObject("picA.Image"), System.Drawing.Image)
        Me.picA.Location = New System.Drawing.Point(32, 148)
        Me.picA.Name = "picA"
        Me.picA.Size = New System.Drawing.Size(26, 27)
        Me.picA.TabIndex = 183
        Me.picA.TabStop = False
        '
        'picHash
        '
        Me.picHash.Image = CType(resources.GetObject("picHash.Image"), System.Drawing.Image)
        Me.picHash.Location = New System.Drawing.Point(32, 124)
        Me.picHash.Name = "picHash"
        Me.picHash.Size = New System.Drawing.Size(26, 27)
        Me.picHash.TabIndex = 182
        Me.picHash.TabStop = False
        '
        'picZDown
        '
        Me.picZDown.Image = CType(resources.GetObject("picZDown.Image"), System.Drawing.Image)
        Me.picZDown.Location = New System.Drawing.Point(32, 748)
        Me.picZDown.Name = "picZDown"
        Me.picZDown.Size = New System.Drawing.Size(26, 27)
        Me.picZDown.TabIndex = 209
        Me.picZDown.TabStop = False
        '
        'picHashDown
        '
        Me.picHashDown.Image = CType(resources.GetObject("picHashDown.Image"), System.Drawing.Image)
        Me.picHashDown.Location = New System.Drawing.Point(32, 124)
        Me.picHashDown.Name = "picHashDown"
        Me.picHashDown.Size = New System.Drawing.Size(26, 27)
        Me.picHashDown.TabIndex = 210
        Me.picHashDown.TabStop = False
        '
        'picADown
        '
        Me.picADown.Image = CType(resources.GetObject("picADown.Image"), System.Drawing.Image)
        Me.picADown.Location = New System.Drawing.Point(32, 148)
        Me.picADown.Name = "picADown"
        Me.picADown.Size = New System.Drawing.Size(26, 27)
        Me.picADown.TabIndex = 211
        Me.picADown.TabStop = False
        '
        'picBDown
        '
        Me.picBDown.Image = CType(resources.GetObject("picBDown.Image"), System.Drawing.Image)
        Me.picBDown.Location = New System.Drawing.Point(32, 172)
        Me.picBDown.Name = "picBDown"
        Me.picBDown.Size = New System.Drawing.Size(26, 27)
        Me.picBDown.TabIndex = 212
        Me.picBDown.TabStop = False
        '
        'picCDown
        '
        Me.picCDown.Image = CType(resources.GetObject("picCDown.Image"), System.Drawing.Image)
        Me.picCDown.Location = New System.Drawing.Point(32, 196)
        Me.picCDown.Name = "picCDown"
        Me.picCDown.Size = New System.Drawing.Size(26, 27)
        Me.picCDown.TabIndex = 213
        Me.picCDown.TabStop = False
        '
        'picDDown
        '
        Me.picDDown.Image = CType(resources.GetObject("picDDown.Image"), System.Drawing.Image)
        Me.picDDown.Location = New System.Drawing.Point(32, 220)
        Me.picDDown.Name = "picDDown"
        Me.picDDown.Size = New System.Drawing.Size(26, 27)
        Me.picDDown.TabIndex = 214
        Me.picDDown.TabStop = False
        '
        'picEDown
        '
        Me.picEDown.Image = CType(resources.GetObject("picEDown.Image"), System.Drawing.Image)
        Me.picEDown.Location = New System.Drawing.Point(32, 244)
        Me.picEDown.Name = "picEDown"
        Me.picEDown.Size = New System.Drawing.Size(26, 27)
        Me.picEDown.TabIndex = 215
        Me.picEDown.TabStop = False
        '
        'picFDown
        '
        Me.picFDown.Image = CType(resources.GetObject("picFDown.Image"), System.Drawing.Image)
        Me.picFDown.Location = New System.Drawing.Point(32, 268)
        Me.picFDown.Name = "picFDown"
        Me.picFDown.Size = New System.Drawing.Size(26, 27)
        Me.picFDown.TabIndex = 216
        Me.picFDown.TabStop = False
        '
        'picGDown
        '
        Me.picGDown.Image = CType(resources.GetObject("picGDown.Image"), System.Drawing.Image)
        Me.picGDown.Location = New System.Drawing.Point(32, 292)
        Me.picGDown.Name = "picGDown"
        Me.picGDown.Size = New System.Drawing.Size(26, 27)
        Me.picGDown.TabIndex = 217
        Me.picGDown.TabStop = False
        '
        'picHDown
        '
        Me.picHDown.Image = CType(resources.GetObject("picHDown.Image"), System.Drawing.Image)
        Me.picHDown.Location = New System.Drawing.Point(32, 316)
        Me.picHDown.Name = "picHDown"
        Me.picHDown.Size = New System.Drawing.Size(26, 27)
        Me.picHDown.TabIndex = 218
        Me.picHDown.TabStop = False
        '
        'picIDown
        '
        Me.picIDown.Image = CType(resources.GetObject("picIDown.Image"), System.Drawing.Image)
        Me.picIDown.Location = New System.Drawing.Point(32, 340)
        Me.picIDown.Name = "picIDown"
        Me.picIDown.Size = New System.Drawing.Size(26, 27)
        Me.picIDown.TabIndex = 219
        Me.picIDown.TabStop = False
        '
        'picJDown
        '
        Me.picJDown.Image = CType(resources.GetObject("picJDown.Image"), System.Drawing.Image)
        Me.picJDown.Location = New System.Drawing.Point(32, 364)
        Me.picJDown.Name = "picJDown"
        Me.picJDown.Size = New System.Drawing.Size(26, 27)
        Me.picJDown.TabIndex = 220
        Me.picJDown.TabStop = False
        '
        'picKDown
        '
        Me.picKDown.Image = CType(resources.GetObject("picKDown.Image"), System.Drawing.Image)
        Me.picKDown.Location = New System.Drawing.Point(32, 388)
        Me.picKDown.Name = "picKDown"
        Me.picKDown.Size = New System.Drawing.Size(26, 27)
        Me.picKDown.TabIndex = 221
        Me.picKDown.TabStop = False
        '
        'picLDown
        '
        Me.picLDown.Image = CType(resources.GetObject("picLDown.Image"), System.Drawing.Image)
        Me.picLDown.Location = New System.Drawing.Point(32, 412)
        Me.picLDown.Name = "picLDown"
        Me.picLDown.Size = New System.Drawing.Size(26, 27)
        Me.picLDown.TabIndex = 222
        Me.picLDown.TabStop = False
        '
        'picMDown
        '
        Me.picMDown.Image = CType(resources.GetObject("picMDown.Image"), System.Drawing.Image)
        Me.picMDown.Location = New System.Drawing.Point(32, 436)
        Me.picMDown.Name = "picMDown"
        Me.picMDown.Size = New System.Drawing.Size(26, 27)
        Me.picMDown.TabIndex = 223
        Me.picMDown.TabStop = False
        '
        'picNDown
        '
        Me.picNDown.Image = CType(resources.GetObject("picNDown.Image"), System.Drawing.Image)
        Me.picNDown.Location = New System.Drawing.Point(32, 460)
        Me.picNDown.Name = "picNDown"
        Me.picNDown.Size = New System.Drawing.Size(26, 27)
        Me.picNDown.TabIndex = 224
        Me.picNDown.TabStop = False
        '
        'picODown
        '
        Me.picODown.Image = CType(resources.GetObject("picODown.Image"), System.Drawing.Image)
        Me.picODown.Location = New System.Drawing.Point(32, 484)
        Me.picODown.Name = "picODown"
        Me.picODown.Size = New System.Drawing.Size(26, 27)
        Me.picODown.TabIndex = 225
        Me.picODown.TabStop = False
        '
        'picPDown
        '
        Me.picPDown.Image = CType(resources.GetObject("picPDown.Image"), System.Drawing.Image)
        Me.picPDown.Location = New System.Drawing.Point(32, 508)
        Me.picPDown.Name = "picPDown"
        Me.picPDown.Size = New System.Drawing.Size(26, 27)
        Me.picPDown.TabIndex = 226
        Me.picPDown.TabStop = False
        '
        'picQDown
        '
        Me.picQDown.Image = CType(resources.GetObject("picQDown.Image"), System.Drawing.Image)
        Me.picQDown.Location = New System.Drawing.Point(32, 532)
        Me.picQDown.Name = "picQDown"
        Me.picQDown.Size = New System.Drawing.Size(26, 27)
        Me.picQDown.TabIndex = 227
        Me.picQDown.TabStop = False
        '
        'picRDown
        '
        Me.picRDown.Image = CType(resources.GetObject("picRDown.Image"), System.Drawing.Image)
        Me.picRDown.Location = New System.Drawing.Point(32, 556)
        Me.picRDown.Name = "picRDown"
        Me.picRDown.Size = New System.Drawing.Size(26, 27)
        Me.picRDown.TabIndex = 228
        Me.picRDown.TabStop = False
        '
        'picSDown
        '
        Me.picSDown.Image = CType(resources.GetObject("picSDown.Image"), System.Drawing.Image)
        Me.picSDown.Location = New System.Drawing.Point(32, 580)
        Me.picSDown.Name = "picSDown"
        Me.picSDown.Size = New System.Drawing.Size(26, 27)
        Me.picSDown.TabIndex = 229
        Me.picSDown.TabStop = False
        '
        'picTDown
        '
        Me.picTDown.Image = CType(resources.GetObject("picTDown.Image"), System.Drawing.Image)
        Me.picTDown.Location = New System.Drawing.Point(32, 604)
        Me.picTDown.Name = "picTDown"
        Me.picTDown.Size = New System.Drawing.Size(26, 27)
        Me.picTDown.TabIndex = 230
        Me.picTDown.TabStop = False
        '
        'picUDown
        '
        Me.picUDown.Image = CType(resources.GetObject("picUDown.Image"), System.Drawing.Image)
        Me.picUDown.Location = New System.Drawing.Point(32, 628)
        Me.picUDown.Name = "picUDown"
        Me.picUDown.Size = New System.Drawing.Size(26, 27)
        Me.picUDown.TabIndex = 231
        Me.picUDown.TabStop = False
        '
        'picVDown
        '
        Me.picVDown.Image = CType(resources.GetObject("picVDown.Image"), System.Drawing.Image)
        Me.picVDown.Location = New System.Drawing.Point(32, 652)
        Me.picVDown.Name = "picVDown"
        Me.picVDown.Size = New System.Drawing.Size(26, 27)
        Me.picVDown.TabIndex = 232
        Me.picVDown.TabStop = False
        '
        'picWDown
        '
        Me.picWDown.Image = CType(resources.GetObject("picWDown.Image"), System.Drawing.Image)
        Me.picWDown.Location = New System.Drawing.Point(32, 676)
        Me.picWDown.Name = "picWDown"
        Me.picWDown.Size = New System.Drawing.Size(26, 27)
        Me.picWDown.TabIndex = 233
        Me.picWDown.TabStop = False
        '
        'picXDown
        '
        Me.picXDown.Image = CType(resources.GetObject("picXDown.Image"), System.Drawing.Image)
        Me.picXDown.Location = New System.Drawing.Point(32, 700)
        Me.picXDown.Name = "picXDown"
        Me.picXDown.Size = New System.Drawing.Size(26, 27)
        Me.picXDown.TabIndex = 234
        Me.picXDown.TabStop = False
        '
        'picYDown
        '
        Me.picYDown.Image = CType(resources.GetObject("picYDown.Image"), System.Drawing.Image)
        Me.picYDown.Location = New System.Drawing.Point(32, 724)
        Me.picYDown.Name = "picYDown"
        Me.picYDown.Size = New System.Drawing.Size(26, 27)
        Me.picYDown.TabIndex = 235
        Me.picYDown.TabStop = False
        '
        'timerTrackTime
        '
        Me.timerTrackTime.Interval = 1000
        '
        'timerTrackInfo
        '
        Me.timerTrackInfo.Interval = 4000
        '
        'ttTrackInfo
        '
        Me.ttTrackInfo.AutomaticDelay = 2000
        Me.ttTrackInfo.AutoPopDelay = 2000
        Me.ttTrackInfo.InitialDelay = 2000
        Me.ttTrackInfo.ReshowDelay = 2000
        '
        'pnlMiniMode
        '
        Me.pnlMiniMode.BackgroundImage = CType(resources.GetObject("pnlMiniMode.BackgroundImage"), System.Drawing.Image)
        Me.pnlMiniMode.Controls.Add(Me.picVol100Off)
        Me.pnlMiniMode.Controls.Add(Me.picVol20Off)
        Me.pnlMiniMode.Controls.Add(Me.picVol40Off)
        Me.pnlMiniMode.Controls.Add(Me.picVol60Off)
        Me.pnlMiniMode.Controls.Add(Me.picVol80Off)
        Me.pnlMiniMode.Controls.Add(Me.lblAlbumName)
        Me.pnlMiniMode.Controls.Add(Me.lblTrackTimeMini)
        Me.pnlMiniMode.Controls.Add(Me.picCloseMiniDown)
        Me.pnlMiniMode.Controls.Add(Me.lblTrackName)
        Me.pnlMiniMode.Controls.Add(Me.picCloseMini)
        Me.pnlMiniMode.Controls.Add(Me.picPlaylistUp)
        Me.pnlMiniMode.Controls.Add(Me.picStopUp)
        Me.pnlMiniMode.Controls.Add(Me.picPlaylistDown)
        Me.pnlMiniMode.Controls.Add(Me.picStopDown)
        Me.pnlMiniMode.Controls.Add(Me.picSwitchBack)
        Me.pnlMiniMode.Controls.Add(Me.picSwitchBackDown)
        Me.pnlMiniMode.Controls.Add(Me.picVol100)
        Me.pnlMiniMode.Controls.Add(Me.picVol80)
        Me.pnlMiniMode.Controls.Add(Me.picVol60)
        Me.pnlMiniMode.Controls.Add(Me.picVol40)
        Me.pnlMiniMode.Controls.Add(Me.picVol20)
        Me.pnlMiniMode.Controls.Add(Me.picPlayUp)
        Me.pnlMiniMode.Controls.Add(Me.picPauseDown)
        Me.pnlMiniMode.Controls.Add(Me.picPlayDown)
        Me.pnlMiniMode.Controls.Add(Me.picPauseUp)
        Me.pnlMiniMode.Controls.Add(Me.picNextUp)
        Me.pnlMiniMode.Controls.Add(Me.picNextDown)
        Me.pnlMiniMode.Controls.Add(Me.picNextDisabled)
        Me.pnlMiniMode.Controls.Add(Me.picPrevUp)
        Me.pnlMiniMode.Controls.Add(Me.picPrevDisabled)
        Me.pnlMiniMode.Controls.Add(Me.picPrevDown)
        Me.pnlMiniMode.Location = New System.Drawing.Point(328, 8)
        Me.pnlMiniMode.Name = "pnlMiniMode"
        Me.pnlMiniMode.Size = New System.Drawing.Size(MINI_MODE_WIDTH, MINI_MODE_HEIGHT)
        Me.pnlMiniMode.TabIndex = 247
        '
        'picVol100Off
        '
        Me.picVol100Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picVol100Off.BackgroundImage = CType(resources.GetObject("picVol100Off.BackgroundImage"), System.Drawing.Image)
        Me.picVol100Off.Location = New System.Drawing.Point(45, 19)
        Me.picVol100Off.Name = "picVol100Off"
        Me.picVol100Off.Size = New System.Drawing.Size(7, 23)
        Me.picVol100Off.TabIndex = 270
        Me.picVol100Off.TabStop = False
        '
        'picVol20Off
        '
        Me.picVol20Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picVol20Off.BackgroundImage = CType(resources.GetObject("picVol20Off.BackgroundImage"), System.Drawing.Image)
        Me.picVol20Off.Location = New System.Drawing.Point(18, 35)
        Me.picVol20Off.Name = "picVol20Off"
        Me.picVol20Off.Size = New System.Drawing.Size(6, 7)
        Me.picVol20Off.TabIndex = 274
        Me.picVol20Off.TabStop = False
        '
        'picVol40Off
        '
        Me.picVol40Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picVol40Off.BackgroundImage = CType(resources.GetObject("picVol40Off.BackgroundImage"), System.Drawing.Image)
        Me.picVol40Off.Location = New System.Drawing.Point(24, 31)
        Me.picVol40Off.Name = "picVol40Off"
        Me.picVol40Off.Size = New System.Drawing.Size(6, 10)
        Me.picVol40Off.TabIndex = 273
        Me.picVol40Off.TabStop = False
        '
        'picVol60Off
        '
        Me.picVol60Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picVol60Off.BackgroundImage = CType(resources.GetObject("picVol60Off.BackgroundImage"), System.Drawing.Image)
        Me.picVol60Off.Location = New System.Drawing.Point(31, 29)
        Me.picVol60Off.Name = "picVol60Off"
        Me.picVol60Off.Size = New System.Drawing.Size(6, 13)
        Me.picVol60Off.TabIndex = 272
        Me.picVol60Off.TabStop = False
        '
        'picVol80Off
        '
        Me.picVol80Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picVol80Off.BackgroundImage = CType(resources.GetObject("picVol80Off.BackgroundImage"), System.Drawing.Image)
        Me.picVol80Off.Location = New System.Drawing.Point(38, 24)
        Me.picVol80Off.Name = "picVol80Off"
        Me.picVol80Off.Size = New System.Drawing.Size(6, 18)
        Me.picVol80Off.TabIndex = 271
        Me.picVol80Off.TabStop = False
        '
        'lblAlbumName
        '
        Me.lblAlbumName.BackColor = System.Drawing.Color.Transparent
        Me.lblAlbumName.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlbumName.ForeColor = System.Drawing.Color.White
        Me.lblAlbumName.Location = New System.Drawing.Point(72, 13)
        Me.lblAlbumName.Name = "lblAlbumName"
        Me.lblAlbumName.Size = New System.Drawing.Size(336, 12)
        Me.lblAlbumName.TabIndex = 259
        Me.lblAlbumName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTrackTimeMini
        '
        Me.lblTrackTimeMini.BackColor = System.Drawing.Color.Transparent
        Me.lblTrackTimeMini.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrackTimeMini.ForeColor = System.Drawing.Color.White
        Me.lblTrackTimeMini.Location = New System.Drawing.Point(373, 27)
        Me.lblTrackTimeMini.Name = "lblTrackTimeMini"
        Me.lblTrackTimeMini.Size = New System.Drawing.Size(40, 16)
        Me.lblTrackTimeMini.TabIndex = 258
        Me.lblTrackTimeMini.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picCloseMiniDown
        '
        Me.picCloseMiniDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picCloseMiniDown.BackgroundImage = CType(resources.GetObject("picCloseMiniDown.BackgroundImage"), System.Drawing.Image)
        Me.picCloseMiniDown.Location = New System.Drawing.Point(430, 10)
        Me.picCloseMiniDown.Name = "picCloseMiniDown"
        Me.picCloseMiniDown.Size = New System.Drawing.Size(17, 15)
        Me.picCloseMiniDown.TabIndex = 19
        Me.picCloseMiniDown.TabStop = False
        '
        'lblTrackName
        '
        Me.lblTrackName.BackColor = System.Drawing.Color.Transparent
        Me.lblTrackName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrackName.ForeColor = System.Drawing.Color.White
        Me.lblTrackName.Location = New System.Drawing.Point(76, 27)
        Me.lblTrackName.Name = "lblTrackName"
        Me.lblTrackName.Size = New System.Drawing.Size(284, 14)
        Me.lblTrackName.TabIndex = 257
        Me.lblTrackName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picStopUp
        '
        Me.picStopUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picStopUp.BackgroundImage = CType(resources.GetObject("picStopUp.BackgroundImage"), System.Drawing.Image)
        Me.picStopUp.Location = New System.Drawing.Point(266, 45)
        Me.picStopUp.Name = "picStopUp"
        Me.picStopUp.Size = New System.Drawing.Size(36, 26)
        Me.picStopUp.TabIndex = 10
        Me.picStopUp.TabStop = False
        '
        'picPlaylistDown
        '
        Me.picPlaylistDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picPlaylistDown.BackgroundImage = CType(resources.GetObject("picPlaylistDown.BackgroundImage"), System.Drawing.Image)
        Me.picPlaylistDown.Location = New System.Drawing.Point(215, 45)
        Me.picPlaylistDown.Name = "picPlaylistDown"
        Me.picPlaylistDown.Size = New System.Drawing.Size(31, 26)
        Me.picPlaylistDown.TabIndex = 16
        Me.picPlaylistDown.TabStop = False
        '
        'picStopDown
        '
        Me.picStopDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picStopDown.BackgroundImage = CType(resources.GetObject("picStopDown.BackgroundImage"), System.Drawing.Image)
        Me.picStopDown.Location = New System.Drawing.Point(266, 45)
        Me.picStopDown.Name = "picStopDown"
        Me.picStopDown.Size = New System.Drawing.Size(37, 26)
        Me.picStopDown.TabIndex = 5
        Me.picStopDown.TabStop = False
        '
        'picSwitchBackDown
        '
        Me.picSwitchBackDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picSwitchBackDown.BackgroundImage = CType(resources.GetObject("picSwitchBackDown.BackgroundImage"), System.Drawing.Image)
        Me.picSwitchBackDown.Location = New System.Drawing.Point(425, 33)
        Me.picSwitchBackDown.Name = "picSwitchBackDown"
        Me.picSwitchBackDown.Size = New System.Drawing.Size(26, 19)
        Me.picSwitchBackDown.TabIndex = 20
        Me.picSwitchBackDown.TabStop = False
        '
        'picVol100
        '
        Me.picVol100.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picVol100.BackgroundImage = CType(resources.GetObject("picVol100.BackgroundImage"), System.Drawing.Image)
        Me.picVol100.Location = New System.Drawing.Point(44, 17)
        Me.picVol100.Name = "picVol100"
        Me.picVol100.Size = New System.Drawing.Size(9, 25)
        Me.picVol100.TabIndex = 261
        Me.picVol100.TabStop = False
        '
        'picVol80
        '
        Me.picVol80.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picVol80.BackgroundImage = CType(resources.GetObject("picVol80.BackgroundImage"), System.Drawing.Image)
        Me.picVol80.Location = New System.Drawing.Point(37, 17)
        Me.picVol80.Name = "picVol80"
        Me.picVol80.Size = New System.Drawing.Size(8, 25)
        Me.picVol80.TabIndex = 263
        Me.picVol80.TabStop = False
        '
        'picVol60
        '
        Me.picVol60.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picVol60.BackgroundImage = CType(resources.GetObject("picVol60.BackgroundImage"), System.Drawing.Image)
        Me.picVol60.Location = New System.Drawing.Point(30, 17)
        Me.picVol60.Name = "picVol60"
        Me.picVol60.Size = New System.Drawing.Size(7, 25)
        Me.picVol60.TabIndex = 265
        Me.picVol60.TabStop = False
        '
        'picVol40
        '
        Me.picVol40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picVol40.BackgroundImage = CType(resources.GetObject("picVol40.BackgroundImage"), System.Drawing.Image)
        Me.picVol40.Location = New System.Drawing.Point(24, 17)
        Me.picVol40.Name = "picVol40"
        Me.picVol40.Size = New System.Drawing.Size(6, 25)
        Me.picVol40.TabIndex = 268
        Me.picVol40.TabStop = False
        '
        'picVol20
        '
        Me.picVol20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picVol20.BackgroundImage = CType(resources.GetObject("picVol20.BackgroundImage"), System.Drawing.Image)
        Me.picVol20.Location = New System.Drawing.Point(18, 17)
        Me.picVol20.Name = "picVol20"
        Me.picVol20.Size = New System.Drawing.Size(6, 25)
        Me.picVol20.TabIndex = 269
        Me.picVol20.TabStop = False
        '
        'picPlayUp
        '
        Me.picPlayUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picPlayUp.BackgroundImage = CType(resources.GetObject("picPlayUp.BackgroundImage"), System.Drawing.Image)
        Me.picPlayUp.Location = New System.Drawing.Point(156, 45)
        Me.picPlayUp.Name = "picPlayUp"
        Me.picPlayUp.Size = New System.Drawing.Size(39, 26)
        Me.picPlayUp.TabIndex = 11
        Me.picPlayUp.TabStop = False
        '
        'picPauseDown
        '
        Me.picPauseDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picPauseDown.BackgroundImage = CType(resources.GetObject("picPauseDown.BackgroundImage"), System.Drawing.Image)
        Me.picPauseDown.Location = New System.Drawing.Point(158, 45)
        Me.picPauseDown.Name = "picPauseDown"
        Me.picPauseDown.Size = New System.Drawing.Size(36, 26)
        Me.picPauseDown.TabIndex = 3
        Me.picPauseDown.TabStop = False
        '
        'picPlayDown
        '
        Me.picPlayDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picPlayDown.BackgroundImage = CType(resources.GetObject("picPlayDown.BackgroundImage"), System.Drawing.Image)
        Me.picPlayDown.Location = New System.Drawing.Point(157, 45)
        Me.picPlayDown.Name = "picPlayDown"
        Me.picPlayDown.Size = New System.Drawing.Size(37, 26)
        Me.picPlayDown.TabIndex = 4
        Me.picPlayDown.TabStop = False
        '
        'picPauseUp
        '
        Me.picPauseUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picPauseUp.BackgroundImage = CType(resources.GetObject("picPauseUp.BackgroundImage"), System.Drawing.Image)
        Me.picPauseUp.Location = New System.Drawing.Point(157, 45)
        Me.picPauseUp.Name = "picPauseUp"
        Me.picPauseUp.Size = New System.Drawing.Size(38, 26)
        Me.picPauseUp.TabIndex = 2
        Me.picPauseUp.TabStop = False
        '
        'picNextUp
        '
        Me.picNextUp.BackColor = System.Drawing.Color.Transparent
        Me.picNextUp.BackgroundImage = CType(resources.GetObject("picNextUp.BackgroundImage"), System.Drawing.Image)
        Me.picNextUp.Location = New System.Drawing.Point(308, 45)
        Me.picNextUp.Name = "picNextUp"
        Me.picNextUp.Size = New System.Drawing.Size(37, 26)
        Me.picNextUp.TabIndex = 8
        Me.picNextUp.TabStop = False
        '
        'picNextDown
        '
        Me.picNextDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picNextDown.BackgroundImage = CType(resources.GetObject("picNextDown.BackgroundImage"), System.Drawing.Image)
        Me.picNextDown.Location = New System.Drawing.Point(312, 45)
        Me.picNextDown.Name = "picNextDown"
        Me.picNextDown.Size = New System.Drawing.Size(33, 26)
        Me.picNextDown.TabIndex = 7
        Me.picNextDown.TabStop = False
        '
        'picNextDisabled
        '
        Me.picNextDisabled.BackColor = System.Drawing.Color.Transparent
        Me.picNextDisabled.BackgroundImage = CType(resources.GetObject("picNextDisabled.BackgroundImage"), System.Drawing.Image)
        Me.picNextDisabled.Location = New System.Drawing.Point(313, 45)
        Me.picNextDisabled.Name = "picNextDisabled"
        Me.picNextDisabled.Size = New System.Drawing.Size(33, 26)
        Me.picNextDisabled.TabIndex = 14
        Me.picNextDisabled.TabStop = False
        '
        'picPrevUp
        '
        Me.picPrevUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picPrevUp.BackgroundImage = CType(resources.GetObject("picPrevUp.BackgroundImage"), System.Drawing.Image)
        Me.picPrevUp.Location = New System.Drawing.Point(116, 45)
        Me.picPrevUp.Name = "picPrevUp"
        Me.picPrevUp.Size = New System.Drawing.Size(33, 26)
        Me.picPrevUp.TabIndex = 9
        Me.picPrevUp.TabStop = False
        '
        'picPrevDisabled
        '
        Me.picPrevDisabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picPrevDisabled.BackgroundImage = CType(resources.GetObject("picPrevDisabled.BackgroundImage"), System.Drawing.Image)
        Me.picPrevDisabled.Location = New System.Drawing.Point(116, 45)
        Me.picPrevDisabled.Name = "picPrevDisabled"
        Me.picPrevDisabled.Size = New System.Drawing.Size(33, 26)
        Me.picPrevDisabled.TabIndex = 15
        Me.picPrevDisabled.TabStop = False
        '
        'picPrevDown
        '
        Me.picPrevDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picPrevDown.BackgroundImage = CType(resources.GetObject("picPrevDown.BackgroundImage"), System.Drawing.Image)
        Me.picPrevDown.Location = New System.Drawing.Point(116, 45)
        Me.picPrevDown.Name = "picPrevDown"
        Me.picPrevDown.Size = New System.Drawing.Size(32, 26)
        Me.picPrevDown.TabIndex = 6
        Me.picPrevDown.TabStop = False
        '
        'timerScroll
        '
        Me.timerScroll.Interval = 400
        '
        'picMiniHeaderScroll
        '
        Me.picMiniHeaderScroll.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.picMiniHeaderScroll.BackgroundImage = CType(resources.GetObject("picMiniHeaderScroll.BackgroundImage"), System.Drawing.Image)
        Me.picMiniHeaderScroll.Location = New System.Drawing.Point(832, 48)
        Me.picMiniHeaderScroll.Name = "picMiniHeaderScroll"
        Me.picMiniHeaderScroll.Size = New System.Drawing.Size(469, 19)
        Me.picMiniHeaderScroll.TabIndex = 251
        Me.picMiniHeaderScroll.TabStop = False
        Me.picMiniHeaderScroll.Visible = False
        '
        'picMiniHeader
        '
        Me.picMiniHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.picMiniHeader.BackgroundImage = CType(resources.GetObject("picMiniHeader.BackgroundImage"), System.Drawing.Image)
        Me.picMiniHeader.Location = New System.Drawing.Point(824, 88)
        Me.picMiniHeader.Name = "picMiniHeader"
        Me.picMiniHeader.Size = New System.Drawing.Size(486, 19)
        Me.picMiniHeader.TabIndex = 252
        Me.picMiniHeader.TabStop = False
        Me.picMiniHeader.Visible = False
        '
        'picFooter
        '
        Me.picFooter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.picFooter.BackgroundImage = CType(resources.GetObject("picFooter.BackgroundImage"), System.Drawing.Image)
        Me.picFooter.Location = New System.Drawing.Point(824, 64)
        Me.picFooter.Name = "picFooter"
        Me.picFooter.Size = New System.Drawing.Size(486, 16)
        Me.picFooter.TabIndex = 253
        Me.picFooter.TabStop = False
        Me.picFooter.Visible = False
        '
        'pnlPlayer
        '
        Me.pnlPlayer.BackgroundImage = CType(resources.GetObject("pnlPlayer.BackgroundImage"), System.Drawing.Image)
        Me.pnlPlayer.Controls.Add(Me.picNormalVol100Off)
        Me.pnlPlayer.Controls.Add(Me.picNormalVol20Off)
        Me.pnlPlayer.Controls.Add(Me.picNormalVol40Off)
        Me.pnlPlayer.Controls.Add(Me.picNormalVol60Off)
        Me.pnlPlayer.Controls.Add(Me.picNormalVol80Off)
        Me.pnlPlayer.Controls.Add(Me.picNormalVol100On)
        Me.pnlPlayer.Controls.Add(Me.picNormalVol80On)
        Me.pnlPlayer.Controls.Add(Me.picNormalVol60On)
        Me.pnlPlayer.Controls.Add(Me.picNormalVol40On)
        Me.pnlPlayer.Controls.Add(Me.picNormalVol20On)
        Me.pnlPlayer.Controls.Add(Me.picProgressPeek)
        Me.pnlPlayer.Controls.Add(Me.picNormalNextDisabled)
        Me.pnlPlayer.Controls.Add(Me.picNormalStopUp)
        Me.pnlPlayer.Controls.Add(Me.picNormalPrevDisabled)
        Me.pnlPlayer.Controls.Add(Me.lblNormalTrackTime)
        Me.pnlPlayer.Controls.Add(Me.lblNormalTrackName)
        Me.pnlPlayer.Controls.Add(Me.lblNormalAlbumName)
        Me.pnlPlayer.Controls.Add(Me.picNormalPlayUp)
        Me.pnlPlayer.Controls.Add(Me.picNormalPlayDown)
        Me.pnlPlayer.Controls.Add(Me.picNormalPauseDown)
        Me.pnlPlayer.Controls.Add(Me.picNormalPauseUp)
        Me.pnlPlayer.Controls.Add(Me.picNormalStopDown)
        Me.pnlPlayer.Controls.Add(Me.picProgress)
        Me.pnlPlayer.Controls.Add(Me.picNormalPrevUp)
        Me.pnlPlayer.Controls.Add(Me.picNormalPrevDown)
        Me.pnlPlayer.Controls.Add(Me.picNormalNextUp)
        Me.pnlPlayer.Controls.Add(Me.picNormalNextDown)
        Me.pnlPlayer.Controls.Add(Me.PictureBox6)
        Me.pnlPlayer.Location = New System.Drawing.Point(688, 711)
        Me.pnlPlayer.Name = "pnlPlayer"
        Me.pnlPlayer.Size = New System.Drawing.Size(578, 107)
        Me.pnlPlayer.TabIndex = 254
        '
        'picNormalVol100Off
        '
        Me.picNormalVol100Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picNormalVol100Off.BackgroundImage = CType(resources.GetObject("picNormalVol100Off.BackgroundImage"), System.Drawing.Image)
        Me.picNormalVol100Off.Location = New System.Drawing.Point(53, 37)
        Me.picNormalVol100Off.Name = "picNormalVol100Off"
        Me.picNormalVol100Off.Size = New System.Drawing.Size(7, 23)
        Me.picNormalVol100Off.TabIndex = 309
        Me.picNormalVol100Off.TabStop = False
        '
        'picNormalVol20Off
        '
        Me.picNormalVol20Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picNormalVol20Off.BackgroundImage = CType(resources.GetObject("picNormalVol20Off.BackgroundImage"), System.Drawing.Image)
        Me.picNormalVol20Off.Location = New System.Drawing.Point(25, 52)
        Me.picNormalVol20Off.Name = "picNormalVol20Off"
        Me.picNormalVol20Off.Size = New System.Drawing.Size(6, 7)
        Me.picNormalVol20Off.TabIndex = 313
        Me.picNormalVol20Off.TabStop = False
        '
        'picNormalVol40Off
        '
        Me.picNormalVol40Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picNormalVol40Off.BackgroundImage = CType(resources.GetObject("picNormalVol40Off.BackgroundImage"), System.Drawing.Image)
        Me.picNormalVol40Off.Location = New System.Drawing.Point(31, 49)
        Me.picNormalVol40Off.Name = "picNormalVol40Off"
        Me.picNormalVol40Off.Size = New System.Drawing.Size(6, 10)
        Me.picNormalVol40Off.TabIndex = 312
        Me.picNormalVol40Off.TabStop = False
        '
        'picNormalVol60Off
        '
        Me.picNormalVol60Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picNormalVol60Off.BackgroundImage = CType(resources.GetObject("picNormalVol60Off.BackgroundImage"), System.Drawing.Image)
        Me.picNormalVol60Off.Location = New System.Drawing.Point(38, 47)
        Me.picNormalVol60Off.Name = "picNormalVol60Off"
        Me.picNormalVol60Off.Size = New System.Drawing.Size(6, 13)
        Me.picNormalVol60Off.TabIndex = 311
        Me.picNormalVol60Off.TabStop = False
        '
        'picNormalVol80Off
        '
        Me.picNormalVol80Off.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picNormalVol80Off.BackgroundImage = CType(resources.GetObject("picNormalVol80Off.BackgroundImage"), System.Drawing.Image)
        Me.picNormalVol80Off.Location = New System.Drawing.Point(46, 42)
        Me.picNormalVol80Off.Name = "picNormalVol80Off"
        Me.picNormalVol80Off.Size = New System.Drawing.Size(6, 18)
        Me.picNormalVol80Off.TabIndex = 310
        Me.picNormalVol80Off.TabStop = False
        '
        'picNormalVol100On
        '
        Me.picNormalVol100On.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picNormalVol100On.BackgroundImage = CType(resources.GetObject("picNormalVol100On.BackgroundImage"), System.Drawing.Image)
        Me.picNormalVol100On.Location = New System.Drawing.Point(52, 35)
        Me.picNormalVol100On.Name = "picNormalVol100On"
        Me.picNormalVol100On.Size = New System.Drawing.Size(9, 25)
        Me.picNormalVol100On.TabIndex = 304
        Me.picNormalVol100On.TabStop = False
        '
        'picNormalVol80On
        '
        Me.picNormalVol80On.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picNormalVol80On.BackgroundImage = CType(resources.GetObject("picNormalVol80On.BackgroundImage"), System.Drawing.Image)
        Me.picNormalVol80On.Location = New System.Drawing.Point(45, 35)
        Me.picNormalVol80On.Name = "picNormalVol80On"
        Me.picNormalVol80On.Size = New System.Drawing.Size(8, 25)
        Me.picNormalVol80On.TabIndex = 305
        Me.picNormalVol80On.TabStop = False
        '
        'picNormalVol60On
        '
        Me.picNormalVol60On.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picNormalVol60On.BackgroundImage = CType(resources.GetObject("picNormalVol60On.BackgroundImage"), System.Drawing.Image)
        Me.picNormalVol60On.Location = New System.Drawing.Point(37, 35)
        Me.picNormalVol60On.Name = "picNormalVol60On"
        Me.picNormalVol60On.Size = New System.Drawing.Size(7, 25)
        Me.picNormalVol60On.TabIndex = 306
        Me.picNormalVol60On.TabStop = False
        '
        'picNormalVol40On
        '
        Me.picNormalVol40On.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picNormalVol40On.BackgroundImage = CType(resources.GetObject("picNormalVol40On.BackgroundImage"), System.Drawing.Image)
        Me.picNormalVol40On.Location = New System.Drawing.Point(31, 35)
        Me.picNormalVol40On.Name = "picNormalVol40On"
        Me.picNormalVol40On.Size = New System.Drawing.Size(6, 25)
        Me.picNormalVol40On.TabIndex = 307
        Me.picNormalVol40On.TabStop = False
        '
        'picNormalVol20On
        '
        Me.picNormalVol20On.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.picNormalVol20On.BackgroundImage = CType(resources.GetObject("picNormalVol20On.BackgroundImage"), System.Drawing.Image)
        Me.picNormalVol20On.Location = New System.Drawing.Point(25, 35)
        Me.picNormalVol20On.Name = "picNormalVol20On"
        Me.picNormalVol20On.Size = New System.Drawing.Size(6, 25)
        Me.picNormalVol20On.TabIndex = 308
        Me.picNormalVol20On.TabStop = False
        '
        'lblNormalTrackTime
        '
        Me.lblNormalTrackTime.BackColor = System.Drawing.Color.Transparent
        Me.lblNormalTrackTime.ForeColor = System.Drawing.Color.White
        Me.lblNormalTrackTime.Location = New System.Drawing.Point(516, 46)
        Me.lblNormalTrackTime.Name = "lblNormalTrackTime"
        Me.lblNormalTrackTime.Size = New System.Drawing.Size(32, 16)
        Me.lblNormalTrackTime.TabIndex = 288
        Me.lblNormalTrackTime.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNormalTrackName
        '
        Me.lblNormalTrackName.BackColor = System.Drawing.Color.Transparent
        Me.lblNormalTrackName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNormalTrackName.ForeColor = System.Drawing.Color.White
        Me.lblNormalTrackName.Location = New System.Drawing.Point(92, 46)
        Me.lblNormalTrackName.Name = "lblNormalTrackName"
        Me.lblNormalTrackName.Size = New System.Drawing.Size(396, 14)
        Me.lblNormalTrackName.TabIndex = 287
        '
        'lblNormalAlbumName
        '
        Me.lblNormalAlbumName.BackColor = System.Drawing.Color.Transparent
        Me.lblNormalAlbumName.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNormalAlbumName.ForeColor = System.Drawing.Color.White
        Me.lblNormalAlbumName.Location = New System.Drawing.Point(80, 32)
        Me.lblNormalAlbumName.Name = "lblNormalAlbumName"
        Me.lblNormalAlbumName.Size = New System.Drawing.Size(456, 10)
        Me.lblNormalAlbumName.TabIndex = 286
        Me.lblNormalAlbumName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(560, 4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(9, 20)
        Me.PictureBox6.TabIndex = 268
        Me.PictureBox6.TabStop = False
        '
        'timerProgress
        '
        Me.timerProgress.Interval = 50
        '
        'TreeView1
        '
        Me.TreeView1.BackColor = System.Drawing.Color.SteelBlue
        Me.TreeView1.ForeColor = System.Drawing.Color.White
        Me.TreeView1.ImageIndex = -1
        Me.TreeView1.Location = New System.Drawing.Point(72, 126)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.SelectedImageIndex = -1
        Me.TreeView1.Size = New System.Drawing.Size(280, 644)
        Me.TreeView1.TabIndex = 268
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.SteelBlue
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(128, 424)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 32)
        Me.Label1.TabIndex = 269
        Me.Label1.Text = "LOADING........."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.Color.SteelBlue
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListView1.ForeColor = System.Drawing.Color.White
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListView1.Location = New System.Drawing.Point(362, 126)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(320, 380)
        Me.ListView1.SmallImageList = Me.imglstIcons
        Me.ListView1.TabIndex = 270
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "header"
        Me.ColumnHeader1.Width = 310
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.SteelBlue
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox8.Location = New System.Drawing.Point(418, 586)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(208, 184)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 271
        Me.PictureBox8.TabStop = False
        '
        'fMediaBox
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScale = False
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1288, 840)
        Me.Controls.Add(Me.picVideoOffUp)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.picRandomOffUp)
        Me.Controls.Add(Me.picRandomOffDown)
        Me.Controls.Add(Me.picRepeatOffUp)
        Me.Controls.Add(Me.picRepeatOnDown)
        Me.Controls.Add(Me.picMoveUpUp)
        Me.Controls.Add(Me.picRandomOnUp)
        Me.Controls.Add(Me.picRandomOnDown)
        Me.Controls.Add(Me.picRepeatOnUp)
        Me.Controls.Add(Me.pnlPlayer)
        Me.Controls.Add(Me.picFooter)
        Me.Controls.Add(Me.picMiniHeader)
        Me.Controls.Add(Me.picMiniHeaderScroll)
        Me.Controls.Add(Me.picMinimodeUp)
        Me.Controls.Add(Me.picMinimodeDown)
        Me.Controls.Add(Me.pnlMiniMode)
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Controls.Add(Me.lvwPlaylist)
        Me.Controls.Add(Me.picZ)
        Me.Controls.Add(Me.picY)
        Me.Controls.Add(Me.picX)
        Me.Controls.Add(Me.picW)
        Me.Controls.Add(Me.picV)
        Me.Controls.Add(Me.picU)
        Me.Controls.Add(Me.picT)
        Me.Controls.Add(Me.picS)
        Me.Controls.Add(Me.picR)
        Me.Controls.Add(Me.picQ)
        Me.Controls.Add(Me.picP)
        Me.Controls.Add(Me.picO)
        Me.Controls.Add(Me.picN)
        Me.Controls.Add(Me.picM)
        Me.Controls.Add(Me.picL)
        Me.Controls.Add(Me.picK)
        Me.Controls.Add(Me.picJ)
        Me.Controls.Add(Me.picI)
        Me.Controls.Add(Me.picH)
        Me.Controls.Add(Me.picG)
        Me.Controls.Add(Me.picF)
        Me.Controls.Add(Me.picE)
        Me.Controls.Add(Me.picD)
        Me.Controls.Add(Me.picC)
        Me.Controls.Add(Me.picB)
        Me.Controls.Add(Me.picA)
        Me.Controls.Add(Me.picHash)
        Me.Controls.Add(Me.picZDown)
        Me.Controls.Add(Me.picHashDown)
        Me.Controls.Add(Me.picADown)
        Me.Controls.Add(Me.picBDown)
        Me.Controls.Add(Me.picCDown)
        Me.Controls.Add(Me.picDDown)
        Me.Controls.Add(Me.picEDown)
        Me.Controls.Add(Me.picFDown)
        Me.Controls.Add(Me.picGDown)
        Me.Controls.Add(Me.picHDown)
        Me.Controls.Add(Me.picIDown)
        Me.Controls.Add(Me.picJDown)
        Me.Controls.Add(Me.picKDown)
        Me.Controls.Add(Me.picLDown)
        Me.Controls.Add(Me.picMDown)
        Me.Controls.Add(Me.picNDown)
        Me.Controls.Add(Me.picODown)
        Me.Controls.Add(Me.picPDown)
        Me.Controls.Add(Me.picQDown)
        Me.Controls.Add(Me.picRDown)
        Me.Controls.Add(Me.picSDown)
        Me.Controls.Add(Me.picTDown)
        Me.Controls.Add(Me.picUDown)
        Me.Controls.Add(Me.picVDown)
        Me.Controls.Add(Me.picWDown)
        Me.Controls.Add(Me.picXDown)
        Me.Controls.Add(Me.picYDown)
        Me.Controls.Add(Me.picAbout)
        Me.Controls.Add(Me.picQuickSearch)
        Me.Controls.Add(Me.picMoveDownUp)
        Me.Controls.Add(Me.picLoadPlaylistUp)
        Me.Controls.Add(Me.picSavePlaylistUp)
        Me.Controls.Add(Me.picSettings)
        Me.Controls.Add(Me.picMinimiseAll)
        Me.Controls.Add(Me.picMoveUpDown)
        Me.Controls.Add(Me.picCurrentTrack)
        Me.Controls.Add(Me.picNextTrack)
        Me.Controls.Add(Me.picAddToPlaylistUp)
        Me.Controls.Add(Me.picAddToPlaylistDown)
        Me.Controls.Add(Me.picRemoveAllUp)
        Me.Controls.Add(Me.picRemoveSelectedUp)
        Me.Controls.Add(Me.picCurrentCover)
        Me.Controls.Add(Me.picNextCover)
        Me.Controls.Add(Me.lvwTracks)
        Me.Controls.Add(Me.picAlbumCover)
        Me.Controls.Add(Me.treeAlbums)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.picMinimiseAllDown)
        Me.Controls.Add(Me.picClose)
        Me.Controls.Add(Me.picCloseDown)
        Me.Controls.Add(Me.picSettingsDown)
        Me.Controls.Add(Me.picRemoveAllDown)
        Me.Controls.Add(Me.picRemoveSelectedDown)
        Me.Controls.Add(Me.picMaximiseDown)
        Me.Controls.Add(Me.picMinimiseDown)
        Me.Controls.Add(Me.picQuickSearchDown)
        Me.Controls.Add(Me.picAboutDown)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.picMoveDownDown)
        Me.Controls.Add(Me.picSavePlaylistDown)
        Me.Controls.Add(Me.picLoadPlaylistDown)
        Me.Controls.Add(Me.picVideoOffDown)
        Me.Controls.Add(Me.picVideoOnUp)
        Me.Controls.Add(Me.picRepeatOffDown)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.PictureBox8)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fMediaBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Veldatra Mediabox"
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMiniMode.ResumeLayout(False)
        Me.pnlPlayer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
