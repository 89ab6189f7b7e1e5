Public Class fClose

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private m_sResults As String

    ''' <summary>
    ''' Nothing until Yes or No is released, then "Yes" or "No".
    ''' </summary>
    Public ReadOnly Property Results()
        Get
            Return m_sResults
        End Get
    End Property

    ''' <summary>
    ''' Each Up button overlaps its Down twin; raising the Down one shows the pressed image.
    ''' </summary>
    Private Sub btnNoUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNoUp.MouseDown
        btnNoDown.BringToFront()
    End Sub

    Private Sub btnNoUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNoUp.MouseUp
        btnNoUp.BringToFront()
        m_sResults = "No"
        ' A closed modal form is not disposed, so Results stays readable afterwards.
        Me.Close()
    End Sub

    Private Sub btnYesUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnYesUp.MouseDown
        btnYesDown.BringToFront()
    End Sub

    Private Sub btnYesUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnYesUp.MouseUp
        btnYesUp.BringToFront()
        m_sResults = "Yes"
        Me.Hide()
    End Sub
End Class
