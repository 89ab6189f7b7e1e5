' A dialog whose OK button is made of two stacked controls: pressing brings btnOKDown to the
' front, and releasing swaps them back, sets Results to "OK" and closes the form.
Option Strict On
Option Explicit On 

Public Class fNoSettings
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

#Region " Properties "

    Private m_sResults As String
    ''' <summary>
    ''' Returns Nothing until the OK button is released, because m_sResults is assigned only in the
    ''' MouseUp handler.
    ''' </summary>
    Public ReadOnly Property Results() As Object
        Get
            Return m_sResults
        End Get
    End Property

#End Region

#Region " Form/Control Events "

    Private Sub btnOKUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOKUp.MouseDown
        btnOKDown.BringToFront()
    End Sub

    Private Sub btnOKUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnOKUp.MouseUp
        btnOKUp.BringToFront()

        m_sResults = "OK"

        ' A closed modal form is not disposed, so Results stays available to the caller.
        Me.Close()
    End Sub

#End Region

End Class
