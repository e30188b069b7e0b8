''' <summary>
''' Spare parts dispatched to one OT: its dispatch notes (V_MovInventario.NroOt) and the lines of
''' the selected note. The caller sets ot and unidad before Show; Nuevo/Modificar open
''' FrmGuiaDespacho for this OT, which calls verDatos after saving.
''' </summary>
Public Class FrmOTRepuestos
    Public ot As Long
    Public unidad As String

    Private Sub FrmOTRepuestos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        verDatos()
    End Sub

    Public Sub verDatos()
        LblOT.Text = ot
        LblUnidad.Text = unidad
        If ot = 0 Then Exit Sub
        DgvGuias.DataSource = LlenarTabla("Select movinv_id,Fecha,Numdoc,Origen,CCosto,observa From V_MovInventario Where NroOt=@ot Order by Fecha desc", "@ot", ot)
        VerArticulos()
    End Sub

    Private Sub VerArticulos() Handles DgvGuias.SelectionChanged
        Dim id As Long = 0
        If DgvGuias.CurrentRow IsNot Nothing Then id = Val("" & DgvGuias.CurrentRow.Cells("movinv_id").Value)
        DgvArticulos.DataSource = LlenarTabla("Select Articulo,Cantidad,Umedida,Marca,Precio,Importe From V_Inventario Where tipoInventario='Salida' And inv_doc_id=@id", "@id", id)
    End Sub

    Private Sub BtnNuevo_Click(sender As Object, e As EventArgs) Handles BtnNuevo.Click
        AbrirGuia(Nothing)
    End Sub

    Private Sub BtnEditar_Click(sender As Object, e As EventArgs) Handles BtnEditar.Click, DgvGuias.DoubleClick
        If DgvGuias.CurrentRow IsNot Nothing Then AbrirGuia(DgvGuias.CurrentRow)
    End Sub

    Private Sub AbrirGuia(fila As DataGridViewRow)
        FrmGuiaDespacho.ot = ot
        FrmGuiaDespacho.unidad = unidad
        If fila IsNot Nothing Then
            ' The note's header, as FrmMovInventario passes it to FrmAsignacionArticulos.
            FrmGuiaDespacho.lblid.Text = "" & fila.Cells("movinv_id").Value
            FrmGuiaDespacho.TxtNroDoc.Text = "" & fila.Cells("Numdoc").Value
            If Not IsDBNull(fila.Cells("Fecha").Value) Then FrmGuiaDespacho.DtpFecDespacho.Value = fila.Cells("Fecha").Value
            FrmGuiaDespacho.Cboalmacen.Text = "" & fila.Cells("Origen").Value
            FrmGuiaDespacho.txtobserv.Text = "" & fila.Cells("observa").Value
            FrmGuiaDespacho.GrupoDet.Visible = True
            FrmGuiaDespacho.verDatos()
        End If
        FrmGuiaDespacho.ShowDialog()
        FrmGuiaDespacho.Dispose()
        verDatos()
    End Sub

    Private Sub BtnCerrar_Click(sender As Object, e As EventArgs) Handles BtnCerrar.Click
        Close()
    End Sub
End Class
