Imports System.Data.SqlClient
''' <summary>
''' Runs SQL Server queries for Windows Forms screens and fills a ComboBox, ListBox, CheckedListBox,
''' ListView or DataGridView with the rows, or returns a single value from the first row. Most
''' methods create their own SqlDataAdapter or SqlCommand from the connection string in cadenasql,
''' using either SQL text passed by the caller or a fixed query. The nested structures pair a key
''' with display text and override ToString, so a combo shows only the label while SelectedItem
''' still carries the key. The shared Cn connection is used only by actualizaDatos2, verDatos and
''' buscarid. ValidaUser and LLenarGridview write their results into variables declared outside this
''' class.
''' </summary>
Public Class clsBd
    ''' <summary>
    ''' Shared connection, opened and closed explicitly in actualizaDatos2; when verDatos and
    ''' buscarid hand it to an adapter while it is closed, Fill opens it and closes it again.
    ''' </summary>
    Dim Cn As New SqlConnection(cadenasql)
    ''' <summary>
    ''' Copy of the connection string taken when the instance is created; most adapters and commands
    ''' below connect with it.
    ''' </summary>
    Dim cadserver As String = cadenasql
    ''' <summary>
    ''' ToString returns Placa, so a combo lists plates while id and Nro stay on the selected item.
    ''' </summary>
    Public Structure Unidad 'CREAMOS UNA ESTRUCTURA PARA ADDITEM
        Public id As Long
        Public Nro As String
        Public Placa As String
        Public Overrides Function ToString() As String
            Return Placa
        End Function
    End Structure

    Public Structure Empleado
        Public id As Long
        Public Nombre As String

        Public Overrides Function ToString() As String
            Return Nombre
        End Function
    End Structure

    ''' <summary>
    ''' ToString shows only nomlocal; nomarea travels with the item but is never displayed.
    ''' </summary>
    Public Structure Area
        Public loc_id As Long
        Public nomlocal As String
        Public nomarea As String

        Public Overrides Function ToString() As String
            Return nomlocal
        End Function
    End Structure

    Public Structure Usuario
        Public us_id As Integer
        Public xusuario As String
        Public Overrides Function ToString() As String
            Return xusuario
        End Function
    End Structure

    Public Structure Mineral
        Public min_id As Long
        Public nombre As String
        Public Overrides Function ToString() As String
            Return nombre
        End Function
    End Structure

    Public Structure turno
        Public tur_id As Integer
        Public nombre As String

        Public Overrides Function ToString() As String
            Return nombre
        End Function
    End Structure

    Public Structure Actividad
        Public act_id As Integer
        Public actividad As String
        Public Overrides Function ToString() As String
            Return actividad
        End Function
    End Structure

    ''' <summary>
    ''' Carries only text, with no key, so the selected item gives back just the concept name.
    ''' </summary>
    Public Structure TipoActividad
        Public tpactividad As String
        Public Overrides Function ToString() As String
            Return tpactividad
        End Function
    End Structure

    Public Structure taller
        Public nombre As String
        Public Overrides Function ToString() As String
            Return nombre
        End Function
    End Structure

    Public Structure Cajabanco
        Public caja_id As Integer
        Public caja As String
        Public Overrides Function ToString() As String
            Return caja
        End Function
    End Structure

    ''' <summary>
    ''' Appends to whatever the combo already holds, without clearing it first; the caller's query
    ''' must return columns caja_nro and Caja_nombre.
    ''' </summary>
    Public Sub Llenarcaja(ByRef cbo As ComboBox, ByVal cad As String)
        Dim adp As New SqlDataAdapter(cad, cadserver)
        Dim dta As New DataTable
        Dim idx As Integer
        adp.Fill(dta)
        For Each dtr As DataRow In dta.Rows
            Dim x As Cajabanco = New Cajabanco
            ' Implicit conversion from the row value; a DBNull here throws InvalidCastException
            ' and stops the loop partway.
            x.caja_id = dtr("caja_nro")
            x.caja = dtr("Caja_nombre")
            cbo.Items.Add(x)
        Next
    End Sub
    Public Sub LlenarTaller(ByRef cbo As ComboBox)
        Dim cadsql As String
        ' Only workshops whose estado is 'Activo' are listed, and each item holds just the Taller
        ' text.
        cadsql = "Select * from V_Taller Where estado='Activo'"
        Dim adp As New SqlDataAdapter(cadsql, cadserver)
        Dim dta As New DataTable
        Dim idx As Integer
        adp.Fill(dta)
        For Each dtr As DataRow In dta.Rows
            Dim x As taller = New taller
            x.nombre = dtr("Taller")
            cbo.Items.Add(x)
        Next
    End Sub

    Public Sub LlenarListView(ByRef lstview As ListView, ByVal cadsql As String)

        Dim adp As New SqlDataAdapter(cadsql, cadserver)
        Dim dta As New DataTable
        Dim idx As Integer
        adp.Fill(dta)
        ' Cleared after Fill, so the list is only emptied once the query has succeeded; each row
        ' contributes its first column as item text.
        lstview.Items.Clear()
        For i As Integer = 0 To dta.Rows.Count - 1
            With dta.Rows(i)
                lstview.Items.Add(.Item(0))
            End With
        Next
    End Sub
    Public Sub LlenaTpActividad(ByRef cbo As ComboBox)
        Dim cadsql As String
        ' Order by 1 sorts on the first selected column, Concepto_Nombre.
        cadsql = "Select Concepto_Nombre from Conceptos Where Concepto_Alcance='PM' Order by 1"
        Dim adp As New SqlDataAdapter(cadsql, cadserver)
        Dim dta As New DataTable
        Dim idx As Integer
        adp.Fill(dta)
        For Each dtr As DataRow In dta.Rows
            Dim x As TipoActividad = New TipoActividad
            x.tpactividad = dtr("Concepto_Nombre")
            cbo.Items.Add(x)
        Next
    End Sub

    Public Sub LlenarArea(ByRef xcombo As ComboBox, ByVal cad As String)
        ' Connects through cadenasql directly instead of cadserver; rows need loc_id, loc_tipoArea
        ' and loc_nombre.
        Dim adp As New SqlDataAdapter(cad, cadenasql)
        Dim dta As New DataTable
        Dim idx As Integer
        adp.Fill(dta)
        For Each dtr As DataRow In dta.Rows
            Dim x As Area = New Area
            x.loc_id = dtr("loc_id")
            x.nomarea = dtr("loc_tipoArea")
            x.nomlocal = dtr("loc_nombre")
            xcombo.Items.Add(x)
        Next
    End Sub
    Public Sub LlenaUnidades(ByRef cbo As ComboBox)
        Dim cadsql As String
        ' Bus_nro is compared as text, so a row passes only when its number sorts before 'a' under
        ' the column collation (for example '012'); order by 2 sorts on Bus_Nro.
        cadsql = "Select Bus_id,Bus_Nro,Bus_placa from T_Buses where bus_nro<'a' And bus_estado<>'INOPERATIVO' order by 2"
        Dim adp As New SqlDataAdapter(cadsql, cadserver)
        Dim dta As New DataTable
        Dim idx As Integer
        adp.Fill(dta)
        For Each dtr As DataRow In dta.Rows
            Dim x As Unidad = New Unidad

            x.id = dtr("Bus_id")
            x.Nro = dtr("Bus_nro")
            x.Placa = dtr("Bus_placa")
            cbo.Items.Add(x)
        Next
        dta.Dispose()
        adp.Dispose()
    End Sub
    Public Sub llenaEmpleado(ByRef cbo As ComboBox, ByVal Tipo As String)
        Dim cadsql As String
        cadsql = "Select emp_id,Emp_Datos from v_empleados where Cargo=@Tipo and Estado='activo' order by Emp_datos"
        Dim adp As New SqlDataAdapter(cadsql, cadserver)
        ' If(Tipo, "") gives the parameter a value even when Tipo is Nothing, because a parameter
        ' whose Value is Nothing is treated as not supplied.
        adp.SelectCommand.Parameters.AddWithValue("@Tipo", If(Tipo, ""))
        Dim dta As New DataTable
        Dim idx As Integer
        Try
            adp.Fill(dta)
            For Each dtr As DataRow In dta.Rows
                Dim x As Empleado = New Empleado
                x.id = dtr("emp_id")
                x.Nombre = dtr("Emp_datos")
                cbo.Items.Add(x)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Public Sub llenaTurnos(ByRef cbo As ComboBox)
        Dim cadsql As String
        ' Reads every row of Turnos and needs columns tur_id and tur_nombre; existing items are
        ' not cleared.
        cadsql = "Select * from Turnos"
        Dim adp As New SqlDataAdapter(cadsql, cadserver)
        Dim dta As New DataTable
        Dim idx As Integer
        adp.Fill(dta)
        For Each dtr As DataRow In dta.Rows
            Dim x As turno = New turno
            x.tur_id = dtr("tur_id")
            x.nombre = dtr("tur_nombre")

            cbo.Items.Add(x)
        Next
    End Sub
    Public Sub llenaMineral(ByRef cbo As ComboBox)
        Dim cadsql As String
        cadsql = "Select * from TPMineral where tpmin_estado='Activo'"
        Dim adp As New SqlDataAdapter(cadsql, cadserver)
        Dim dta As New DataTable
        Dim idx As Integer
        adp.Fill(dta)
        ' Clearing comes after Fill, so if the query throws, the previous items are left in place.
        cbo.Items.Clear()
        For Each dtr As DataRow In dta.Rows
            Dim x As Mineral = New Mineral
            x.min_id = dtr("tpmin_id")
            x.nombre = dtr("tpmin_nombre")

            cbo.Items.Add(x)
        Next
    End Sub
    Public Sub llenaActividad(ByRef cbo As ComboBox)
        Dim cadsql As String
        cadsql = "Select * from TPActividadIxneno"
        Dim adp As New SqlDataAdapter(cadsql, cadserver)
        Dim dta As New DataTable
        Dim idx As Integer
        adp.Fill(dta)
        cbo.Items.Clear()
        For Each dtr As DataRow In dta.Rows
            Dim x As Actividad = New Actividad
            x.act_id = dtr("tpact_id")
            x.actividad = dtr("tpact_nombre")

            cbo.Items.Add(x)
        Next
    End Sub

    ''' <summary>
    ''' With at least one row, columns 0, 1, 3, 4, 6 and 7 of the first row are copied out, so the
    ''' query must return at least eight columns in that order. With no rows, only four of the
    ''' variables are reset, and xnivel and xnivel2 keep their earlier values.
    ''' </summary>
    Public Function ValidaUser(ByVal cadsql As String) As Boolean
        Dim adp As New SqlDataAdapter(cadsql, cadenasql)
        Dim dta As New DataTable
        adp.Fill(dta)
        If dta.Rows.Count > 0 Then
            xus_id = dta.Rows(0).Item(0)
            Xus = dta.Rows(0).Item(1)
            xloc_id = dta.Rows(0).Item(3)
            xlocal = dta.Rows(0).Item(4)
            xnivel = dta.Rows(0).Item(6)
            xnivel2 = dta.Rows(0).Item(7)
            Return True
        Else
            xus_id = 0
            Xus = ""
            xloc_id = 0
            xlocal = ""
            Return False
        End If
    End Function
    Public Sub LLenarGridview(ByRef Dgv1 As DataGridView, ByVal cadsql As String)
        Dim adp As New SqlDataAdapter(cadsql, cadserver)
        Dim dta As New DataTable
        Dim xcont As Integer = 0
        adp.Fill(dta)


        ' The row count is stored before binding, so callers can read it after this call.
        registrosGrilla = dta.Rows.Count



        ' Binds the DataTable itself, so edits made in the grid land in the same table.
        Dgv1.DataSource = dta
        Try
            If dta.Rows.Count <> 0 Then

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Open sits outside Try, so a connection failure reaches the caller, while an execution
    ''' failure is shown in a message box and Finally still closes the connection.
    ''' </summary>
    Public Sub GuardarDatos(ByVal Cadsql As String)
        Dim cn As New SqlConnection
        Dim cmd As SqlCommand


        cn.ConnectionString = cadserver
        cn.Open()
        cmd = New SqlCommand
        cmd.CommandText = Cadsql
        cmd.Connection = cn
        Try
            Dim rs As Integer
            rs = cmd.ExecuteNonQuery
            If rs <> 0 Then
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' State 0 is ConnectionState.Closed. With no Catch, execution errors reach the caller after
    ''' Finally has closed the connection.
    ''' </summary>
    Public Sub actualizaDato(ByVal sql As String)
        Dim cn As New SqlConnection(cadserver)
        If cn.State = 0 Then cn.Open()
        Try
            Dim comando As New SqlCommand(sql, cn)
            comando.ExecuteNonQuery()
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' ExecuteScalar returns the first column of the first row. With no rows it returns Nothing, so
    ''' the function returns Nothing.
    ''' </summary>
    Public Function actualizaDatos2(ByVal sql As String) As String
        If Cn.State = ConnectionState.Closed Then Cn.Open()
        Dim dato As String
        Dim comando As New SqlCommand(sql, Cn)
        Try
            dato = comando.ExecuteScalar
        Finally
            Cn.Close()
        End Try
        Return dato
    End Function
    ''' <summary>
    ''' Declared without a return type, so it returns Object holding the string from
    ''' actualizaDatos2.
    ''' </summary>
    Public Function actualizaDato2(ByVal sql As String)
        Return actualizaDatos2(sql)
    End Function
    Public Function buscarDato(ByVal cadsql As String) As Double
        Dim adp As New SqlDataAdapter(cadsql, cadserver)
        Dim dta As New DataTable
        adp.Fill(dta)
        If dta.Rows.Count > 0 Then
            ' Prefixing "0" before converting turns "12.5" into "012.5", which becomes 12.5, and
            ' an empty or NULL cell into "0", which becomes 0.
            Return 0 & dta.Rows(0).Item(0).ToString
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Adds columns 0 and 1 of each row as two separate items, so two rows give four alternating
    ''' entries; the query needs at least two columns.
    ''' </summary>
    Public Sub LlenarCBO2(ByRef combo As ComboBox, ByVal cadsql As String)
        Dim adp As New SqlDataAdapter(cadsql, cadserver)
        Dim dta As New DataTable
        Dim i As Integer
        adp.Fill(dta)
        combo.Items.Clear()
        For i = 0 To dta.Rows.Count - 1
            combo.Items.Add(dta.Rows(i)(0))
            combo.Items.Add(dta.Rows(i)(1))
        Next
    End Sub
    ''' <summary>
    ''' Clears the combo, then lists only the first column of each row.
    ''' </summary>
    Public Sub LlenarCBO(ByRef combo As ComboBox, ByVal cadsql As String)
        Dim adp As New SqlDataAdapter(cadsql, cadserver)
        Dim dta As New DataTable
        Dim i As Integer
        adp.Fill(dta)
        combo.Items.Clear()
        For i = 0 To dta.Rows.Count - 1
            combo.Items.Add(dta.Rows(i)(0))
        Next
    End Sub
    Public Sub LlenarLST(ByRef lista As ListBox, ByVal cadsql As String)
        Dim adp As New SqlDataAdapter(cadsql, cadserver)
        Dim dta As New DataTable
        Dim i As Integer
        adp.Fill(dta)
        lista.Items.Clear()
        For i = 0 To dta.Rows.Count - 1
            lista.Items.Add(dta.Rows(i)(0))
        Next
    End Sub
    Public Sub Llenarchklst(ByRef chklist As CheckedListBox, ByVal cadsql As String)
        Dim adp As New SqlDataAdapter(cadsql, cadserver)
        Dim dta As New DataTable
        Dim i As Integer
        adp.Fill(dta)
        chklist.Items.Clear()
        For i = 0 To dta.Rows.Count - 1
            chklist.Items.Add(dta.Rows(i)(0))
        Next
    End Sub

    Public Function buscarCodigo(ByVal cadsql As String) As Long
        Dim adp As New SqlDataAdapter(cadsql, cadserver)
        Dim dta As New DataTable
        adp.Fill(dta)
        If dta.Rows.Count > 0 Then
            ' Val reads the leading number of the text, so "42abc" gives 42 and "" gives 0; the
            ' Double it returns is converted to Long.
            Return Val(dta.Rows(0).Item(0).ToString & "")
        Else
            Return 0
        End If
    End Function
    Public Function generarCodigo(ByVal cadsql As String) As Long
        Dim adp As New SqlDataAdapter(cadsql, cadserver)
        Dim dta As New DataTable
        adp.Fill(dta)
        If dta.Rows.Count > 0 Then
            ' The text is converted and incremented, so "41" gives 42; a query with no rows yields
            ' 1 as the first code.
            Return dta.Rows(0).Item(0).ToString + 1
        Else
            Return 1
        End If
    End Function
    Public Function buscarDatostr(ByVal cadsql As String) As String
        ' Connects through modgen.cadenasql. A NULL cell gives "", and no rows returns 0, which is
        ' converted to "0".
        Dim adp As New SqlDataAdapter(cadsql, modgen.cadenasql)
        Dim dta As New DataTable
        adp.Fill(dta)
        If dta.Rows.Count > 0 Then
            Return dta.Rows(0).Item(0).ToString & ""
        Else
            Return 0
        End If
    End Function

    Public Sub verDatosDT(ByRef dt As DataTable, ByRef grilla As DataGridView)
        ' Passes the grid's current DataSource back through the ByRef parameter; the cast only
        ' succeeds when the grid was bound to a DataTable, as verDatos and LLenarGridview do.
        dt = grilla.DataSource
    End Sub

    Public Sub verDatos(ByRef grilla As DataGridView, ByRef cadsql As String)
        ' Uses the shared Cn; cadsql is passed ByRef but is never modified.
        Dim adp As New SqlClient.SqlDataAdapter(cadsql, Cn)
        Dim dta As New DataTable
        adp.Fill(dta)
        grilla.DataSource = dta
    End Sub
    ''' <summary>
    ''' Returns Object: the first cell unchanged, which may be DBNull, or the integer 0 when there
    ''' are no rows.
    ''' </summary>
    Public Function buscarid(ByVal sql As String)
        Dim adp As New System.Data.SqlClient.SqlDataAdapter(sql, Cn)
        Dim dta As New DataTable
        adp.Fill(dta)
        If dta.Rows.Count > 0 Then
            Return dta.Rows(0).Item(0)
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Returns the filled table without binding it, leaving display to the caller.
    ''' </summary>
    Public Function LlenarDT(ByVal cadsql As String) As DataTable
        Dim adp = New SqlDataAdapter(cadsql, cadserver)
        Dim dt = New DataTable
        adp.Fill(dt)
        Return dt
    End Function

End Class
