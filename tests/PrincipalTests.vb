' Log in and the OT board of the main window, with the users form.
Public Class PrincipalTests
    Implements IDisposable

    ''' <summary>
    ''' Database helper used for seeding, cleanup and checks.
    ''' </summary>
    Private ReadOnly cls As clsBd

    Public Sub New()
        Entrar()
        cls = New clsBd
        ' OTs are deleted before the buses, users and sites they refer to. Every seeded id is 900
        ' or above.
        cls.actualizaDato("Delete OrdenTrabajo Where ot_id>=900")
        cls.actualizaDato("Delete T_Buses Where bus_id>=900")
        cls.actualizaDato("Delete Usuarios Where us_id>=900")
        cls.actualizaDato("Delete Locales Where loc_id>=900")
        ' The doubled quote puts a real apostrophe into the name "Taller D'Or".
        cls.actualizaDato("Insert Into Locales (loc_id,loc_nombre,loc_tipoArea,loc_estado) Values (900,'Taller D''Or','Taller','Activo')")
        cls.actualizaDato("Insert Into Usuarios Values (900,'dor','1',900,3,'Activo')")
        For Each b In {"901,'901','ZZ1-901'", "902,'902','ZZ2-902'"}
            cls.actualizaDato("Insert Into T_Buses (bus_id,bus_nro,bus_placa) Values (" & b & ")")
        Next
        ' Each entry holds the OT id, the bus, a third value and the state. OT 904 carries 900,
        ' the site of user "dor", who is expected to see only that OT.
        For Each ot In {"901,901,6,'OT Aperturada'", "902,902,7,'OT Aperturada'", "903,901,6,'OT Concluida'", "904,902,900,'OT Aperturada'"}
            ' Splitting on commas works because no value contains a comma.
            Dim v = ot.Split(","c)
            cls.actualizaDato("Insert OrdenTrabajo Values (" & v(0) & ",'20261201 08:00',1," & v(1) & ",0,0,'20261201 18:00','revision','','test'," & v(3) & ",1000," & v(2) & ",0,0,'')")
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Formas.MDIPrincipal.Close()
        Formas.MDIPrincipal = Nothing
        ' Restores the version string, since one test changes it.
        cls.actualizaDato("Update UpdateSistema Set UpDate_Version='Ver.Abril22.15' Where UpDate_id=1")
    End Sub

    Private Function OtsDelTablero() As List(Of Integer)
        ' Only ids of 900 and above are kept, so other OTs in the database do not affect the
        ' checks.
        Return Formas.MDIPrincipal.DgvOts.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells(0).Value)).Where(Function(n) n >= 900).ToList()
    End Function

    <Fact>
    Public Sub EntrarMuestraElTableroDeOtsYLasAlertas()
        Assert.Empty(Arrancar("Admin", "123456789", "Sistemas"))
        Dim mdi = Formas.MDIPrincipal
        Assert.Contains("Usuario::→Admin", mdi.ToolStripStatusLabel.Text)
        mdi.btnots.PerformClick()
        Assert.True(mdi.GroupTaller2.Visible)
        ' Open OTs are expected in descending order; the concluded OT 903 is left out.
        Assert.Equal({902, 901, 904}.OrderBy(Function(n) -n), OtsDelTablero())
        Assert.StartsWith("Control Mantenimiento Alertas:(", mdi.BtnAlertas.Text)
    End Sub

    <Fact>
    Public Sub UnaClaveErradaNoIniciaSesion()
        Assert.Equal({"Error en Datos de session"}, Arrancar("Admin", "malo", "Sistemas"))
        Assert.Equal("", Xus)
        Assert.False(Formas.MDIPrincipal.btnots.Visible)
    End Sub

    <Fact>
    Public Sub OtraVersionCierraElPrograma()
        ' An older version in UpdateSistema makes login show a message and dispose the main
        ' window.
        cls.actualizaDato("Update UpdateSistema Set UpDate_Version='Ver.Enero20.01' Where UpDate_id=1")
        Dim mdi = Formas.MDIPrincipal
        Assert.Equal({"Es Indispensable Actualize su Aplicación para continuar"}, Arrancar("Admin", "123456789", "Sistemas"))
        Assert.True(mdi.IsDisposed)
    End Sub

    <Theory>
    <InlineData("solicitante", "1111", "Taller-Lurin", "btnots BtnPedidos BtnAlertas")>
    <InlineData("adicionales", "2222", "Operaciones", "BtnVerAdicionales")>
    <InlineData("jefetaller", "3333", "Taller-PtePiedra", "btnots BtnPedidos BtnOrdDirecta BtnAlertas BtnVerAdicionales")>
    <InlineData("logistica", "4444", "Logistica", "btnots BtnPedidos BtnOrdDirecta BtnAlertas")>
    <InlineData("gerente", "5555", "Gerencia", "btnots BtnPedidos BtnProyecciones BtnAlertas BtnVerAdicionales")>
    <InlineData("administrador", "6666", "Administracion", "btnots BtnPedidos BtnOrdDirecta BtnAlertas BtnVerAdicionales")>
    <InlineData("soporte", "9999", "Sistemas", "btnots BtnPedidos BtnProyecciones BtnAlertas BtnVerAdicionales")>
    Public Sub CadaNivelVeSusBotones(usuario As String, clave As String, local As String, botones As String)
        Assert.Empty(Arrancar(usuario, clave, local))
        Dim mdi = Formas.MDIPrincipal
        Dim visibles = {mdi.btnots, mdi.BtnPedidos, mdi.BtnOrdDirecta, mdi.BtnProyecciones, mdi.BtnAlertas, mdi.BtnVerAdicionales}.Where(Function(b) b.Visible).ToList()
        ' Both lists are sorted, so the order of names in the data string does not matter.
        Assert.Equal(botones.Split(" "c).OrderBy(Function(x) x), visibles.Select(Function(b) b.Name).OrderBy(Function(x) x))
        ' A click at a button's centre reaches that button, not one lying over it.
        Assert.All(visibles, Sub(b) Assert.Same(b, mdi.GetChildAtPoint(New Point(b.Left + b.Width \ 2, b.Top + b.Height \ 2))))
    End Sub

    <Fact>
    Public Sub UnTallerVeSoloSusOtsAunConComillaEnElNombre()
        Arrancar("solicitante", "1111", "Taller-Lurin")
        Formas.MDIPrincipal.btnots.PerformClick()
        Assert.Equal({901}, OtsDelTablero())
        Formas.MDIPrincipal.Close()
        ' Logging in at a site whose name holds an apostrophe must still filter its OTs.
        Arrancar("dor", "1", "Taller D'Or")
        Formas.MDIPrincipal.btnots.PerformClick()
        Assert.Equal({904}, OtsDelTablero())
    End Sub

    <Fact>
    Public Sub LosFiltrosDePlacaYConcluidas()
        Arrancar("Admin", "123456789", "Sistemas")
        Dim mdi = Formas.MDIPrincipal
        mdi.btnots.PerformClick()
        ' The lower-case "zz2" matches plate ZZ2-902, which picks OTs 904 and 902.
        mdi.TxtPlaca.Text = "zz2"
        Assert.Equal({904, 902}, OtsDelTablero())
        mdi.ChkVer.Checked = True
        mdi.BtnVer.PerformClick()
        Assert.Equal({904, 902, 901}, OtsDelTablero())
        mdi.ChkVer.Checked = False
        mdi.TxtPlaca.Text = ""
        mdi.ChkConcluida.Checked = True
        ' With "concluidas" checked, only OT 903 is shown.
        Assert.Equal({903}, OtsDelTablero())
    End Sub

    <Fact>
    Public Sub ElDiagnosticoSeGuardaEnSuOt()
        Arrancar("Admin", "123456789", "Sistemas")
        Dim mdi = Formas.MDIPrincipal
        mdi.btnots.PerformClick()
        mdi.DgvOts.CurrentCell = mdi.DgvOts.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value = 902).Cells(1)
        Disparar(mdi.DgvOts, "OnDoubleClick", EventArgs.Empty)
        Assert.True(mdi.GrpDiagnostico.Visible)
        mdi.TxtDiagnostico.Text = "Falla de frenos"
        mdi.BtnActualizar.PerformClick()
        Assert.False(mdi.GrpDiagnostico.Visible)
        Assert.Equal("Falla de frenos", cls.buscarDatostr("Select Diagnostico From V_Ot Where NroOt=902"))
        ' OT 901 must stay unchanged, so the update reaches only the selected OT.
        Assert.Equal("", cls.buscarDatostr("Select Diagnostico From V_Ot Where NroOt=901"))
    End Sub

    <Fact>
    Public Sub UnUsuarioNuevoPuedeEntrar()
        Arrancar("Admin", "123456789", "Sistemas")
        Formas.MDIPrincipal.UsuariosToolStripMenuItem.PerformClick()
        Dim f = Formas.FrmUsuarios
        f.BtnNuevo.PerformClick()
        f.TxtUsuario.Text = "nuevo"
        f.TxtClave.Text = "abc"
        f.CboLocal.Text = "Taller-Lurin"
        ' Without a level the user is not saved; level 4 is set next.
        Assert.Equal({"Faltan Datos"}, ConMensajes(Sub() f.BtnGuardar.PerformClick()))
        f.CboNivel.Text = "4"
        f.BtnGuardar.PerformClick()
        f.Close()
        Formas.MDIPrincipal.Close()
        Assert.Empty(Arrancar("nuevo", "abc", "Taller-Lurin"))
        ' The new user logs in with the level that was saved.
        Assert.Equal(4, xnivel)
        ' The new user is removed by name.
        cls.actualizaDato("Delete Usuarios Where us_usuario='nuevo'")
    End Sub
End Class
