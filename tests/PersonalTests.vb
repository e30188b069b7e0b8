Imports System.IO
Imports System.Reflection

' Employees, their documents, attendance, extra services, clients and sites.
Public Class EmpleadosTests
    Implements IDisposable

    ''' <summary>
    ''' Database helper for this class: the tests use it to seed rows, check what the form saved,
    ''' and delete the test data again.
    ''' </summary>
    Private ReadOnly cls As clsBd
    Private ReadOnly f As frmEmpleados

    ''' <summary>
    ''' xUnit creates a new instance for each test, so every test logs in again and reopens the
    ''' employees form. The menu click has to come before the form is read from Formas, or the field
    ''' would hold whatever was stored there before the click.
    ''' </summary>
    Public Sub New()
        Entrar()
        cls = New clsBd
        Formas.MDIPrincipal.RegistroDePersonalToolStripMenuItem.PerformClick()
        f = Formas.frmEmpleados
    End Sub

    ''' <summary>
    ''' Runs after each test. It drops the form kept in Formas and deletes the rows that the test
    ''' created.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Formas.frmEmpleados = Nothing
        ' The subquery finds the test employees through their documents, so these document rows
        ' must be deleted while those employees still exist. If the employees were deleted first,
        ' the subquery would match nothing and the document rows would stay behind.
        cls.actualizaDato("Delete ControlDocumentos Where ncd_emp_id In (Select emp_id From T_Empleados Where emp_documento Like '9000%')")
        cls.actualizaDato("Delete T_Empleados Where emp_documento Like '9000%'")
    End Sub

    ''' <summary>
    ''' Fills only the header fields and saves, then looks up the new id by document number. Each
    ''' test passes its own document (90000001 to 90000004), so the lookup finds a single row.
    ''' </summary>
    Private Function NuevoEmpleado(dni As String) As Long
        f.btnnuevo.PerformClick()
        f.txtapellido.Text = "Prueba Novecientos"
        f.txtnombre.Text = "Ana"
        f.cbotpdoc.Text = "DNI"
        f.txtdnrodoc.Text = dni
        f.cboestadocivil.Text = "S"
        f.cbocargo.Text = "CONDUCTOR"
        f.cboestado.Text = "Activo"
        f.btnguardar1.PerformClick()
        ' Reads the id from the database rather than from the form, so the caller can compare it
        ' with what the form shows.
        Return cls.buscarCodigo("Select emp_id From T_Empleados Where emp_documento='" & dni & "'")
    End Function

    ' Types the file name into the photo's open dialog and presses its Open button, as a user does.
    Private Function SubirFoto(archivo As String) As List(Of String)
        ' hecho records that the dialog has already been answered, so later ticks do nothing.
        Dim d = f.OpenFileDialog1, hecho = False
        ' The dialog opens in a folder without pictures, not in the last one it remembers: Mono's dialog can hang closing while it draws thumbnails.
        d.InitialDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "vacia")).FullName
        d.FileName = Path.Combine(d.InitialDirectory, Path.GetFileName(archivo))
        ' Reads a non-public instance field of FileDialog by name from this dialog. GetField
        ' returns Nothing for an unknown name, so a wrong name fails with a null reference.
        Dim campo = Function(n As String) GetType(FileDialog).GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
        ' The timer's Tick is raised through the message loop, so the handler keeps running while
        ' the click below is still waiting on the dialog. The Using disposes the timer once the
        ' click returns.
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   ' Returns early until the dialog window is visible and has a
                                   ' handle.
                                   Dim dlg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Visible AndAlso x.IsHandleCreated AndAlso x.GetType().Name = "DialogForm")
                                   If hecho OrElse dlg Is Nothing Then Exit Sub
                                   ' Gets the worker thread that the dialog uses for its folder
                                   ' view. The name is typed only after that thread has finished.
                                   Dim vfs = campo("vfs"), hilo = CType(vfs.GetType().GetField("worker", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(vfs), Threading.Thread)
                                   If hilo IsNot Nothing AndAlso hilo.IsAlive Then Exit Sub
                                   ' hecho is set before acting, so a tick that arrives while the
                                   ' queued click is pending cannot type or click a second time.
                                   hecho = True
                                   CType(campo("fileNameComboBox"), ComboBox).Text = archivo
                                   ' BeginInvoke queues the Open click to run after this tick
                                   ' handler returns, instead of closing the dialog from inside
                                   ' the handler.
                                   dlg.BeginInvoke(New Action(AddressOf CType(campo("openSaveButton"), Button).PerformClick))
                               End Sub
            t.Start()
            ' The returned list holds the message texts that ConMensajes collected during the
            ' click. The tests compare it with the texts they expect.
            Return ConMensajes(Sub() f.btnfoto.PerformClick())
        End Using
    End Function

    ''' <summary>
    ''' Writes a square PNG of random colours, named after its side length, for example
    ''' fotos/400.png. Seeding Random with the side gives the same pixels on every run. At 400×400
    ''' there are 160000 pixels, or 480000 bytes of colour, and noise hardly compresses, so the file
    ''' stays above 200 KB; at 20×20 there are only 1200 bytes.
    ''' </summary>
    Private Shared Function Imagen(lado As Integer) As String
        Dim r As New Random(lado), ruta = Path.Combine(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "fotos")).FullName, lado & ".png")
        Using b As New Bitmap(lado, lado)
            For x = 0 To lado - 1
                For y = 0 To lado - 1
                    b.SetPixel(x, y, Color.FromArgb(r.Next(256), r.Next(256), r.Next(256)))
                Next
            Next
            b.Save(ruta, Imaging.ImageFormat.Png)
        End Using
        Return ruta
    End Function

    <Fact>
    Public Sub UnEmpleadoNuevoSeGuardaYSeEdita()
        Assert.True(f.Visible)
        ' The grid must already list the seeded employee in column 1 before anything is added.
        Assert.Contains("Quispe Huaman", f.dgvdatos.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
        Dim id = NuevoEmpleado("90000001")
        ' The form shows the id padded to eight digits; for example, an id of 57 shows as
        ' "00000057".
        Assert.Equal(Right("00000000" & id, 8), f.txtID.Text)
        ' The expected text puts surname before given name in Emp_Datos, and the view returns the
        ' document type, job and state as names.
        Assert.Equal("Prueba Novecientos Ana|DNI|CONDUCTOR|Activo", cls.buscarDatostr("Select Emp_Datos+'|'+TpDocumento+'|'+Cargo+'|'+Estado From V_Empleados Where emp_id=" & id))
        f.btnmodificar.PerformClick()
        f.txtnombre.Text = "Ana Maria"
        f.cbocargo.Text = "MECANICO"
        f.btnguardar1.PerformClick()
        Assert.Equal("Prueba Novecientos Ana Maria|MECANICO", cls.buscarDatostr("Select Emp_Datos+'|'+Cargo From V_Empleados Where emp_id=" & id))
        ' After an edit is saved, the test expects the grid to hold exactly one row.
        Assert.Equal(1, f.dgvdatos.Rows.Count)
        ' Tab 3 holds the work fields that btnGuardarDL saves; tab 4 holds the pay fields that
        ' btnguardarDP saves. Each tab is selected before its fields are filled.
        f.TabControl1.SelectedIndex = 3
        f.cboJefeinmediato.Text = "Jefe de Taller"
        f.cbomodalidad.Text = "Plazo Fijo"
        f.CboLocalasig.Text = "Terminal Lima"
        f.btnGuardarDL.PerformClick()
        f.TabControl1.SelectedIndex = 4
        f.cbobancocta.Text = "BCP"
        f.txtNroCta.Text = "191-0001"
        f.cboAfp.Text = "Prima"
        f.cboTipoComi.Text = "Mixta"
        f.txtMontocomi.Text = "1.5"
        f.txtSueldoBasico.Text = "2100.50"
        f.btnguardarDP.PerformClick()
        ' The cast to varchar must give back "2100.50", so the salary has to be stored with two
        ' decimals.
        Assert.Equal("Jefe de Taller|Plazo Fijo|Terminal Lima|BCP|191-0001|2100.50", cls.buscarDatostr("Select jefeInmediato+'|'+Modalidad+'|'+NomLocal+'|'+BancoCta+'|'+NroCta+'|'+cast(SueldoBasico as varchar) From V_Empleados Where emp_id=" & id))
        ' The commission type is checked through its stored id, which the test expects to be 4 for
        ' "Mixta".
        Assert.Equal(4, cls.buscarCodigo("Select emp_tpcomiafp_id From T_EMPLEADOS Where emp_id=" & id))
    End Sub

    <Fact>
    Public Sub LaFotoDeMasDe200KBSeRechaza()
        ' The rejected photo must leave the picture exactly as it was, and only the accepted one
        ' may reach the database.
        Dim id = NuevoEmpleado("90000002")
        Dim antes = f.picFoto.Image
        Assert.Equal({"El tamaño excede los 200 KB, favor ajuste el tamaño de imagen"}, SubirFoto(Imagen(400)))
        ' Assert.Same requires the very same Image object, so a rejection must not even reload the
        ' previous picture.
        Assert.Same(antes, f.picFoto.Image)
        Dim chica = Imagen(20)
        Assert.Empty(SubirFoto(chica))
        Assert.Equal(20, f.picFoto.Image.Width)
        f.btnguardar1.PerformClick()
        ' The stored bytes are decoded back into an image, which proves that the 20-pixel photo
        ' was saved and not the rejected 400-pixel one.
        Dim foto As Byte() = cls.LlenarDT("Select emp_foto From T_Empleados Where emp_id=" & id).Rows(0)(0)
        Assert.Equal(20, Image.FromStream(New MemoryStream(foto)).Width)
    End Sub

    <Fact>
    Public Sub UnaUbicacionErradaNoSeGuarda()
        ' Huaura with Lurin must be refused; Lima with Lurin must be saved.
        Dim id = NuevoEmpleado("90000003")
        f.TabControl1.SelectedIndex = 1
        f.txtdireccion.Text = "Av. Prueba 900"
        f.cbodepa.Text = "Lima"
        f.cboprov.Text = "Huaura"
        f.cboDistrito.Text = "Lurin"
        Assert.Equal({"Los datos de ubicacion no son correctas"}, ConMensajes(Sub() f.btnGuardarDU.PerformClick()))
        ' isnull turns a missing address into an empty string, so an empty result shows that
        ' nothing was written.
        Assert.Equal("", cls.buscarDatostr("Select isnull(dirDomicilio,'') From V_Empleados Where emp_id=" & id))
        f.cboprov.Text = "Lima"
        ' The district is typed again after the province changes, in the order a user would
        ' follow.
        f.cboDistrito.Text = "Lurin"
        Assert.Empty(ConMensajes(Sub() f.btnGuardarDU.PerformClick()))
        Assert.Equal("Av. Prueba 900|Lurin", cls.buscarDatostr("Select dirDomicilio+'|'+Distrito From V_Empleados Where emp_id=" & id))
    End Sub

    <Fact>
    Public Sub UnDocumentoRenovableSeAgrega()
        Dim id = NuevoEmpleado("90000004")
        f.TabControl1.SelectedIndex = 5
        ' ConDialogo opens the document dialog through the click and runs the second lambda
        ' against it.
        ConDialogo(Of frmAgregarcontrolDoc)(Sub() f.cmdagregar.PerformClick(),
            Sub(d)
                d.cbodoc.Text = "Examen Medico"
                d.dtfecha1.Value = New Date(2025, 1, 10)
                ' The expiry date is one year from today, so the document reads "Vigente" whatever
                ' day the test runs.
                d.dtfecha2.Value = Now.Date.AddYears(1)
                d.txtobserva.Text = "anual"
                d.btnagregar.PerformClick()
            End Sub)
        Dim g = f.datagridDocs
        Assert.Equal(1, g.Rows.Count)
        ' Joins the document name, the issue date formatted as dd/MM/yyyy, the note and the state,
        ' in that order.
        Assert.Equal("Examen Medico|10/01/2025|anual|Vigente", String.Join("|", g.Rows(0).Cells(1).Value, CDate(g.Rows(0).Cells(2).Value).ToString("dd/MM/yyyy"), g.Rows(0).Cells(4).Value, g.Rows(0).Cells(5).Value))
    End Sub
End Class

' Attendance of a site on 12/03/2030 (Tuesday), with its staff, rates and a client.
Public Class AsistenciaTests
    Implements IDisposable

    ''' <summary>
    ''' Database helper used for seeding, for reading attendance back, and for cleanup.
    ''' </summary>
    Private ReadOnly cls As clsBd
    Private ReadOnly f As FrmAsistencia
    ''' <summary>
    ''' A fixed day, 12 March 2030. Estados filters on '20300312', which is the same day.
    ''' </summary>
    Private Shared ReadOnly Dia As New Date(2030, 3, 12)

    ''' <summary>
    ''' Cleans up first, then seeds two sites, three employees and two rates before opening the form
    ''' on Dia and "Sede Prueba".
    ''' </summary>
    Public Sub New()
        ' Asistencia is open to every level; its Cliente panel lists the clients of the login site.
        Entrar("administrador", "6666", "Administracion")
        cls = New clsBd
        ' Cleaning before the inserts removes rows left by an interrupted run, since those would
        ' clash with the fixed ids below.
        Limpiar()
        ' Both site ids fall inside the 930–939 range that Limpiar deletes.
        cls.actualizaDato("Insert Into Locales Values (930,'Sede Prueba','Terminal','Operaciones','Activo','','RRHH','Operaciones',1),(931,'Otra Sede','Terminal','Operaciones','Activo','','RRHH','Operaciones',1)")
        ' Two employees belong to site 930. The third belongs to site 931, so the DNI test can
        ' check that someone from another site is refused.
        cls.actualizaDato("Insert Into T_Empleados (emp_id,emp_apellidos,emp_nombres,emp_documento,emp_carg_id,emp_estado,emp_local_id,emp_fechaing) Values " &
            "(930,'Alva','Luis','90093001',1,'Activo',930,'20200101'),(931,'Bravo','Rosa','90093002',2,'Activo',930,'20200101'),(932,'Cueva','Ivan','90093003',2,'Activo',931,'20200101')")
        ' The rates are 15 for code A and 30 for DLT; both rows carry 930 as their second value.
        ' The extra-service test expects to see the 15.
        cls.actualizaDato("Insert Into MontoServicio Values (930,930,'A',15),(931,930,'DLT',30)")
        Formas.MDIPrincipal.AsistenciaToolStripMenuItem.PerformClick()
        f = Formas.FrmAsistencia
        ' The date is set before the site is chosen.
        f.DtpAsistencia.Value = Dia
        f.CboLocal.SelectedItem = "Sede Prueba"
    End Sub

    ''' <summary>
    ''' First deletes the attendance and service rows, found by site name, then the employees, rates
    ''' and sites in the id range 930–939.
    ''' </summary>
    Private Sub Limpiar()
        For Each t In {"ServicioAdicional Where SerAdd_sede", "Asistencia Where Asis_sede", "MasterAsistencia Where MAsis_sede"}
            cls.actualizaDato("Delete " & t & " In ('Sede Prueba','Otra Sede')")
        Next
        For Each t In {"T_Empleados Where emp_id", "MontoServicio Where mser_id", "Locales Where loc_id"}
            cls.actualizaDato("Delete " & t & " Between 930 And 939")
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Formas.FrmAsistencia = Nothing
        Limpiar()
    End Sub

    Private Function Fila(dni As String) As DataGridViewRow
        ' First throws if no row has that DNI, which fails the test at this point.
        Return f.DgvAsistencias.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("dni").Value = dni)
    End Function

    ' Clicks the check box of a column in the row of that DNI, as a user does.
    Private Sub Marcar(dni As String, columna As String)
        Dim c = Fila(dni).Cells(columna)
        ' The current cell is set first, so a handler that reads the current cell sees the clicked
        ' one.
        f.DgvAsistencias.CurrentCell = c
        ' Grid cells have no PerformClick, so the click is raised through the grid's protected
        ' OnCellContentClick.
        Disparar(f.DgvAsistencias, "OnCellContentClick", New DataGridViewCellEventArgs(c.ColumnIndex, c.RowIndex))
    End Sub

    Private Function Estados() As String
        ' Builds "document:state/justification" for each employee, joined by ";" and ordered by
        ' document; for example, "90093001:/;90093002:Descanso/Descanso". An employee who has not
        ' been marked shows as "90093001:/".
        Return String.Join(";", cls.LlenarDT("Select Documento+':'+Estado+'/'+Justifica From V_Asistencia Where Sede='Sede Prueba' And FEntrada='20300312' Order By Documento").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
    End Function

    <Fact>
    Public Sub LaSedeListaSuPersonalYSeMarcaUnoYTodos()
        Assert.True(Formas.MDIPrincipal.AsistenciaToolStripMenuItem.Enabled)
        Assert.Contains("Sede Prueba", f.CboLocal.Items.Cast(Of String))
        Assert.Equal({"90093001", "90093002"}, f.DgvAsistencias.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("dni").Value)))
        ' Right after the site is chosen, both employees already have attendance rows with an
        ' empty state.
        Assert.Equal("90093001:/;90093002:/", Estados())
        Assert.True(f.DgvAsistencias.Columns("dlt").Visible)
        Marcar("90093002", "descanso")
        Assert.Equal("90093001:/;90093002:Descanso/Descanso", Estados())
        Assert.True(Fila("90093002").Cells("descanso").Value)
        Marcar("90093001", "asistio")
        Assert.Equal("90093001:Asistio/Diurno;90093002:Descanso/Descanso", Estados())
        ' A double-click on the grid asks a question, which is answered Yes. It marks everyone
        ' present and overrides the Descanso set earlier.
        Assert.Equal({"Marcar Asistencia a todos los Empleados"}, ConMensajes(Sub() Disparar(f.DgvAsistencias, "OnDoubleClick", EventArgs.Empty), DialogResult.Yes))
        Assert.Equal("90093001:Asistio/Diurno;90093002:Asistio/Diurno", Estados())
        Assert.Equal("2", f.T4.Text)
        Assert.Equal("0", f.T5.Text)
    End Sub

    <Fact>
    Public Sub UnServicioAdicionalGuardaSuImporteYCliente()
        Marcar("90093001", "asistio")
        ' Once Alva is marked present, the extra-service grid lists the rate of 15.
        Assert.Equal({15D}, f.DgvAdicional.Rows.Cast(Of DataGridViewRow).Select(Function(r) CDec(r.Cells("ServAdd").Value)))
        f.DgvAdicional.CurrentCell = f.DgvAdicional.Rows(0).Cells(0)
        ' Clicking the extra-service row copies its amount into TxtAdicional.
        Disparar(f.DgvAdicional, "OnClick", EventArgs.Empty)
        Assert.Equal("15", f.TxtAdicional.Text)
        ' "Minera Norte" is not inserted by this class; the client panel lists it for the login
        ' site.
        Dim cli = f.DgvCliente.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("clicorp_nombre").Value = "Minera Norte")
        f.DgvCliente.CurrentCell = cli.Cells(1)
        Disparar(f.DgvCliente, "OnClick", EventArgs.Empty)
        Assert.Equal("Minera Norte", f.TxtCliente.Text)
        ' The view must show the site, client, employee and amount, with the amount stored as
        ' 15.00.
        Assert.Equal("Sede Prueba|Minera Norte|Alva Luis|15.00", cls.buscarDatostr("Select SerAdd_sede+'|'+clicorp_nombre+'|'+Emp_Datos+'|'+cast(SerAdd_importe as varchar) From V_ServicioAdicional Where SerAdd_sede='Sede Prueba'"))
    End Sub

    <Fact>
    Public Sub SeAgregaYRetiraPersonalPorDni()
        f.TxtDni.Text = "90093999"
        ' A DNI with no employee gives a message, and nothing is added.
        Assert.Equal({"No Existe Personal con DNI:90093999"}, ConMensajes(Sub() f.BtnBuscar.PerformClick()))
        f.TxtDni.Text = "90093001"
        f.BtnBuscar.PerformClick()
        ' Alva is already in the grid, so adding him again is refused.
        Assert.Equal({"Personal ya existe en la lista"}, ConMensajes(Sub() f.BtnAgregar.PerformClick()))
        f.TxtDni.Text = "90093003"
        f.BtnBuscar.PerformClick()
        Assert.Equal("Cueva, Ivan", f.LblNombres.Text)
        ' Cueva belongs to "Otra Sede", so he is found and named but not added.
        Assert.Equal({"Personal no corresponde a esta Sede"}, ConMensajes(Sub() f.BtnAgregar.PerformClick()))
        f.DgvAsistencias.CurrentCell = Fila("90093002").Cells("nombres")
        ' Removing Bravo asks for confirmation, answered Yes. Estados then lists only Alva, so his
        ' attendance row is gone too.
        ConMensajes(Sub() f.BtnElimina.PerformClick(), DialogResult.Yes)
        Assert.Equal("90093001:/", Estados())
        f.TxtDni.Text = "90093002"
        f.BtnBuscar.PerformClick()
        Assert.Equal({"Personal Agregado "}, ConMensajes(Sub() f.BtnAgregar.PerformClick()))
        ' An employee added back by DNI starts as "Falta/Falto".
        Assert.Equal("90093001:/;90093002:Falta/Falto", Estados())
        Assert.Equal(2, f.DgvAsistencias.Rows.Count)
    End Sub

    <Fact>
    Public Sub GuardarAvisaDelPersonalSinAsistencia()
        Marcar("90093001", "asistio")
        ' With one of the two employees still unmarked, saving warns about exactly 1 person.
        Assert.Equal({"Tiene 1 Persona(s) que aún no tienen registro de asistencia" & vbCrLf & "Verifique su registro y complete la información. "}, ConMensajes(Sub() f.BtnGuardarAsistencia.PerformClick()))
        Marcar("90093002", "falta")
        ' Once both employees have a mark, saving shows no message.
        Assert.Empty(ConMensajes(Sub() f.BtnGuardarAsistencia.PerformClick()))
    End Sub

    <Fact>
    Public Sub LaVistaMensualSeExportaYLasEstadisticasCuentan()
        Marcar("90093001", "asistio")
        Marcar("90093002", "permiso")
        f.BtnVistaPrevia.PerformClick()
        Assert.Equal("ASISTENCIA MES DE MARZO", f.LblTitVista.Text)
        Dim g = f.DgvVistaAsistencia
        ' Day 12 of the monthly view is column D12, and each cell shows the justification for that
        ' day.
        Assert.Equal({"90093001|Diurno", "90093002|Permiso"}, g.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Doc").Value & "|" & r.Cells("D12").Value))
        f.BtnExporta.PerformClick()
        ' Exportado returns the lines of the exported CSV. The third line belongs to Bravo and
        ' must contain "Permiso".
        Dim csv = Exportado()
        Assert.StartsWith("Ord,Doc,Nombre,Cargo,FecIng,D01,", csv(0))
        Assert.StartsWith("1,90093001,Alva Luis,CONDUCTOR,", csv(1))
        Assert.Contains(",Permiso,", csv(2))
        f.Button3.PerformClick()
        ' The statistics count one present, one on leave and no absences.
        Assert.Equal({"1", "1", "0"}, {f.TxtA.Text, f.TxtP.Text, f.TxtF.Text})
    End Sub
End Class

' The extra services of March 2030 summed by site, client and person.
Public Class AdicionalesTests
    Implements IDisposable

    ''' <summary>
    ''' Database helper used for seeding and cleanup.
    ''' </summary>
    Private ReadOnly cls As clsBd

    ''' <summary>
    ''' Seeds two employees (at sites 9 and 2), two clients and four services. Three services fall
    ''' in March 2030 and one on 20 April 2030.
    ''' </summary>
    Public Sub New()
        Entrar()
        cls = New clsBd
        Limpiar()
        cls.actualizaDato("Insert Into T_Empleados (emp_id,emp_apellidos,emp_nombres,emp_estado,emp_local_id) Values (933,'Diaz','Eva','Activo',9),(934,'Estrada','Jose','Activo',2)")
        cls.actualizaDato("Insert Into CCostoClicorp Values (933,'Cliente Norte',9,'Activo'),(934,'Cliente Sur',2,'Activo')")
        ' March sums: Terminal Lima has 15 + 20.5 = 35.50, Operaciones has 30, and the total is
        ' 65.50. The April row of 99 counts only when the range reaches April.
        cls.actualizaDato("Insert Into ServicioAdicional Values (933,0,933,'20300310',15,'Terminal Lima',933,'A'),(934,0,933,'20300311',20.5,'Terminal Lima',934,'A')," &
            "(935,0,934,'20300311',30,'Operaciones',934,'DLT'),(936,0,934,'20300420',99,'Operaciones',934,'DLT')")
    End Sub

    Private Sub Limpiar()
        ' Service rows are deleted before the clients and employees they point to.
        For Each t In {"ServicioAdicional Where SerAdd_id", "CCostoClicorp Where ccclicorp_id", "T_Empleados Where emp_id"}
            cls.actualizaDato("Delete " & t & " Between 933 And 939")
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Formas.FrmResAdicionales = Nothing
        Limpiar()
    End Sub

    ''' <summary>
    ''' Opens the summary and sets the range to March 2030, which leaves out the April row of 99.
    ''' </summary>
    Private Function Abrir() As FrmResAdicionales
        Formas.MDIPrincipal.ResumenDeAdicionalesToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmResAdicionales
        f.DtpDesde.Value = New Date(2030, 3, 1)
        f.DtpHasta.Value = New Date(2030, 3, 31)
        Return f
    End Function

    Private Shared Function Filas(g As DataGridView) As String()
        ' Joins each row's cells with "|", so a row reads like "Operaciones|30.00".
        Return g.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))).ToArray()
    End Function

    <Fact>
    Public Sub ElResumenSumaPorSedeClienteYPersonaYSeExporta()
        Dim f = Abrir()
        f.RdBSede.Checked = True
        ' Rows are grouped by site and ordered by name; the total box shows 15 + 20.5 + 30.
        Assert.Equal({"Operaciones|30.00", "Terminal Lima|35.50"}, Filas(f.DgvAdicionales))
        Assert.Equal("65.50", f.TextBox1.Text)
        f.RdBCliPer.Checked = True
        Assert.Equal({"Cliente Norte|Diaz Eva|15.00", "Cliente Sur|Diaz Eva|20.50", "Cliente Sur|Estrada Jose|30.00"}, Filas(f.DgvAdicionales))
        f.RdBSede.Checked = True
        ' After sorting, row 1 is Terminal Lima. Double-clicking it shows that site's services by
        ' client.
        f.DgvAdicionales.CurrentCell = f.DgvAdicionales.Rows(1).Cells(0)
        Disparar(f.DgvAdicionales, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal({"Cliente Norte|15.00", "Cliente Sur|20.50"}, Filas(f.DgvAdicionales))
        Assert.Equal("35.50", f.TextBox1.Text)
        f.BtnExporta.PerformClick()
        Dim csv = Exportado()
        ' The export has the header, the two client rows, two lines holding only a comma, and the
        ' total.
        Assert.Equal({"Cliente,Importe", "Cliente Norte,15.00", "Cliente Sur,20.50", ",", ",", "Total :,35.50"}, csv)
    End Sub

    <Fact>
    Public Sub UnUsuarioDeNivelBajoVeSoloSuSede()
        ' The seed links this user to an employee of Terminal Lima.
        Entrar("adicionales", "2222", "Operaciones")
        Formas.MDIPrincipal.ResumenDeAdicionalesToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmResAdicionales
        ' The grid is empty before any date range is set.
        Assert.Empty(Filas(f.DgvAdicionales))
        f.DtpDesde.Value = New Date(2030, 3, 1)
        f.DtpHasta.Value = New Date(2030, 4, 30)
        f.RdBPersona.Checked = True
        ' Even with April included, only Diaz's Terminal Lima services appear (15 + 20.5).
        ' Estrada's 30 and 99 belong to Operaciones.
        Assert.Equal({"Diaz Eva|35.50"}, Filas(f.DgvAdicionales))
        ' A client's detail keeps to the user's site too.
        f.RdBCliente.Checked = True
        ' Among the clients, row 1 is "Cliente Sur". Its detail shows only Diaz's 20.50, without
        ' Estrada's Operaciones rows.
        f.DgvAdicionales.CurrentCell = f.DgvAdicionales.Rows(1).Cells(0)
        Disparar(f.DgvAdicionales, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal({"Cliente Sur|Diaz Eva|20.50"}, Filas(f.DgvAdicionales))
    End Sub
End Class

' Clients by RUC or DNI.
Public Class ClientesTests
    Implements IDisposable

    Private ReadOnly cls As clsBd

    Public Sub New()
        Entrar()
        cls = New clsBd
        ' Test clients have documents starting with 9099 or 2099, so this pattern finds all of
        ' them before and after the test.
        cls.actualizaDato("Delete CLIENTES2 Where cli_doc Like '9099%' Or cli_doc Like '2099%'")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Formas.FrmClienteNew = Nothing
        cls.actualizaDato("Delete CLIENTES2 Where cli_doc Like '9099%' Or cli_doc Like '2099%'")
    End Sub

    <Fact>
    Public Sub SeRegistranClientesConRucYDni()
        Formas.MDIPrincipal.ClientesToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmClienteNew
        f.txtRucDni.Text = "20100000001"
        Disparar(f.txtRucDni, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        ' Pressing Enter on an existing RUC loads that client's id, name and state.
        Assert.Equal({"1", "Minera Norte S.A.C.", "Activo"}, {f.lblcli_id.Text, f.txtCliente.Text, f.cboestado.Text})
        ' Each case gives the document, the name, the expected cli_tpdoc and the given names. The
        ' RUC case expects "6", a disabled given-name box and "0" stored as its given names. The
        ' DNI case expects "1" and an enabled box.
        For Each c In {({"20990000001", "Transportes Prueba SAC", "6", "0"}), ({"90990001", "Perez Lopez", "1", "Ana Lucia"})}
            f.btnNuevo.PerformClick()
            f.txtRucDni.Text = c(0)
            Disparar(f.txtRucDni, "OnKeyDown", New KeyEventArgs(Keys.Enter))
            Assert.Equal(c(2) = "1", f.txtnombre.Enabled)
            f.txtCliente.Text = c(1)
            If f.txtnombre.Enabled Then f.txtnombre.Text = c(3)
            f.txtdir.Text = "Av. Prueba 1"
            f.txtTelf.Text = "014000999"
            f.btnguardar.PerformClick()
            ' The id is found by document, then compared with the label the form shows.
            Dim id = cls.buscarCodigo("Select cli_id From CLIENTES2 Where cli_doc='" & c(0) & "'")
            Assert.Equal(CStr(id), f.lblcli_id.Text)
            ' Both new clients are expected to get cli_codigo 1001.
            Assert.Equal(c(1) & "|" & c(3) & "|Av. Prueba 1|Activo|1001|" & c(2), cls.buscarDatostr("Select cli_Apellidos+'|'+cli_Nombres+'|'+cli_dir+'|'+cli_estado+'|'+cast(cli_codigo as varchar)+'|'+cli_tpdoc From CLIENTES2 Where cli_id=" & id))
            ' Saving it again edits the same client.
            f.txtdir.Text = "Av. Prueba 2"
            f.btnguardar.PerformClick()
            ' The grid shows a single row for this document, carrying the new address, so the
            ' second save updated the client rather than adding another.
            Assert.Equal({c(0) & "|Av. Prueba 2"}, f.dgvDatos.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("Cli_doc").Value & "|" & r.Cells("cli_dir").Value))
        Next
        ' The DNI client loaded again with Enter keeps its names through the next Guardar.
        f.btnNuevo.PerformClick()
        f.txtRucDni.Text = "90990001"
        Disparar(f.txtRucDni, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        ' Enter loads the stored given names back into the enabled box.
        Assert.Equal("Ana Lucia", f.txtnombre.Text)
        f.txtdir.Text = "Av. Prueba 3"
        f.btnguardar.PerformClick()
        Assert.Equal("Perez Lopez|Ana Lucia|Av. Prueba 3", cls.buscarDatostr("Select cli_Apellidos+'|'+cli_Nombres+'|'+cli_dir From CLIENTES2 Where cli_doc='90990001'"))
    End Sub
End Class

' Sites and areas, listed, added, edited, annulled and exported.
Public Class LocalesTests
    Implements IDisposable

    Private ReadOnly cls As clsBd
    Private ReadOnly f As FrmConsultaLocales

    Public Sub New()
        Entrar()
        cls = New clsBd
        ' Test sites are named "Agencia Prueba…", so this pattern removes leftovers before the
        ' test and again in Dispose.
        cls.actualizaDato("Delete Locales Where loc_nombre Like 'Agencia Prueba%'")
        Formas.MDIPrincipal.LocalesToolStripMenuItem.PerformClick()
        f = Formas.FrmConsultaLocales
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Formas.FrmConsultaLocales = Nothing
        Formas.FrmLocales = Nothing
        cls.actualizaDato("Delete Locales Where loc_nombre Like 'Agencia Prueba%'")
    End Sub

    Private Function Fila(nombre As String) As DataGridViewRow
        ' FirstOrDefault returns Nothing when no row has the name, which the final Assert.Null
        ' relies on.
        Return f.DgvLocales.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) r.Cells("Nombre").Value = nombre)
    End Function

    <Fact>
    Public Sub UnLocalSeCreaEditaAnulaYExporta()
        Assert.NotNull(Fila("Terminal Lima"))
        Dim faltan As List(Of String) = Nothing
        ConDialogo(Of FrmLocales)(Sub() f.BtnNuevo.PerformClick(),
            Sub(d)
                d.TxtNombre.Text = "Agencia Prueba"
                ' A save with only the name filled must refuse and report the missing data. Its
                ' messages are kept so they can be checked after the dialog closes.
                faltan = ConMensajes(Sub() d.BtnGuardar.PerformClick())
                ' A new site starts with the state "Activo".
                Assert.Equal("Activo", d.CboEstado.Text)
                d.CboAlcance.Text = "Terminal"
                d.CboArea.Text = "Operaciones"
                d.CboLocalidad.Text = "Huacho"
                d.CboDependencia.Text = "RRHH"
                d.BtnGuardar.PerformClick()
            End Sub)
        Assert.Equal({"Faltan Datos"}, faltan)
        ' The number is kept so the site can still be found after it is renamed.
        Dim reg = Fila("Agencia Prueba").Cells("Reg").Value
        Assert.Equal("Huacho|Terminal|Operaciones|RRHH|Activo", String.Join("|", {"Localidad", "Alcance", "Area", "Dependencia", "Estado"}.Select(Function(c) Fila("Agencia Prueba").Cells(c).Value)))
        f.DgvLocales.CurrentCell = Fila("Agencia Prueba").Cells(1)
        ConDialogo(Of FrmLocales)(Sub() f.BtnEditar.PerformClick(),
            Sub(d)
                Assert.Equal({CStr(reg), "Agencia Prueba", "Huacho", "RRHH"}, {d.TxtNroReg.Text, d.TxtNombre.Text, d.CboLocalidad.Text, d.CboDependencia.Text})
                d.TxtNombre.Text = "Agencia Prueba Norte"
                d.CboEstado.Text = "Inactivo"
                d.BtnGuardar.PerformClick()
            End Sub)
        Assert.Equal("Inactivo", Fila("Agencia Prueba Norte").Cells("Estado").Value)
        f.BtnExportar.PerformClick()
        Dim csv = Exportado()
        Assert.Equal("Reg,Nombre,Localidad,Alcance,Area,Dependencia,COperaciones,Estado", csv(0))
        ' COperaciones exports as an empty field for this site.
        Assert.Contains(reg & ",Agencia Prueba Norte,Huacho,Terminal,Operaciones,RRHH,,Inactivo", csv)
        f.DgvLocales.CurrentCell = Fila("Agencia Prueba Norte").Cells(1)
        f.BtnEliminar.PerformClick()
        ' Deleting sets the state to "Anulado" and keeps the row.
        Assert.Equal("Anulado", cls.buscarDatostr("Select loc_estado From Locales Where loc_id=" & reg))
        f.llenardatos()
        ' After the list is reloaded, the annulled site is no longer listed.
        Assert.Null(Fila("Agencia Prueba Norte"))
    End Sub

    <Fact>
    Public Sub EditarSinSeleccionAvisa()
        f.DgvLocales.CurrentCell = Nothing
        ' With no current cell, Editar gives a warning.
        Assert.Equal({"Seleccione un Registro para Editarlo"}, ConMensajes(Sub() f.BtnEditar.PerformClick()))
    End Sub
End Class
