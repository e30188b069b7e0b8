''' <summary>
''' Shows the login dialog modally as soon as the splash appears.
''' </summary>
Public Class Splash1

    Private Sub Splash1_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        FrmLogin.ShowDialog()
    End Sub
End Class
