Partial Public Class FrmRegPedidos
    Inherits System.Windows.Forms.Form

    Dim cls As New clsBd, cad As String = "", xestado As String = "PREPEDIDO"
    Dim f As Integer = 0, posicion As Integer = 0, xnew As Boolean = False, xnew2 As Boolean = True
    ' Aviso de vencimientos: abonos desde fecini hasta hoy menos ndias dias.
    Dim ndias As Integer = 5, fecini As String = "20220101"

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
