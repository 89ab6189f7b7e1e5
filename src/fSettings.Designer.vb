<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtMP3Path As System.Windows.Forms.TextBox
    Friend WithEvents txtPlaylistPath As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnSaveExit As System.Windows.Forms.Button
    Friend WithEvents btnSaveExitDown As System.Windows.Forms.Button
    Friend WithEvents btnCancelDown As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnMP3Path As System.Windows.Forms.Button
    Friend WithEvents btnPlaylistPath As System.Windows.Forms.Button
    Friend WithEvents sfdMP3Path As System.Windows.Forms.SaveFileDialog
    Friend WithEvents sfdPlaylistPath As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents txtAudioFileTypes As System.Windows.Forms.TextBox
    Friend WithEvents txtVideoFileTypes As System.Windows.Forms.TextBox
    Friend WithEvents btnExitUp As System.Windows.Forms.Button
    Friend WithEvents btnExitDown As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(fSettings))
        Me.txtMP3Path = New System.Windows.Forms.TextBox()
        Me.txtPlaylistPath = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btnSaveExit = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSaveExitDown = New System.Windows.Forms.Button()
        Me.btnCancelDown = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnMP3Path = New System.Windows.Forms.Button()
        Me.btnPlaylistPath = New System.Windows.Forms.Button()
        Me.sfdMP3Path = New System.Windows.Forms.SaveFileDialog()
        Me.sfdPlaylistPath = New System.Windows.Forms.SaveFileDialog()
        Me.txtAudioFileTypes = New System.Windows.Forms.TextBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.txtVideoFileTypes = New System.Windows.Forms.TextBox()
        Me.btnExitUp = New System.Windows.Forms.Button()
        Me.btnExitDown = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtMP3Path
        '
        Me.txtMP3Path.BackColor = System.Drawing.Color.SteelBlue
        Me.txtMP3Path.ForeColor = System.Drawing.Color.White
        Me.txtMP3Path.Location = New System.Drawing.Point(43, 74)
        Me.txtMP3Path.Name = "txtMP3Path"
        Me.txtMP3Path.ReadOnly = True
        Me.txtMP3Path.Size = New System.Drawing.Size(253, 20)
        Me.txtMP3Path.TabIndex = 1
        Me.txtMP3Path.Text = ""
        '
        'txtPlaylistPath
        '
        Me.txtPlaylistPath.BackColor = System.Drawing.Color.SteelBlue
        Me.txtPlaylistPath.ForeColor = System.Drawing.Color.White
        Me.txtPlaylistPath.Location = New System.Drawing.Point(43, 126)
        Me.txtPlaylistPath.Name = "txtPlaylistPath"
        Me.txtPlaylistPath.ReadOnly = True
        Me.txtPlaylistPath.Size = New System.Drawing.Size(252, 20)
        Me.txtPlaylistPath.TabIndex = 3
        Me.txtPlaylistPath.Text = ""
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(38, 50)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 23)
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(40, 101)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(141, 24)
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        '
        'btnSaveExit
        '
        Me.btnSaveExit.BackColor = System.Drawing.Color.Transparent
        Me.btnSaveExit.BackgroundImage = CType(resources.GetObject("btnSaveExit.BackgroundImage"), System.Drawing.Image)
        Me.btnSaveExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveExit.ForeColor = System.Drawing.Color.Transparent
        Me.btnSaveExit.Location = New System.Drawing.Point(92, 312)
        Me.btnSaveExit.Name = "btnSaveExit"
        Me.btnSaveExit.Size = New System.Drawing.Size(197, 36)
        Me.btnSaveExit.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnSaveExitDown
        '
        Me.btnSaveExitDown.BackColor = System.Drawing.Color.Transparent
        Me.btnSaveExitDown.BackgroundImage = CType(resources.GetObject("btnSaveExitDown.BackgroundImage"), System.Drawing.Image)
        Me.btnSaveExitDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveExitDown.ForeColor = System.Drawing.Color.Transparent
        Me.btnSaveExitDown.Location = New System.Drawing.Point(92, 312)
        Me.btnSaveExitDown.Name = "btnSaveExitDown"
        Me.btnSaveExitDown.Size = New System.Drawing.Size(197, 36)
        Me.btnSaveExitDown.TabIndex = 7
        '
        'btnCancelDown
        '
        Me.btnCancelDown.BackColor = System.Drawing.Color.Transparent
        Me.btnCancelDown.BackgroundImage = CType(resources.GetObject("btnCancelDown.BackgroundImage"), System.Drawing.Image)
        Me.btnCancelDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancelDown.ForeColor = System.Drawing.Color.Transparent
        Me.btnCancelDown.Location = New System.Drawing.Point(92, 391)
        Me.btnCancelDown.Name = "btnCancelDown"
        Me.btnCancelDown.Size = New System.Drawing.Size(197, 36)
        Me.btnCancelDown.TabIndex = 8
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.BackgroundImage = CType(resources.GetObject("btnCancel.BackgroundImage"), System.Drawing.Image)
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.ForeColor = System.Drawing.Color.Transparent
        Me.btnCancel.Location = New System.Drawing.Point(92, 391)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(197, 36)
        Me.btnCancel.TabIndex = 5
        '
        'btnMP3Path
        '
        Me.btnMP3Path.BackColor = System.Drawing.Color.SteelBlue
        Me.btnMP3Path.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMP3Path.ForeColor = System.Drawing.Color.White
        Me.btnMP3Path.Location = New System.Drawing.Point(304, 74)
        Me.btnMP3Path.Name = "btnMP3Path"
        Me.btnMP3Path.Size = New System.Drawing.Size(26, 23)
        Me.btnMP3Path.TabIndex = 2
        Me.btnMP3Path.Text = "..."
        '
        'btnPlaylistPath
        '
        Me.btnPlaylistPath.BackColor = System.Drawing.Color.SteelBlue
        Me.btnPlaylistPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlaylistPath.ForeColor = System.Drawing.Color.White
        Me.btnPlaylistPath.Location = New System.Drawing.Point(304, 124)
        Me.btnPlaylistPath.Name = "btnPlaylistPath"
        Me.btnPlaylistPath.Size = New System.Drawing.Size(26, 23)
        Me.btnPlaylistPath.TabIndex = 4
        Me.btnPlaylistPath.Text = "..."
        '
        'sfdMP3Path
        '
        Me.sfdMP3Path.FileName = "doc1"
        '
        'sfdPlaylistPath
        '
        Me.sfdPlaylistPath.FileName = "doc1"
        '
        'txtAudioFileTypes
        '
        Me.txtAudioFileTypes.BackColor = System.Drawing.Color.SteelBlue
        Me.txtAudioFileTypes.ForeColor = System.Drawing.Color.White
        Me.txtAudioFileTypes.Location = New System.Drawing.Point(43, 186)
        Me.txtAudioFileTypes.Name = "txtAudioFileTypes"
        Me.txtAudioFileTypes.Size = New System.Drawing.Size(287, 20)
        Me.txtAudioFileTypes.TabIndex = 9
        Me.txtAudioFileTypes.Text = ""
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(43, 162)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(170, 18)
        Me.PictureBox3.TabIndex = 10
        Me.PictureBox3.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(43, 211)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(246, 16)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Note:  Delimit by pipe.  (eg. mp3 | wma)"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(43, 284)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(246, 16)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Note:  Delimit by pipe.  (eg. mpg | avi | wmv)"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(43, 236)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(170, 18)
        Me.PictureBox4.TabIndex = 13
        Me.PictureBox4.TabStop = False
        '
        'txtVideoFileTypes
        '
        Me.txtVideoFileTypes.BackColor = System.Drawing.Color.SteelBlue
        Me.txtVideoFileTypes.ForeColor = System.Drawing.Color.White
        Me.txtVideoFileTypes.Location = New System.Drawing.Point(43, 260)
        Me.txtVideoFileTypes.Name = "txtVideoFileTypes"
        Me.txtVideoFileTypes.Size = New System.Drawing.Size(287, 20)
        Me.txtVideoFileTypes.TabIndex = 12
        Me.txtVideoFileTypes.Text = ""
        '
        'btnExitUp
        '
        Me.btnExitUp.BackColor = System.Drawing.Color.Transparent
        Me.btnExitUp.BackgroundImage = CType(resources.GetObject("btnExitUp.BackgroundImage"), System.Drawing.Image)
        Me.btnExitUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExitUp.ForeColor = System.Drawing.Color.Transparent
        Me.btnExitUp.Location = New System.Drawing.Point(92, 352)
        Me.btnExitUp.Name = "btnExitUp"
        Me.btnExitUp.Size = New System.Drawing.Size(197, 36)
        Me.btnExitUp.TabIndex = 15
        '
        'btnExitDown
        '
        Me.btnExitDown.BackColor = System.Drawing.Color.Transparent
        Me.btnExitDown.BackgroundImage = CType(resources.GetObject("btnExitDown.BackgroundImage"), System.Drawing.Image)
        Me.btnExitDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExitDown.ForeColor = System.Drawing.Color.Transparent
        Me.btnExitDown.Location = New System.Drawing.Point(92, 352)
        Me.btnExitDown.Name = "btnExitDown"
        Me.btnExitDown.Size = New System.Drawing.Size(197, 36)
        Me.btnExitDown.TabIndex = 16
        '
        'fSettings
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(372, 464)
        Me.Controls.Add(Me.btnExitUp)
        Me.Controls.Add(Me.btnExitDown)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.txtVideoFileTypes)
        Me.Controls.Add(Me.txtAudioFileTypes)
        Me.Controls.Add(Me.txtPlaylistPath)
        Me.Controls.Add(Me.txtMP3Path)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.btnPlaylistPath)
        Me.Controls.Add(Me.btnMP3Path)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnCancelDown)
        Me.Controls.Add(Me.btnSaveExit)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnSaveExitDown)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mediabox Settings"
        Me.ResumeLayout(False)

    End Sub

End Class
