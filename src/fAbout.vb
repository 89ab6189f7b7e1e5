Public Class fAbout

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' The pressed image lies under this one; raising it shows the press.
    ''' </summary>
    Private Sub picAboutClose_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picAboutClose.MouseDown
        picAboutCloseDown.BringToFront()
    End Sub

    Private Sub picAboutClose_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picAboutClose.MouseUp
        picAboutClose.BringToFront()
        Me.Close()
    End Sub
End Class
