''' <summary>
''' Runs a fixed query on V_Tolerancia0 and shows its result in DataGridView1 when the query button
''' is clicked.
''' </summary>
Public Class FrmConsultaMTC
    Dim ctrl As New clsBd
    Private Sub cmdconsultar_Click(sender As System.Object, e As System.EventArgs) Handles cmdconsultar.Click
        Dim SqlStr As String = "Select * from V_Tolerancia0"

        ctrl.LLenarGridview(DataGridView1, SqlStr)
    End Sub
End Class
