' The program's data paths (clsBd, TableAdapters) against the database served by the SQL Server stand-in.
Public Class BaseDatosTests
    ''' <summary>
    ''' This is a fresh clsBd for each test. xUnit builds a new instance of the class per test, so
    ''' the constructor runs before every one.
    ''' </summary>
    Private ReadOnly cls As clsBd

    Public Sub New()
        ' The login comes first, and clsBd is created only after it.
        Entrar()
        cls = New clsBd
    End Sub

    <Fact>
    Public Sub UnaConsultaLlenaLaGrillaConSusTipos()
        Dim dgv As New DataGridView
        cls.LLenarGridview(dgv, "Select us_id,Usuario,nivel From V_Usuarios Where Estado='Activo' order by us_id")
        Dim dt As DataTable = dgv.DataSource
        Assert.Equal("Admin", dt.Rows(0)("Usuario"))
        Assert.IsType(Of Integer)(dt.Rows(0)("nivel"))
        ' LLenarGridview also records the number of rows it loaded in registrosGrilla, and that
        ' count has to match the table bound to the grid.
        Assert.Equal(dt.Rows.Count, registrosGrilla)
    End Sub

    <Fact>
    Public Sub UnaEscrituraSeLeeDeVuelta()
        ' The delete lets the test run again after an earlier run. The same row is named as
        ' 20260110, 2026-01-10 and 10/01/2026, and all three forms have to reach it.
        cls.actualizaDato("Delete TipoCambio Where tc_fecha='20260110'")
        cls.actualizaDato("Insert TipoCambio Values('2026-01-10',3.705,3.712)")
        Assert.Equal(3.712, cls.buscarDato("Select tc_venta From TipoCambio Where tc_fecha='10/01/2026'"))
        Assert.IsType(Of Date)(cls.LlenarDT("Select tc_fecha From TipoCambio Where tc_fecha='20260110'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub UnErrorDeSqlLlegaAlProgramaComoMensaje()
        ' The SQL error must not escape as an exception. It has to surface as exactly one message
        ' box, which ConMensajes answers, and the text must name the missing table.
        Dim mensajes = ConMensajes(Sub() cls.GuardarDatos("Insert NoExiste Values(1)"))
        Assert.Contains("NoExiste", Assert.Single(mensajes))
    End Sub

    <Fact>
    Public Sub UnProcedimientoSinExecDevuelveSusFilas()
        ' The procedure name is sent without EXEC, as the first statement of the batch.
        Dim dt = cls.LlenarDT("spKardexSaldo 20991231,8")
        Assert.True(dt.Rows.Count > 0)
        Assert.IsType(Of Decimal)(dt.Rows(0)("CostoTotal"))
    End Sub
End Class
