''' <summary>
''' Lists activities from V_OTActividades whose Estado is 'Proceso' in a grid, and lets the user
''' narrow the list by plate or by site, or reset it with a checkbox. Each handler writes its SQL
''' into the shared field cad and passes it to clsBd to fill the grid or a combo box. Opening one
''' filter's drop-down clears the other filter's text and unchecks ChkFiltro.
''' </summary>
Public Class FrmActividadPendiente
    Dim cad As String
    Dim cls As New clsBd

    Private Sub FrmActividadPendiente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cad = "Select OT,FechaOt,KM,Placa,TipoPlan,Actividad,FechaInicio From V_OTActividades where Estado='Proceso'"
        cls.LLenarGridview(DgvPendientes, cad)
    End Sub

    Private Sub CboPlaca_DropDown(sender As Object, e As EventArgs) Handles CboPlaca.DropDown
        ' Unchecking here lets a later tick of ChkFiltro fire CheckedChanged again and reload the
        ' full list.
        ChkFiltro.Checked = False
        CboSede.Text = ""
        cad = " Select  DISTINCT Placa From V_OTActividades where Estado='Proceso'"
        cls.LlenarCBO(CboPlaca, cad)
    End Sub

    Private Sub CboPlaca_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboPlaca.SelectedIndexChanged
        Dim Plac As String
        Plac = CboPlaca.Text
        ' Doubling single quotes keeps a plate such as O'B inside the SQL literal as O''B.
        cad = "Select OT,FechaOt,KM,Placa,TipoPlan,Actividad,FechaInicio From V_OTActividades where Estado='Proceso' AND Placa='" & Replace(Plac, "'", "''") & "'"
        cls.LLenarGridview(DgvPendientes, cad)
    End Sub

    Private Sub CboSede_DropDown(sender As Object, e As EventArgs) Handles CboSede.DropDown
        ChkFiltro.Checked = False
        CboPlaca.Text = ""
        cad = " Select  DISTINCT sede From V_OTActividades where Estado='Proceso'"
        cls.LlenarCBO(CboSede, cad)
    End Sub

    Private Sub CboSede_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboSede.SelectedIndexChanged
        Dim Plac As String
        Plac = CboSede.Text
        cad = "Select OT,FechaOt,KM,Placa,TipoPlan,Actividad,FechaInicio From V_OTActividades where Estado='Proceso' AND Sede='" & Replace(Plac, "'", "''") & "'"
        cls.LLenarGridview(DgvPendientes, cad)
    End Sub

    Private Sub ChkFiltro_CheckedChanged(sender As Object, e As EventArgs) Handles ChkFiltro.CheckedChanged
        ' Unchecking changes nothing, so the grid keeps the rows from the last filter.
        If ChkFiltro.Checked = True Then
            CboSede.Text = ""
            CboPlaca.Text = ""
            cad = "Select OT,FechaOt,KM,Placa,TipoPlan,Actividad,FechaInicio From V_OTActividades where Estado='Proceso'"
            cls.LLenarGridview(DgvPendientes, cad)
        Else
        End If
    End Sub
End Class
