Imports System.Data.SqlClient

''' <summary>
''' Base of the TableAdapters of the typed DataSets: each fills its table from the view it is named
''' after, through the BDTallerTemp connection string of App.config's connectionStrings (which My.Settings
''' reads under .NET, not under Mono).
''' </summary>
Public MustInherit Class VistaTableAdapter
    Inherits System.ComponentModel.Component

    ''' <summary>
    ''' When true, the default, Llenar empties the table before filling it. Set it to false to
    ''' append the rows of several fills into one table.
    ''' </summary>
    Public Property ClearBeforeFill As Boolean = True

    ''' <summary>Returns the number of rows read.</summary>
    Protected Function Llenar(tabla As DataTable, sql As String, ParamArray parametros() As SqlParameter) As Integer
        ' Each call opens its own connection from the named connection string. Using disposes both
        ' connection and adapter even if Fill throws, and Fill opens and closes the connection
        ' itself.
        Using cn As New SqlConnection(Configuration.ConfigurationManager.ConnectionStrings("MeltaRel.My.MySettings.BDTallerTempConnectionString").ConnectionString), da As New SqlDataAdapter(sql, cn)
            For Each p In parametros
                ' A parameter whose Value is Nothing is not sent to the server, so it is switched
                ' to DBNull.Value to pass SQL NULL instead.
                If p.Value Is Nothing Then p.Value = DBNull.Value
                ' The parameters join this call's select command only. Each caller builds new
                ' SqlParameter objects for every fill.
                da.SelectCommand.Parameters.Add(p)
            Next
            If ClearBeforeFill Then tabla.Clear()
            Return da.Fill(tabla)
        End Using
    End Function
End Class

Namespace DataSetComprasUnidadTableAdapters
    ''' <summary>
    ''' This adapter filters on one exact unit. The date bounds are passed as Date parameters rather
    ''' than text.
    ''' </summary>
    Public Class V_ComprasUnidadTableAdapter
        Inherits VistaTableAdapter
        Public Function Fill(dataTable As DataSetComprasUnidad.V_ComprasUnidadDataTable, FechaIni As Date, FechaFin As Date, Unidad As String) As Integer
            ' BETWEEN includes both ends. If Fecha carries a time of day, rows later than midnight
            ' on FechaFin fall outside the range.
            Return Llenar(dataTable, "SELECT NroCompra, Fecha, Bus, Placa, Cantidad, Repuesto, Importe, inv_tpmoneda, Precio, Almacen FROM V_ComprasUnidad" &
                " WHERE Fecha BETWEEN @FechaIni AND @FechaFin AND Bus = @Unidad",
                New SqlParameter("@FechaIni", FechaIni), New SqlParameter("@FechaFin", FechaFin), New SqlParameter("@Unidad", Unidad))
        End Function
    End Class

    Public Class V_SalidaRptosTableAdapter
        Inherits VistaTableAdapter
        Public Function Fill(dataTable As DataSetComprasUnidad.V_SalidaRptosDataTable, FechaIni As Date, FechaFin As Date, Bus As String) As Integer
            ' Same date and unit filter as the purchases adapter, applied to V_SalidaRptos and
            ' matched on Bus.
            Return Llenar(dataTable, "SELECT doc_id, Almacen, Fecha, Bus, Placa, Cantidad, Repuesto, Precio, Importe, Serie FROM V_SalidaRptos" &
                " WHERE Fecha BETWEEN @FechaIni AND @FechaFin AND Bus = @Bus",
                New SqlParameter("@FechaIni", FechaIni), New SqlParameter("@FechaFin", FechaFin), New SqlParameter("@Bus", Bus))
        End Function
    End Class
End Namespace

Namespace DSetSalidaRptosTableAdapters
    Public Class V_SalidaRepuestosTableAdapter
        Inherits VistaTableAdapter
        ''' <summary>The dates come as dd/MM/yyyy text; the second one counts up to the end of its day.</summary>
        Public Function Fill(dataTable As DSetSalidaRptos.V_SalidaRepuestosDataTable, FechaIni As String, Almacen As String, FechaFin As String) As Integer
            ' Appending ' 23:59:59' to the FechaFin text moves the upper bound to the last second
            ' of that day. How CAST reads the day and month order depends on the session's date
            ' format setting.
            Return Llenar(dataTable, "SELECT doc_id, Almacen, Fecha, Bus, Placa, Cantidad, Repuesto, Precio, Importe FROM V_SalidaRepuestos" &
                " WHERE Fecha >= CAST(@FechaIni AS datetime) AND Almacen = @Almacen AND Fecha <= CAST(@FechaFin + ' 23:59:59' AS datetime)",
                New SqlParameter("@FechaIni", FechaIni), New SqlParameter("@Almacen", Almacen), New SqlParameter("@FechaFin", FechaFin))
        End Function
    End Class
End Namespace

Namespace DataSetOTTableAdapters
    Public Class V_OTActividadesTableAdapter
        Inherits VistaTableAdapter
        Public Function Fill(dataTable As DataSetOT.V_OTActividadesDataTable, nroOT As Long) As Integer
            ' Rows come back in Act_id order, so the activities of an OT keep a stable sequence in
            ' the report.
            Return Llenar(dataTable, "SELECT TipoPlan, Area, Actividad, Sistema, DifTiempo, Tiempo_Ejec, TiempoEstimado FROM V_OTActividades WHERE OT = @OT ORDER BY Act_id",
                New SqlParameter("@OT", nroOT))
        End Function
    End Class

    Public Class V_OTBusArticulosTableAdapter
        Inherits VistaTableAdapter
        Public Function Fill(dataTable As DataSetOT.V_OTBusArticulosDataTable, nroOT As Long) As Integer
            ' Only the parts rows of V_OTBusArticulos whose NroOt equals the given OT number are
            ' read.
            Return Llenar(dataTable, "SELECT Fecha, Placa, Repuestos, Cant, Precio, Importe FROM V_OTBusArticulos WHERE NroOt = @NroOt",
                New SqlParameter("@NroOt", nroOT))
        End Function
    End Class

    Public Class V_OTServiciosTableAdapter
        Inherits VistaTableAdapter
        Public Function Fill(dataTable As DataSetOT.V_OTServiciosDataTable, nroOT As Long) As Integer
            Return Llenar(dataTable, "SELECT NroOt, Fecha, Placa, Pedido, Cliente, Servicio, Importe, Precio, Cantidad FROM V_OTServicios WHERE NroOt = @NroOt",
                New SqlParameter("@NroOt", nroOT))
        End Function
    End Class
End Namespace

Namespace DataSetOCTableAdapters
    Public Class V_DTPedidosTableAdapter
        Inherits VistaTableAdapter
        Public Function FillOC(dataTable As DataSetOC.V_DTPedidosDataTable, oc_id As Long) As Integer
            ' Despite the adapter's name, FillOC filters on NroOc, the purchase order number, so
            ' it returns the order lines tied to one OC.
            Return Llenar(dataTable, "SELECT dtp_id, ped_id, NroOc, art_id, Articulo, cantsol, cantcomp, Precio, importe, estadodetalle FROM V_DTPedidos WHERE NroOc = @oc_id",
                New SqlParameter("@oc_id", oc_id))
        End Function
    End Class
End Namespace
