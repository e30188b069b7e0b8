''' <summary>
''' Lists the rows of the V_Kilometraje view in a grid, filtered by a date range, optionally by a
''' location picked from cboLocal and optionally by a unit typed in txtunidad.
''' </summary>
Public Class FrmConsultaKms
    Dim clasegen As New clsBd

    Private Sub btnConsultar_Click(sender As Object, e As EventArgs) Handles btnConsultar.Click
        Dim Sql, fecha1, fecha2, ubicacion, Unidad As String
        ' Both dates become yyyyMMdd text, so Fecha is compared as a string, and >= with <= keeps
        ' both end days.
        fecha1 = Format(DtFechaInicio.Value, "yyyyMMdd")
        fecha2 = Format(DTFechaFinal.Value, "yyyyMMdd")
        ' Single quotes are doubled so a value containing one stays inside its SQL literal.
        ubicacion = Replace(cboLocal.Text, "'", "''")
        Unidad = Replace(txtunidad.Text, "'", "''")

        ' Checking chktodos drops the NomLocal filter and checking chkunidades drops the Unidad
        ' filter; with both checked only the date range applies.
        If chktodos.Checked = True Then
            If chkunidades.Checked = True Then
                Sql = "Select * from V_Kilometraje Where Fecha>='" & fecha1 & "' And Fecha<='" & fecha2 & "'"
            Else
                Sql = "Select * from V_Kilometraje Where Unidad='" & Unidad & "' And Fecha>='" & fecha1 & "' And Fecha<='" & fecha2 & "'"
            End If
        Else
            If chkunidades.Checked = True Then
                Sql = "Select * from V_Kilometraje Where Fecha>='" & fecha1 & "' And Fecha<='" & fecha2 & "' And NomLocal='" & ubicacion & "'"
            Else
                Sql = "Select * from V_Kilometraje Where Unidad='" & Unidad & "' And Fecha>='" & fecha1 & "' And Fecha<='" & fecha2 & "' And nomlocal='" & ubicacion & "'"
            End If

        End If

        clasegen.LLenarGridview(DataGridView1, Sql)
    End Sub

    Private Sub FrmConsultaKms_Load(sender As Object, e As EventArgs) Handles Me.Load
        clasegen.LlenarTaller(cboLocal)

    End Sub

    Private Sub btnexportar_Click(sender As Object, e As EventArgs) Handles btnexportar.Click


    End Sub

    Private Sub btncerrar_Click(sender As Object, e As EventArgs) Handles btncerrar.Click
        Me.Close()
    End Sub
End Class
