Partial Class fClose
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents sfdMP3Path As System.Windows.Forms.SaveFileDialog
    Friend WithEvents sfdPlaylistPath As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnYesUp As System.Windows.Forms.Button
    Friend WithEvents btnYesDown As System.Windows.Forms.Button
    Friend WithEvents btnNoDown As System.Windows.Forms.Button
    Friend WithEvents btnNoUp As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(fClose))
        Me.btnYesUp = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnYesDown = New System.Windows.Forms.Button
        Me.btnNoDown = New System.Windows.Forms.Button
        Me.btnNoUp = New System.Windows.Forms.Button
        Me.sfdMP3Path = New System.Windows.Forms.SaveFileDialog
        Me.sfdPlaylistPath = New System.Windows.Forms.SaveFileDialog
        Me.SuspendLayout()
        '
        'btnYesUp
        '
        Me.btnYesUp.BackColor = System.Drawing.Color.Transparent
        Me.btnYesUp.BackgroundImage = CType(resources.GetObject("btnYesUp.BackgroundImage"), System.Drawing.Image)
        Me.btnYesUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnYesUp.ForeColor = System.Drawing.Color.Transparent
        Me.btnYesUp.Location = New System.Drawing.Point(88, 85)
        Me.btnYesUp.Name = "btnYesUp"
        Me.btnYesUp.Size = New System.Drawing.Size(197, 36)
        Me.btnYesUp.TabIndex = 0
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnYesDown
        '
        Me.btnYesDown.BackColor = System.Drawing.Color.Transparent
        Me.btnYesDown.BackgroundImage = CType(resources.GetObject("btnYesDown.BackgroundImage"), System.Drawing.Image)
        Me.btnYesDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnYesDown.ForeColor = System.Drawing.Color.Transparent
        Me.btnYesDown.Location = New System.Drawing.Point(88, 84)
        Me.btnYesDown.Name = "btnYesDown"
        Me.btnYesDown.Size = New System.Drawing.Size(197, 36)
        Me.btnYesDown.TabIndex = 7
        '
        'btnNoDown
        '
        Me.btnNoDown.BackColor = System.Drawing.Color.Transparent
        Me.btnNoDown.BackgroundImage = CType(resources.GetObject("btnNoDown.BackgroundImage"), System.Drawing.Image)
        Me.btnNoDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNoDown.ForeColor = System.Drawing.Color.Transparent
        Me.btnNoDown.Location = New System.Drawing.Point(88, 126)
        Me.btnNoDown.Name = "btnNoDown"
        Me.btnNoDown.Size = New System.Drawing.Size(197, 36)
        Me.btnNoDown.TabIndex = 8
        '
        'btnNoUp
        '
        Me.btnNoUp.BackColor = System.Drawing.Color.Transparent
        Me.btnNoUp.BackgroundImage = CType(resources.GetObject("btnNoUp.BackgroundImage"), System.Drawing.Image)
        Me.btnNoUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNoUp.ForeColor = System.Drawing.Color.Transparent
        Me.btnNoUp.Location = New System.Drawing.Point(88, 126)
        Me.btnNoUp.Name = "btnNoUp"
        Me.btnNoUp.Size = New System.Drawing.Size(197, 36)
        Me.btnNoUp.TabIndex = 5
        '
        'sfdMP3Path
        '
        Me.sfdMP3Path.FileName = "doc1"
        '
        'sfdPlaylistPath
        '
        Me.sfdPlaylistPath.FileName = "doc1"
        '
        'fClose
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(372, 185)
        Me.Controls.Add(Me.btnNoUp)
        Me.Controls.Add(Me.btnNoDown)
        Me.Controls.Add(Me.btnYesUp)
        Me.Controls.Add(Me.btnYesDown)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fClose"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mediabox Settings"
        Me.ResumeLayout(False)

    End Sub

End Class
