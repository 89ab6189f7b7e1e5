Option Strict On
Option Explicit On 
Partial Class fNoSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents sfdMP3Path As System.Windows.Forms.SaveFileDialog
    Friend WithEvents sfdPlaylistPath As System.Windows.Forms.SaveFileDialog

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents btnOKDown As System.Windows.Forms.Button
    Friend WithEvents btnOKUp As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(fNoSettings))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnOKDown = New System.Windows.Forms.Button
        Me.btnOKUp = New System.Windows.Forms.Button
        Me.sfdMP3Path = New System.Windows.Forms.SaveFileDialog
        Me.sfdPlaylistPath = New System.Windows.Forms.SaveFileDialog
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnOKDown
        '
        Me.btnOKDown.BackColor = System.Drawing.Color.Transparent
        Me.btnOKDown.BackgroundImage = CType(resources.GetObject("btnOKDown.BackgroundImage"), System.Drawing.Image)
        Me.btnOKDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOKDown.ForeColor = System.Drawing.Color.Transparent
        Me.btnOKDown.Location = New System.Drawing.Point(86, 84)
        Me.btnOKDown.Name = "btnOKDown"
        Me.btnOKDown.Size = New System.Drawing.Size(197, 36)
        Me.btnOKDown.TabIndex = 8
        '
        'btnOKUp
        '
        Me.btnOKUp.BackColor = System.Drawing.Color.Transparent
        Me.btnOKUp.BackgroundImage = CType(resources.GetObject("btnOKUp.BackgroundImage"), System.Drawing.Image)
        Me.btnOKUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOKUp.ForeColor = System.Drawing.Color.Transparent
        Me.btnOKUp.Location = New System.Drawing.Point(86, 84)
        Me.btnOKUp.Name = "btnOKUp"
        Me.btnOKUp.Size = New System.Drawing.Size(197, 36)
        Me.btnOKUp.TabIndex = 5
        '
        'sfdMP3Path
        '
        Me.sfdMP3Path.FileName = "doc1"
        '
        'sfdPlaylistPath
        '
        Me.sfdPlaylistPath.FileName = "doc1"
        '
        'fNoSettings
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(372, 135)
        Me.Controls.Add(Me.btnOKUp)
        Me.Controls.Add(Me.btnOKDown)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fNoSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "No Mediabox Settings"
        Me.ResumeLayout(False)

    End Sub

End Class
