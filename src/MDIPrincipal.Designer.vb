Partial Class MDIPrincipal
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIPrincipal))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoginEntrada = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IngresosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConceptosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClasesDeArticuloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArticulosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CentrosDeCostosMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarcasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TipoDeCambioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.FlotaModeloSistemasComponenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModelosDeUnidadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComponentesDeUnidadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProveedoresMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TramosDestinosmenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DestinosMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TramosRutaMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HojaDeRutaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnutesoreria = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistrosDeGastosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToleranciaCeroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegLiquidacionesAgenciaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecursosHumanosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistroDePersonalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsistenciaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerarOCToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistrarComprasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.CierreDiarioCajaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MnuOperaciones = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrgSalidasMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistrarOTsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListadoActividadesSRLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgramacionPlanMantenimientoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TallerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistroPedidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecepcionComprasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MovimientoInventarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EstadosDeOrdenesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrasladoDeRepuestosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DespachoInternoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DevolucionesVueltosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistroCombustibleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgramarMantenimientoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportarKMsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuconsultaope = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tolerancia0ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogísticaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KardexPromedioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CostosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KardexSaldosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KardexCostoDeVentaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CuentasSistContableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaComprasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TallerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlD2Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnidadesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistoricoDeUnidadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActividadesPendientesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistoricoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdministracionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReporteDeGatosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReporteDeComprasTallerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalidaDeRepuestosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalidaDeRepuestoEnGeneralToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComprasPorUnidadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CostoDeMantenimientoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlmacenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CrearInventarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MantemientoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CajasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CajasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TiposDeIngresoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LocalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UsuariosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlMMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlDeHerramientasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.Grouptaller1 = New System.Windows.Forms.GroupBox()
        Me.btnImprimirOT = New System.Windows.Forms.Button()
        Me.ChkConcluida = New System.Windows.Forms.CheckBox()
        Me.ChkVer = New System.Windows.Forms.CheckBox()
        Me.BtnVer = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtPlaca = New System.Windows.Forms.TextBox()
        Me.btnEditarOT = New System.Windows.Forms.Button()
        Me.btnAperturarOT = New System.Windows.Forms.Button()
        Me.BtnEstados = New System.Windows.Forms.Button()
        Me.BtnRepuestos = New System.Windows.Forms.Button()
        Me.btnactividad = New System.Windows.Forms.Button()
        Me.GroupTaller2 = New System.Windows.Forms.GroupBox()
        Me.DgvOts = New System.Windows.Forms.DataGridView()
        Me.NroOT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FechaApertura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TipoMante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bus_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Placa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Comentario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Diagnostico = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LocalTaller = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Modelo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Estado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnOrdDirecta = New System.Windows.Forms.Button()
        Me.GrpDiagnostico = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnCancelar = New System.Windows.Forms.Button()
        Me.BtnActualizar = New System.Windows.Forms.Button()
        Me.TxtDiagnostico = New System.Windows.Forms.TextBox()
        Me.btnots = New System.Windows.Forms.Button()
        Me.BtnPedidos = New System.Windows.Forms.Button()
        Me.BtnProyecciones = New System.Windows.Forms.Button()
        Me.BtnAlertas = New System.Windows.Forms.Button()
        Me.BtnVerAdicionales = New System.Windows.Forms.Button()
        Me.BtnAlertaPrev = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnDespacho = New System.Windows.Forms.Button()
        Me.GastosMensualesXUnidadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.Grouptaller1.SuspendLayout()
        Me.GroupTaller2.SuspendLayout()
        CType(Me.DgvOts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpDiagnostico.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.IngresosToolStripMenuItem, Me.EditMenu, Me.ViewMenu, Me.ReportesToolStripMenuItem, Me.ToolsMenu, Me.MantemientoToolStripMenuItem, Me.UtilesToolStripMenuItem1})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip.Size = New System.Drawing.Size(1371, 28)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoginEntrada, Me.OpenToolStripMenuItem, Me.ToolStripSeparator3, Me.SaveToolStripMenuItem, Me.ToolStripSeparator4, Me.ToolStripSeparator5, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(73, 24)
        Me.FileMenu.Text = "&Archivo"
        '
        'LoginEntrada
        '
        Me.LoginEntrada.Image = CType(resources.GetObject("LoginEntrada.Image"), System.Drawing.Image)
        Me.LoginEntrada.ImageTransparentColor = System.Drawing.Color.Black
        Me.LoginEntrada.Name = "LoginEntrada"
        Me.LoginEntrada.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.LoginEntrada.Size = New System.Drawing.Size(195, 26)
        Me.LoginEntrada.Text = "&Login"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(195, 26)
        Me.OpenToolStripMenuItem.Text = "&Abrir"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(192, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(195, 26)
        Me.SaveToolStripMenuItem.Text = "&Guardar"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(192, 6)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(192, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(195, 26)
        Me.ExitToolStripMenuItem.Text = "&Salir"
        '
        'IngresosToolStripMenuItem
        '
        Me.IngresosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConceptosToolStripMenuItem, Me.ClasesDeArticuloToolStripMenuItem, Me.ArticulosToolStripMenuItem, Me.CentrosDeCostosMenuItem, Me.MarcasToolStripMenuItem, Me.TipoDeCambioToolStripMenuItem, Me.ToolStripSeparator8, Me.FlotaModeloSistemasComponenteToolStripMenuItem, Me.ProveedoresMenuItem, Me.TramosDestinosmenuItem, Me.ClientesToolStripMenuItem, Me.IdentificadoresToolStripMenuItem})
        Me.IngresosToolStripMenuItem.Name = "IngresosToolStripMenuItem"
        Me.IngresosToolStripMenuItem.Size = New System.Drawing.Size(78, 24)
        Me.IngresosToolStripMenuItem.Text = "&Ingresos"
        '
        'ConceptosToolStripMenuItem
        '
        Me.ConceptosToolStripMenuItem.Name = "ConceptosToolStripMenuItem"
        Me.ConceptosToolStripMenuItem.Size = New System.Drawing.Size(339, 26)
        Me.ConceptosToolStripMenuItem.Text = "&Conceptos"
        '
        'ClasesDeArticuloToolStripMenuItem
        '
        Me.ClasesDeArticuloToolStripMenuItem.Name = "ClasesDeArticuloToolStripMenuItem"
        Me.ClasesDeArticuloToolStripMenuItem.Size = New System.Drawing.Size(339, 26)
        Me.ClasesDeArticuloToolStripMenuItem.Text = "Clases de Articulo"
        '
        'ArticulosToolStripMenuItem
        '
        Me.ArticulosToolStripMenuItem.Name = "ArticulosToolStripMenuItem"
        Me.ArticulosToolStripMenuItem.Size = New System.Drawing.Size(339, 26)
        Me.ArticulosToolStripMenuItem.Text = "Articulos"
        '
        'CentrosDeCostosMenuItem
        '
        Me.CentrosDeCostosMenuItem.Name = "CentrosDeCostosMenuItem"
        Me.CentrosDeCostosMenuItem.Size = New System.Drawing.Size(339, 26)
        Me.CentrosDeCostosMenuItem.Text = "Centro de Costos"
        '
        'MarcasToolStripMenuItem
        '
        Me.MarcasToolStripMenuItem.Name = "MarcasToolStripMenuItem"
        Me.MarcasToolStripMenuItem.Size = New System.Drawing.Size(339, 26)
        Me.MarcasToolStripMenuItem.Text = "Marcas"
        '
        'TipoDeCambioToolStripMenuItem
        '
        Me.TipoDeCambioToolStripMenuItem.Name = "TipoDeCambioToolStripMenuItem"
        Me.TipoDeCambioToolStripMenuItem.Size = New System.Drawing.Size(339, 26)
        Me.TipoDeCambioToolStripMenuItem.Text = "Tipo de Cambio"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(336, 6)
        '
        'FlotaModeloSistemasComponenteToolStripMenuItem
        '
        Me.FlotaModeloSistemasComponenteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModelosDeUnidadToolStripMenuItem, Me.ComponentesDeUnidadToolStripMenuItem})
        Me.FlotaModeloSistemasComponenteToolStripMenuItem.Name = "FlotaModeloSistemasComponenteToolStripMenuItem"
        Me.FlotaModeloSistemasComponenteToolStripMenuItem.Size = New System.Drawing.Size(339, 26)
        Me.FlotaModeloSistemasComponenteToolStripMenuItem.Text = "Flota/Modelo/Sistemas/Componente"
        '
        'ModelosDeUnidadToolStripMenuItem
        '
        Me.ModelosDeUnidadToolStripMenuItem.Name = "ModelosDeUnidadToolStripMenuItem"
        Me.ModelosDeUnidadToolStripMenuItem.Size = New System.Drawing.Size(234, 26)
        Me.ModelosDeUnidadToolStripMenuItem.Text = "Modelos de Unidad"
        '
        'ComponentesDeUnidadToolStripMenuItem
        '
        Me.ComponentesDeUnidadToolStripMenuItem.Name = "ComponentesDeUnidadToolStripMenuItem"
        Me.ComponentesDeUnidadToolStripMenuItem.Size = New System.Drawing.Size(234, 26)
        Me.ComponentesDeUnidadToolStripMenuItem.Text = "Registro de Unidades"
        '
        'ProveedoresMenuItem
        '
        Me.ProveedoresMenuItem.Name = "ProveedoresMenuItem"
        Me.ProveedoresMenuItem.Size = New System.Drawing.Size(339, 26)
        Me.ProveedoresMenuItem.Text = "Proveedores"
        '
        'TramosDestinosmenuItem
        '
        Me.TramosDestinosmenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DestinosMenuItem, Me.TramosRutaMenuItem, Me.HojaDeRutaToolStripMenuItem})
        Me.TramosDestinosmenuItem.Name = "TramosDestinosmenuItem"
        Me.TramosDestinosmenuItem.Size = New System.Drawing.Size(339, 26)
        Me.TramosDestinosmenuItem.Text = "Ruta/Tramos/Destinos"
        '
        'DestinosMenuItem
        '
        Me.DestinosMenuItem.Name = "DestinosMenuItem"
        Me.DestinosMenuItem.Size = New System.Drawing.Size(179, 26)
        Me.DestinosMenuItem.Text = "Destinos"
        '
        'TramosRutaMenuItem
        '
        Me.TramosRutaMenuItem.Name = "TramosRutaMenuItem"
        Me.TramosRutaMenuItem.Size = New System.Drawing.Size(179, 26)
        Me.TramosRutaMenuItem.Text = "Tramos/Ruta"
        '
        'HojaDeRutaToolStripMenuItem
        '
        Me.HojaDeRutaToolStripMenuItem.Name = "HojaDeRutaToolStripMenuItem"
        Me.HojaDeRutaToolStripMenuItem.Size = New System.Drawing.Size(179, 26)
        Me.HojaDeRutaToolStripMenuItem.Text = "Hoja de Ruta"
        '
        'ClientesToolStripMenuItem
        '
        Me.ClientesToolStripMenuItem.Name = "ClientesToolStripMenuItem"
        Me.ClientesToolStripMenuItem.Size = New System.Drawing.Size(339, 26)
        Me.ClientesToolStripMenuItem.Text = "Clientes"
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator6, Me.mnutesoreria, Me.RecursosHumanosToolStripMenuItem1, Me.PasteToolStripMenuItem, Me.ToolStripSeparator7, Me.CierreDiarioCajaToolStripMenuItem})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(81, 24)
        Me.EditMenu.Text = "&Procesos"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(214, 6)
        '
        'mnutesoreria
        '
        Me.mnutesoreria.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegistrosDeGastosToolStripMenuItem, Me.ToleranciaCeroToolStripMenuItem, Me.RegLiquidacionesAgenciaToolStripMenuItem, Me.FacturaALetrasToolStripMenuItem})
        Me.mnutesoreria.Name = "mnutesoreria"
        Me.mnutesoreria.Size = New System.Drawing.Size(217, 26)
        Me.mnutesoreria.Text = "Administracion"
        '
        'RegistrosDeGastosToolStripMenuItem
        '
        Me.RegistrosDeGastosToolStripMenuItem.Name = "RegistrosDeGastosToolStripMenuItem"
        Me.RegistrosDeGastosToolStripMenuItem.Size = New System.Drawing.Size(271, 26)
        Me.RegistrosDeGastosToolStripMenuItem.Text = "Registros de Gastos"
        '
        'ToleranciaCeroToolStripMenuItem
        '
        Me.ToleranciaCeroToolStripMenuItem.Name = "ToleranciaCeroToolStripMenuItem"
        Me.ToleranciaCeroToolStripMenuItem.Size = New System.Drawing.Size(271, 26)
        Me.ToleranciaCeroToolStripMenuItem.Text = "Tolerancia Cero"
        '
        'RegLiquidacionesAgenciaToolStripMenuItem
        '
        Me.RegLiquidacionesAgenciaToolStripMenuItem.Name = "RegLiquidacionesAgenciaToolStripMenuItem"
        Me.RegLiquidacionesAgenciaToolStripMenuItem.Size = New System.Drawing.Size(271, 26)
        Me.RegLiquidacionesAgenciaToolStripMenuItem.Text = "Reg Liquidaciones Agencia"
        '
        'RecursosHumanosToolStripMenuItem1
        '
        Me.RecursosHumanosToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegistroDePersonalToolStripMenuItem, Me.AsistenciaToolStripMenuItem, Me.ResumenDeAdicionalesToolStripMenuItem})
        Me.RecursosHumanosToolStripMenuItem1.Name = "RecursosHumanosToolStripMenuItem1"
        Me.RecursosHumanosToolStripMenuItem1.Size = New System.Drawing.Size(217, 26)
        Me.RecursosHumanosToolStripMenuItem1.Text = "Recursos Humanos"
        '
        'RegistroDePersonalToolStripMenuItem
        '
        Me.RegistroDePersonalToolStripMenuItem.Name = "RegistroDePersonalToolStripMenuItem"
        Me.RegistroDePersonalToolStripMenuItem.Size = New System.Drawing.Size(227, 26)
        Me.RegistroDePersonalToolStripMenuItem.Text = "Registro de Personal"
        '
        'AsistenciaToolStripMenuItem
        '
        Me.AsistenciaToolStripMenuItem.Enabled = True
        Me.AsistenciaToolStripMenuItem.Name = "AsistenciaToolStripMenuItem"
        Me.AsistenciaToolStripMenuItem.Size = New System.Drawing.Size(227, 26)
        Me.AsistenciaToolStripMenuItem.Text = "Asistencia"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GenerarOCToolStripMenuItem1, Me.RegistrarComprasToolStripMenuItem, Me.ComprasToolStripMenuItem})
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.ShowShortcutKeys = False
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(217, 26)
        Me.PasteToolStripMenuItem.Text = "Logistica"
        '
        'GenerarOCToolStripMenuItem1
        '
        Me.GenerarOCToolStripMenuItem1.Name = "GenerarOCToolStripMenuItem1"
        Me.GenerarOCToolStripMenuItem1.Size = New System.Drawing.Size(256, 26)
        Me.GenerarOCToolStripMenuItem1.Text = "Atender Pedido (Cotizar)"
        '
        'RegistrarComprasToolStripMenuItem
        '
        Me.RegistrarComprasToolStripMenuItem.Name = "RegistrarComprasToolStripMenuItem"
        Me.RegistrarComprasToolStripMenuItem.Size = New System.Drawing.Size(256, 26)
        Me.RegistrarComprasToolStripMenuItem.Text = "Registrar Compras"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(214, 6)
        '
        'CierreDiarioCajaToolStripMenuItem
        '
        Me.CierreDiarioCajaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuOperaciones, Me.TallerToolStripMenuItem, Me.RegistroCombustibleToolStripMenuItem, Me.ProgramarMantenimientoToolStripMenuItem, Me.ImportarKMsToolStripMenuItem})
        Me.CierreDiarioCajaToolStripMenuItem.Name = "CierreDiarioCajaToolStripMenuItem"
        Me.CierreDiarioCajaToolStripMenuItem.Size = New System.Drawing.Size(217, 26)
        Me.CierreDiarioCajaToolStripMenuItem.Text = "Taller"
        '
        'MnuOperaciones
        '
        Me.MnuOperaciones.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrgSalidasMenuItem, Me.RegistrarOTsMenuItem, Me.ListadoActividadesSRLToolStripMenuItem, Me.ProgramacionPlanMantenimientoToolStripMenuItem})
        Me.MnuOperaciones.Image = CType(resources.GetObject("MnuOperaciones.Image"), System.Drawing.Image)
        Me.MnuOperaciones.ImageTransparentColor = System.Drawing.Color.Black
        Me.MnuOperaciones.Name = "MnuOperaciones"
        Me.MnuOperaciones.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.MnuOperaciones.ShowShortcutKeys = False
        Me.MnuOperaciones.Size = New System.Drawing.Size(267, 26)
        Me.MnuOperaciones.Text = "Operaciones"
        '
        'PrgSalidasMenuItem
        '
        Me.PrgSalidasMenuItem.Name = "PrgSalidasMenuItem"
        Me.PrgSalidasMenuItem.Size = New System.Drawing.Size(322, 26)
        Me.PrgSalidasMenuItem.Text = "Prg Salidas (Hoja Ruta)"
        '
        'RegistrarOTsMenuItem
        '
        Me.RegistrarOTsMenuItem.Name = "RegistrarOTsMenuItem"
        Me.RegistrarOTsMenuItem.Size = New System.Drawing.Size(322, 26)
        Me.RegistrarOTsMenuItem.Text = "Registrar OT's"
        '
        'ListadoActividadesSRLToolStripMenuItem
        '
        Me.ListadoActividadesSRLToolStripMenuItem.Name = "ListadoActividadesSRLToolStripMenuItem"
        Me.ListadoActividadesSRLToolStripMenuItem.Size = New System.Drawing.Size(322, 26)
        Me.ListadoActividadesSRLToolStripMenuItem.Text = "Listado Actividades SRL"
        '
        'ProgramacionPlanMantenimientoToolStripMenuItem
        '
        Me.ProgramacionPlanMantenimientoToolStripMenuItem.Name = "ProgramacionPlanMantenimientoToolStripMenuItem"
        Me.ProgramacionPlanMantenimientoToolStripMenuItem.Size = New System.Drawing.Size(322, 26)
        Me.ProgramacionPlanMantenimientoToolStripMenuItem.Text = "Programacion Plan Mantenimiento"
        '
        'TallerToolStripMenuItem
        '
        Me.TallerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegistroPedidosToolStripMenuItem, Me.RecepcionComprasToolStripMenuItem, Me.MovimientoInventarioToolStripMenuItem, Me.EstadosDeOrdenesToolStripMenuItem, Me.TrasladoDeRepuestosToolStripMenuItem, Me.DespachoInternoToolStripMenuItem, Me.DevolucionesVueltosToolStripMenuItem})
        Me.TallerToolStripMenuItem.Name = "TallerToolStripMenuItem"
        Me.TallerToolStripMenuItem.Size = New System.Drawing.Size(267, 26)
        Me.TallerToolStripMenuItem.Text = "Almacen"
        '
        'RegistroPedidosToolStripMenuItem
        '
        Me.RegistroPedidosToolStripMenuItem.Name = "RegistroPedidosToolStripMenuItem"
        Me.RegistroPedidosToolStripMenuItem.Size = New System.Drawing.Size(273, 26)
        Me.RegistroPedidosToolStripMenuItem.Text = "Registro Pedidos"
        '
        'RecepcionComprasToolStripMenuItem
        '
        Me.RecepcionComprasToolStripMenuItem.Name = "RecepcionComprasToolStripMenuItem"
        Me.RecepcionComprasToolStripMenuItem.Size = New System.Drawing.Size(273, 26)
        Me.RecepcionComprasToolStripMenuItem.Text = "Registrar  Guias de Compra"
        '
        'MovimientoInventarioToolStripMenuItem
        '
        Me.MovimientoInventarioToolStripMenuItem.Name = "MovimientoInventarioToolStripMenuItem"
        Me.MovimientoInventarioToolStripMenuItem.Size = New System.Drawing.Size(273, 26)
        Me.MovimientoInventarioToolStripMenuItem.Text = "Movimiento Inventario"
        '
        'EstadosDeOrdenesToolStripMenuItem
        '
        Me.EstadosDeOrdenesToolStripMenuItem.Name = "EstadosDeOrdenesToolStripMenuItem"
        Me.EstadosDeOrdenesToolStripMenuItem.Size = New System.Drawing.Size(273, 26)
        Me.EstadosDeOrdenesToolStripMenuItem.Text = "Estados de Ordenes"
        '
        'TrasladoDeRepuestosToolStripMenuItem
        '
        Me.TrasladoDeRepuestosToolStripMenuItem.Name = "TrasladoDeRepuestosToolStripMenuItem"
        Me.TrasladoDeRepuestosToolStripMenuItem.Size = New System.Drawing.Size(273, 26)
        Me.TrasladoDeRepuestosToolStripMenuItem.Text = "Traslado de Repuestos"
        '
        'DespachoInternoToolStripMenuItem
        '
        Me.DespachoInternoToolStripMenuItem.Name = "DespachoInternoToolStripMenuItem"
        Me.DespachoInternoToolStripMenuItem.Size = New System.Drawing.Size(273, 26)
        Me.DespachoInternoToolStripMenuItem.Text = "Despacho Interno"
        '
        'DevolucionesVueltosToolStripMenuItem
        '
        Me.DevolucionesVueltosToolStripMenuItem.Name = "DevolucionesVueltosToolStripMenuItem"
        Me.DevolucionesVueltosToolStripMenuItem.Size = New System.Drawing.Size(273, 26)
        Me.DevolucionesVueltosToolStripMenuItem.Text = "Devoluciones / Vueltos"
        '
        'RegistroCombustibleToolStripMenuItem
        '
        Me.RegistroCombustibleToolStripMenuItem.Name = "RegistroCombustibleToolStripMenuItem"
        Me.RegistroCombustibleToolStripMenuItem.Size = New System.Drawing.Size(267, 26)
        Me.RegistroCombustibleToolStripMenuItem.Text = "Registro Combustible"
        '
        'ProgramarMantenimientoToolStripMenuItem
        '
        Me.ProgramarMantenimientoToolStripMenuItem.Name = "ProgramarMantenimientoToolStripMenuItem"
        Me.ProgramarMantenimientoToolStripMenuItem.Size = New System.Drawing.Size(267, 26)
        Me.ProgramarMantenimientoToolStripMenuItem.Text = "Programar Mantenimiento"
        '
        'ImportarKMsToolStripMenuItem
        '
        Me.ImportarKMsToolStripMenuItem.Name = "ImportarKMsToolStripMenuItem"
        Me.ImportarKMsToolStripMenuItem.Size = New System.Drawing.Size(267, 26)
        Me.ImportarKMsToolStripMenuItem.Text = "Importar KM's"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdministracionToolStripMenuItem, Me.mnuconsultaope, Me.LogísticaToolStripMenuItem, Me.TallerToolStripMenuItem1, Me.HistoricoToolStripMenuItem})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(86, 24)
        Me.ViewMenu.Text = "&Consultas"
        '
        'mnuconsultaope
        '
        Me.mnuconsultaope.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tolerancia0ToolStripMenuItem, Me.ConsultasToolStripMenuItem})
        Me.mnuconsultaope.Name = "mnuconsultaope"
        Me.mnuconsultaope.Size = New System.Drawing.Size(224, 26)
        Me.mnuconsultaope.Text = "&Operaciones"
        '
        'Tolerancia0ToolStripMenuItem
        '
        Me.Tolerancia0ToolStripMenuItem.Name = "Tolerancia0ToolStripMenuItem"
        Me.Tolerancia0ToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.Tolerancia0ToolStripMenuItem.Text = "Tolerancia (0)"
        '
        'ConsultasToolStripMenuItem
        '
        Me.ConsultasToolStripMenuItem.Name = "ConsultasToolStripMenuItem"
        Me.ConsultasToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.ConsultasToolStripMenuItem.Text = "Consultas"
        '
        'LogísticaToolStripMenuItem
        '
        Me.LogísticaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KardexPromedioToolStripMenuItem, Me.CostosToolStripMenuItem, Me.KardexSaldosToolStripMenuItem, Me.KardexCostoDeVentaToolStripMenuItem, Me.CuentasSistContableToolStripMenuItem, Me.ConsultaComprasToolStripMenuItem})
        Me.LogísticaToolStripMenuItem.Name = "LogísticaToolStripMenuItem"
        Me.LogísticaToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.LogísticaToolStripMenuItem.Text = "Logística"
        '
        'KardexPromedioToolStripMenuItem
        '
        Me.KardexPromedioToolStripMenuItem.Name = "KardexPromedioToolStripMenuItem"
        Me.KardexPromedioToolStripMenuItem.Size = New System.Drawing.Size(252, 26)
        Me.KardexPromedioToolStripMenuItem.Text = "Kardex Promedio"
        '
        'CostosToolStripMenuItem
        '
        Me.CostosToolStripMenuItem.Name = "CostosToolStripMenuItem"
        Me.CostosToolStripMenuItem.Size = New System.Drawing.Size(252, 26)
        Me.CostosToolStripMenuItem.Text = "Kardex - CCostos"
        '
        'KardexSaldosToolStripMenuItem
        '
        Me.KardexSaldosToolStripMenuItem.Name = "KardexSaldosToolStripMenuItem"
        Me.KardexSaldosToolStripMenuItem.Size = New System.Drawing.Size(252, 26)
        Me.KardexSaldosToolStripMenuItem.Text = "Kardex - Saldos"
        '
        'KardexCostoDeVentaToolStripMenuItem
        '
        Me.KardexCostoDeVentaToolStripMenuItem.Name = "KardexCostoDeVentaToolStripMenuItem"
        Me.KardexCostoDeVentaToolStripMenuItem.Size = New System.Drawing.Size(252, 26)
        Me.KardexCostoDeVentaToolStripMenuItem.Text = "Kardex - Costo de Venta"
        '
        'CuentasSistContableToolStripMenuItem
        '
        Me.CuentasSistContableToolStripMenuItem.Name = "CuentasSistContableToolStripMenuItem"
        Me.CuentasSistContableToolStripMenuItem.Size = New System.Drawing.Size(252, 26)
        Me.CuentasSistContableToolStripMenuItem.Text = "Cuentas Sist Contable"
        '
        'ConsultaComprasToolStripMenuItem
        '
        Me.ConsultaComprasToolStripMenuItem.Name = "ConsultaComprasToolStripMenuItem"
        Me.ConsultaComprasToolStripMenuItem.Size = New System.Drawing.Size(252, 26)
        Me.ConsultaComprasToolStripMenuItem.Text = "Consulta Compras"
        '
        'TallerToolStripMenuItem1
        '
        Me.TallerToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ControlD2Menu, Me.UnidadesMenuItem, Me.HistoricoDeUnidadToolStripMenuItem, Me.ActividadesPendientesToolStripMenuItem, Me.EstadisticasMantToolStripMenuItem, Me.ConsultaKmsToolStripMenuItem, Me.ConsultaCombustibleToolStripMenuItem})
        Me.TallerToolStripMenuItem1.Name = "TallerToolStripMenuItem1"
        Me.TallerToolStripMenuItem1.Size = New System.Drawing.Size(224, 26)
        Me.TallerToolStripMenuItem1.Text = "Taller"
        '
        'ControlD2Menu
        '
        Me.ControlD2Menu.Name = "ControlD2Menu"
        Me.ControlD2Menu.Size = New System.Drawing.Size(244, 26)
        Me.ControlD2Menu.Text = "Control D2"
        '
        'UnidadesMenuItem
        '
        Me.UnidadesMenuItem.Name = "UnidadesMenuItem"
        Me.UnidadesMenuItem.Size = New System.Drawing.Size(244, 26)
        Me.UnidadesMenuItem.Text = "Unidades"
        '
        'HistoricoDeUnidadToolStripMenuItem
        '
        Me.HistoricoDeUnidadToolStripMenuItem.Name = "HistoricoDeUnidadToolStripMenuItem"
        Me.HistoricoDeUnidadToolStripMenuItem.Size = New System.Drawing.Size(244, 26)
        Me.HistoricoDeUnidadToolStripMenuItem.Text = "Historico de Unidad"
        '
        'ActividadesPendientesToolStripMenuItem
        '
        Me.ActividadesPendientesToolStripMenuItem.Name = "ActividadesPendientesToolStripMenuItem"
        Me.ActividadesPendientesToolStripMenuItem.Size = New System.Drawing.Size(244, 26)
        Me.ActividadesPendientesToolStripMenuItem.Text = "Actividades Pendientes"
        '
        'HistoricoToolStripMenuItem
        '
        Me.HistoricoToolStripMenuItem.Name = "HistoricoToolStripMenuItem"
        Me.HistoricoToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.HistoricoToolStripMenuItem.Text = "Historico"
        '
        'AdministracionToolStripMenuItem
        '
        Me.AdministracionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReporteDeGatosToolStripMenuItem, Me.ReporteDeComprasTallerToolStripMenuItem, Me.GastosMensualesXUnidadToolStripMenuItem})
        Me.AdministracionToolStripMenuItem.Name = "AdministracionToolStripMenuItem"
        Me.AdministracionToolStripMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.AdministracionToolStripMenuItem.Text = "Administracion"
        '
        'ReporteDeGatosToolStripMenuItem
        '
        Me.ReporteDeGatosToolStripMenuItem.Name = "ReporteDeGatosToolStripMenuItem"
        Me.ReporteDeGatosToolStripMenuItem.Size = New System.Drawing.Size(272, 26)
        Me.ReporteDeGatosToolStripMenuItem.Text = "Reporte de Gatos"
        '
        'ReporteDeComprasTallerToolStripMenuItem
        '
        Me.ReporteDeComprasTallerToolStripMenuItem.Name = "ReporteDeComprasTallerToolStripMenuItem"
        Me.ReporteDeComprasTallerToolStripMenuItem.Size = New System.Drawing.Size(272, 26)
        Me.ReporteDeComprasTallerToolStripMenuItem.Text = "Reporte de Compras Taller"
        '
        'ReportesToolStripMenuItem
        '
        Me.ReportesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalidaDeRepuestosToolStripMenuItem, Me.SalidaDeRepuestoEnGeneralToolStripMenuItem, Me.ComprasPorUnidadToolStripMenuItem, Me.CostoDeMantenimientoToolStripMenuItem})
        Me.ReportesToolStripMenuItem.Name = "ReportesToolStripMenuItem"
        Me.ReportesToolStripMenuItem.Size = New System.Drawing.Size(82, 24)
        Me.ReportesToolStripMenuItem.Text = "Reportes"
        '
        'SalidaDeRepuestosToolStripMenuItem
        '
        Me.SalidaDeRepuestosToolStripMenuItem.Name = "SalidaDeRepuestosToolStripMenuItem"
        Me.SalidaDeRepuestosToolStripMenuItem.Size = New System.Drawing.Size(319, 26)
        Me.SalidaDeRepuestosToolStripMenuItem.Text = "Salida de Repuestos x Taller"
        '
        'SalidaDeRepuestoEnGeneralToolStripMenuItem
        '
        Me.SalidaDeRepuestoEnGeneralToolStripMenuItem.Name = "SalidaDeRepuestoEnGeneralToolStripMenuItem"
        Me.SalidaDeRepuestoEnGeneralToolStripMenuItem.Size = New System.Drawing.Size(319, 26)
        Me.SalidaDeRepuestoEnGeneralToolStripMenuItem.Text = "Salida de Repuesto en General"
        '
        'ComprasPorUnidadToolStripMenuItem
        '
        Me.ComprasPorUnidadToolStripMenuItem.Name = "ComprasPorUnidadToolStripMenuItem"
        Me.ComprasPorUnidadToolStripMenuItem.Size = New System.Drawing.Size(319, 26)
        Me.ComprasPorUnidadToolStripMenuItem.Text = "Compras por Unidad"
        '
        'CostoDeMantenimientoToolStripMenuItem
        '
        Me.CostoDeMantenimientoToolStripMenuItem.Name = "CostoDeMantenimientoToolStripMenuItem"
        Me.CostoDeMantenimientoToolStripMenuItem.Size = New System.Drawing.Size(319, 26)
        Me.CostoDeMantenimientoToolStripMenuItem.Text = "Costo de Mantenimiento x Unidad"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UtilesToolStripMenuItem, Me.AlmacenToolStripMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(112, 24)
        Me.ToolsMenu.Text = "&Herramientas"
        '
        'UtilesToolStripMenuItem
        '
        Me.UtilesToolStripMenuItem.Name = "UtilesToolStripMenuItem"
        Me.UtilesToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.UtilesToolStripMenuItem.Text = "Utiles"
        '
        'AlmacenToolStripMenuItem
        '
        Me.AlmacenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CrearInventarioToolStripMenuItem})
        Me.AlmacenToolStripMenuItem.Name = "AlmacenToolStripMenuItem"
        Me.AlmacenToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.AlmacenToolStripMenuItem.Text = "Almacen"
        '
        'CrearInventarioToolStripMenuItem
        '
        Me.CrearInventarioToolStripMenuItem.Name = "CrearInventarioToolStripMenuItem"
        Me.CrearInventarioToolStripMenuItem.Size = New System.Drawing.Size(197, 26)
        Me.CrearInventarioToolStripMenuItem.Text = "Crear Inventario"
        '
        'MantemientoToolStripMenuItem
        '
        Me.MantemientoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CajasToolStripMenuItem, Me.ControlMMToolStripMenuItem})
        Me.MantemientoToolStripMenuItem.Name = "MantemientoToolStripMenuItem"
        Me.MantemientoToolStripMenuItem.Size = New System.Drawing.Size(124, 24)
        Me.MantemientoToolStripMenuItem.Text = "Mantenimiento"
        '
        'CajasToolStripMenuItem
        '
        Me.CajasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CajasToolStripMenuItem1, Me.TiposDeIngresoToolStripMenuItem, Me.LocalesToolStripMenuItem, Me.UsuariosToolStripMenuItem})
        Me.CajasToolStripMenuItem.Name = "CajasToolStripMenuItem"
        Me.CajasToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.CajasToolStripMenuItem.Text = "Tablas del Sistema"
        '
        'CajasToolStripMenuItem1
        '
        Me.CajasToolStripMenuItem1.Name = "CajasToolStripMenuItem1"
        Me.CajasToolStripMenuItem1.Size = New System.Drawing.Size(208, 26)
        Me.CajasToolStripMenuItem1.Text = "Cajas"
        '
        'TiposDeIngresoToolStripMenuItem
        '
        Me.TiposDeIngresoToolStripMenuItem.Name = "TiposDeIngresoToolStripMenuItem"
        Me.TiposDeIngresoToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.TiposDeIngresoToolStripMenuItem.Text = "Tipos y Sub Tipos"
        '
        'LocalesToolStripMenuItem
        '
        Me.LocalesToolStripMenuItem.Name = "LocalesToolStripMenuItem"
        Me.LocalesToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.LocalesToolStripMenuItem.Text = "Locales/Areas"
        '
        'UsuariosToolStripMenuItem
        '
        Me.UsuariosToolStripMenuItem.Name = "UsuariosToolStripMenuItem"
        Me.UsuariosToolStripMenuItem.Size = New System.Drawing.Size(208, 26)
        Me.UsuariosToolStripMenuItem.Text = "Usuarios"
        '
        'ControlMMToolStripMenuItem
        '
        Me.ControlMMToolStripMenuItem.Name = "ControlMMToolStripMenuItem"
        Me.ControlMMToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.ControlMMToolStripMenuItem.Text = "Control MM"
        '
        'UtilesToolStripMenuItem1
        '
        Me.UtilesToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ControlDeHerramientasToolStripMenuItem})
        Me.UtilesToolStripMenuItem1.Name = "UtilesToolStripMenuItem1"
        Me.UtilesToolStripMenuItem1.Size = New System.Drawing.Size(60, 24)
        Me.UtilesToolStripMenuItem1.Text = "Utiles"
        '
        'ControlDeHerramientasToolStripMenuItem
        '
        Me.ControlDeHerramientasToolStripMenuItem.Name = "ControlDeHerramientasToolStripMenuItem"
        Me.ControlDeHerramientasToolStripMenuItem.Size = New System.Drawing.Size(255, 26)
        Me.ControlDeHerramientasToolStripMenuItem.Text = "Control de Herramientas"
        '
        'StatusStrip
        '
        Me.StatusStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 724)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip.Size = New System.Drawing.Size(1371, 26)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(54, 20)
        Me.ToolStripStatusLabel.Text = "Estado"
        '
        'Grouptaller1
        '
        Me.Grouptaller1.BackColor = System.Drawing.Color.SteelBlue
        Me.Grouptaller1.Controls.Add(Me.btnImprimirOT)
        Me.Grouptaller1.Controls.Add(Me.ChkConcluida)
        Me.Grouptaller1.Controls.Add(Me.ChkVer)
        Me.Grouptaller1.Controls.Add(Me.BtnVer)
        Me.Grouptaller1.Controls.Add(Me.Label1)
        Me.Grouptaller1.Controls.Add(Me.TxtPlaca)
        Me.Grouptaller1.Controls.Add(Me.btnEditarOT)
        Me.Grouptaller1.Controls.Add(Me.btnAperturarOT)
        Me.Grouptaller1.Controls.Add(Me.BtnEstados)
        Me.Grouptaller1.Controls.Add(Me.BtnRepuestos)
        Me.Grouptaller1.Controls.Add(Me.btnactividad)
        Me.Grouptaller1.Location = New System.Drawing.Point(167, 33)
        Me.Grouptaller1.Margin = New System.Windows.Forms.Padding(4)
        Me.Grouptaller1.Name = "Grouptaller1"
        Me.Grouptaller1.Padding = New System.Windows.Forms.Padding(4)
        Me.Grouptaller1.Size = New System.Drawing.Size(1468, 59)
        Me.Grouptaller1.TabIndex = 15
        Me.Grouptaller1.TabStop = False
        Me.Grouptaller1.Visible = False
        '
        'btnImprimirOT
        '
        Me.btnImprimirOT.Location = New System.Drawing.Point(1069, 16)
        Me.btnImprimirOT.Margin = New System.Windows.Forms.Padding(4)
        Me.btnImprimirOT.Name = "btnImprimirOT"
        Me.btnImprimirOT.Size = New System.Drawing.Size(116, 38)
        Me.btnImprimirOT.TabIndex = 11
        Me.btnImprimirOT.Text = "Imprimir"
        Me.btnImprimirOT.UseVisualStyleBackColor = True
        '
        'ChkConcluida
        '
        Me.ChkConcluida.AutoSize = True
        Me.ChkConcluida.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.ChkConcluida.Location = New System.Drawing.Point(1251, 23)
        Me.ChkConcluida.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkConcluida.Name = "ChkConcluida"
        Me.ChkConcluida.Size = New System.Drawing.Size(175, 20)
        Me.ChkConcluida.TabIndex = 10
        Me.ChkConcluida.Text = "Ver Ordenes Concluidas"
        Me.ChkConcluida.UseVisualStyleBackColor = True
        '
        'ChkVer
        '
        Me.ChkVer.AutoSize = True
        Me.ChkVer.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.ChkVer.Location = New System.Drawing.Point(855, 9)
        Me.ChkVer.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkVer.Name = "ChkVer"
        Me.ChkVer.Size = New System.Drawing.Size(93, 20)
        Me.ChkVer.TabIndex = 9
        Me.ChkVer.Text = "Ver Todos"
        Me.ChkVer.UseVisualStyleBackColor = True
        '
        'BtnVer
        '
        Me.BtnVer.Location = New System.Drawing.Point(977, 16)
        Me.BtnVer.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnVer.Name = "BtnVer"
        Me.BtnVer.Size = New System.Drawing.Size(68, 36)
        Me.BtnVer.TabIndex = 8
        Me.BtnVer.Text = "Ver"
        Me.BtnVer.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(803, 32)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Placa"
        '
        'TxtPlaca
        '
        Me.TxtPlaca.Location = New System.Drawing.Point(855, 30)
        Me.TxtPlaca.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPlaca.Name = "TxtPlaca"
        Me.TxtPlaca.Size = New System.Drawing.Size(99, 22)
        Me.TxtPlaca.TabIndex = 6
        '
        'btnEditarOT
        '
        Me.btnEditarOT.Location = New System.Drawing.Point(160, 10)
        Me.btnEditarOT.Margin = New System.Windows.Forms.Padding(4)
        Me.btnEditarOT.Name = "btnEditarOT"
        Me.btnEditarOT.Size = New System.Drawing.Size(147, 44)
        Me.btnEditarOT.TabIndex = 5
        Me.btnEditarOT.Text = "Editar OT"
        Me.btnEditarOT.UseVisualStyleBackColor = True
        '
        'btnAperturarOT
        '
        Me.btnAperturarOT.Location = New System.Drawing.Point(8, 10)
        Me.btnAperturarOT.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAperturarOT.Name = "btnAperturarOT"
        Me.btnAperturarOT.Size = New System.Drawing.Size(147, 44)
        Me.btnAperturarOT.TabIndex = 4
        Me.btnAperturarOT.Text = "Aperturar OT"
        Me.btnAperturarOT.UseVisualStyleBackColor = True
        '
        'BtnEstados
        '
        Me.BtnEstados.Location = New System.Drawing.Point(616, 10)
        Me.BtnEstados.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnEstados.Name = "BtnEstados"
        Me.BtnEstados.Size = New System.Drawing.Size(147, 44)
        Me.BtnEstados.TabIndex = 3
        Me.BtnEstados.Text = "Estado/Procesos"
        Me.BtnEstados.UseVisualStyleBackColor = True
        '
        'BtnRepuestos
        '
        Me.BtnRepuestos.Location = New System.Drawing.Point(464, 10)
        Me.BtnRepuestos.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnRepuestos.Name = "BtnRepuestos"
        Me.BtnRepuestos.Size = New System.Drawing.Size(147, 44)
        Me.BtnRepuestos.TabIndex = 2
        Me.BtnRepuestos.Text = "Repuestos"
        Me.BtnRepuestos.UseVisualStyleBackColor = True
        '
        'btnactividad
        '
        Me.btnactividad.Location = New System.Drawing.Point(312, 10)
        Me.btnactividad.Margin = New System.Windows.Forms.Padding(4)
        Me.btnactividad.Name = "btnactividad"
        Me.btnactividad.Size = New System.Drawing.Size(147, 44)
        Me.btnactividad.TabIndex = 0
        Me.btnactividad.Text = "Actividades"
        Me.btnactividad.UseVisualStyleBackColor = True
        '
        'GroupTaller2
        '
        Me.GroupTaller2.BackColor = System.Drawing.Color.SteelBlue
        Me.GroupTaller2.Controls.Add(Me.DgvOts)
        Me.GroupTaller2.Location = New System.Drawing.Point(167, 92)
        Me.GroupTaller2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupTaller2.Name = "GroupTaller2"
        Me.GroupTaller2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupTaller2.Size = New System.Drawing.Size(1468, 645)
        Me.GroupTaller2.TabIndex = 16
        Me.GroupTaller2.TabStop = False
        Me.GroupTaller2.Text = "Control de Ot's"
        Me.GroupTaller2.Visible = False
        '
        'DgvOts
        '
        Me.DgvOts.AllowUserToAddRows = False
        Me.DgvOts.AllowUserToDeleteRows = False
        Me.DgvOts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvOts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NroOT, Me.FechaApertura, Me.TipoMante, Me.bus_id, Me.Unidad, Me.Placa, Me.Comentario, Me.Diagnostico, Me.LocalTaller, Me.Modelo, Me.Estado})
        Me.DgvOts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvOts.Location = New System.Drawing.Point(4, 19)
        Me.DgvOts.Margin = New System.Windows.Forms.Padding(4)
        Me.DgvOts.MultiSelect = False
        Me.DgvOts.Name = "DgvOts"
        Me.DgvOts.ReadOnly = True
        Me.DgvOts.RowHeadersVisible = False
        Me.DgvOts.RowHeadersWidth = 51
        Me.DgvOts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvOts.Size = New System.Drawing.Size(1460, 622)
        Me.DgvOts.TabIndex = 0
        '
        'NroOT
        '
        Me.NroOT.DataPropertyName = "NroOt"
        Me.NroOT.HeaderText = "Nº OT"
        Me.NroOT.MinimumWidth = 6
        Me.NroOT.Name = "NroOT"
        Me.NroOT.ReadOnly = True
        Me.NroOT.Width = 70
        '
        'FechaApertura
        '
        Me.FechaApertura.DataPropertyName = "FechaIng"
        Me.FechaApertura.HeaderText = "FechaApertura"
        Me.FechaApertura.MinimumWidth = 6
        Me.FechaApertura.Name = "FechaApertura"
        Me.FechaApertura.ReadOnly = True
        Me.FechaApertura.Width = 125
        '
        'TipoMante
        '
        Me.TipoMante.DataPropertyName = "TipoMan"
        Me.TipoMante.HeaderText = "TipoMante"
        Me.TipoMante.MinimumWidth = 6
        Me.TipoMante.Name = "TipoMante"
        Me.TipoMante.ReadOnly = True
        Me.TipoMante.Width = 125
        '
        'bus_id
        '
        Me.bus_id.DataPropertyName = "bus_id"
        Me.bus_id.HeaderText = "busid"
        Me.bus_id.MinimumWidth = 2
        Me.bus_id.Name = "bus_id"
        Me.bus_id.ReadOnly = True
        Me.bus_id.Width = 2
        '
        'Unidad
        '
        Me.Unidad.DataPropertyName = "Bus"
        Me.Unidad.HeaderText = "Unidad"
        Me.Unidad.MinimumWidth = 6
        Me.Unidad.Name = "Unidad"
        Me.Unidad.ReadOnly = True
        Me.Unidad.Width = 50
        '
        'Placa
        '
        Me.Placa.DataPropertyName = "Placa"
        Me.Placa.HeaderText = "Placa"
        Me.Placa.MinimumWidth = 6
        Me.Placa.Name = "Placa"
        Me.Placa.ReadOnly = True
        Me.Placa.Width = 60
        '
        'Comentario
        '
        Me.Comentario.DataPropertyName = "comentario"
        Me.Comentario.HeaderText = "Comentario"
        Me.Comentario.MinimumWidth = 6
        Me.Comentario.Name = "Comentario"
        Me.Comentario.ReadOnly = True
        Me.Comentario.Width = 180
        '
        'Diagnostico
        '
        Me.Diagnostico.DataPropertyName = "diagnostico"
        Me.Diagnostico.HeaderText = "Diagnostico"
        Me.Diagnostico.MinimumWidth = 6
        Me.Diagnostico.Name = "Diagnostico"
        Me.Diagnostico.ReadOnly = True
        Me.Diagnostico.Width = 180
        '
        'LocalTaller
        '
        Me.LocalTaller.DataPropertyName = "Taller"
        Me.LocalTaller.HeaderText = "Local/Taller"
        Me.LocalTaller.MinimumWidth = 6
        Me.LocalTaller.Name = "LocalTaller"
        Me.LocalTaller.ReadOnly = True
        Me.LocalTaller.Width = 125
        '
        'Modelo
        '
        Me.Modelo.DataPropertyName = "Modelo"
        Me.Modelo.HeaderText = "Modelo"
        Me.Modelo.MinimumWidth = 2
        Me.Modelo.Name = "Modelo"
        Me.Modelo.ReadOnly = True
        Me.Modelo.Width = 2
        '
        'Estado
        '
        Me.Estado.DataPropertyName = "estado"
        Me.Estado.HeaderText = "Estado"
        Me.Estado.MinimumWidth = 6
        Me.Estado.Name = "Estado"
        Me.Estado.ReadOnly = True
        Me.Estado.Width = 125
        '
        'BtnOrdDirecta
        '
        Me.BtnOrdDirecta.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.BtnOrdDirecta.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.BtnOrdDirecta.FlatAppearance.BorderSize = 2
        Me.BtnOrdDirecta.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.BtnOrdDirecta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOrdDirecta.ForeColor = System.Drawing.Color.White
        Me.BtnOrdDirecta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnOrdDirecta.Location = New System.Drawing.Point(27, 200)
        Me.BtnOrdDirecta.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnOrdDirecta.Name = "BtnOrdDirecta"
        Me.BtnOrdDirecta.Size = New System.Drawing.Size(111, 44)
        Me.BtnOrdDirecta.TabIndex = 29
        Me.BtnOrdDirecta.Text = "Gen. Orden Directa"
        Me.BtnOrdDirecta.UseVisualStyleBackColor = False
        Me.BtnOrdDirecta.Visible = False
        '
        'GrpDiagnostico
        '
        Me.GrpDiagnostico.Controls.Add(Me.Label2)
        Me.GrpDiagnostico.Controls.Add(Me.BtnCancelar)
        Me.GrpDiagnostico.Controls.Add(Me.BtnActualizar)
        Me.GrpDiagnostico.Controls.Add(Me.TxtDiagnostico)
        Me.GrpDiagnostico.Location = New System.Drawing.Point(1659, 76)
        Me.GrpDiagnostico.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpDiagnostico.Name = "GrpDiagnostico"
        Me.GrpDiagnostico.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpDiagnostico.Size = New System.Drawing.Size(429, 201)
        Me.GrpDiagnostico.TabIndex = 1
        Me.GrpDiagnostico.TabStop = False
        Me.GrpDiagnostico.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(56, 139)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(295, 16)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Diagnostico general para STATUS de unidades"
        '
        'BtnCancelar
        '
        Me.BtnCancelar.Location = New System.Drawing.Point(239, 161)
        Me.BtnCancelar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCancelar.Name = "BtnCancelar"
        Me.BtnCancelar.Size = New System.Drawing.Size(165, 32)
        Me.BtnCancelar.TabIndex = 10
        Me.BtnCancelar.Text = "Cancelar"
        Me.BtnCancelar.UseVisualStyleBackColor = True
        '
        'BtnActualizar
        '
        Me.BtnActualizar.Location = New System.Drawing.Point(21, 162)
        Me.BtnActualizar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnActualizar.Name = "BtnActualizar"
        Me.BtnActualizar.Size = New System.Drawing.Size(165, 32)
        Me.BtnActualizar.TabIndex = 9
        Me.BtnActualizar.Text = "Actualizar"
        Me.BtnActualizar.UseVisualStyleBackColor = True
        '
        'TxtDiagnostico
        '
        Me.TxtDiagnostico.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDiagnostico.Location = New System.Drawing.Point(8, 20)
        Me.TxtDiagnostico.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDiagnostico.Multiline = True
        Me.TxtDiagnostico.Name = "TxtDiagnostico"
        Me.TxtDiagnostico.Size = New System.Drawing.Size(412, 115)
        Me.TxtDiagnostico.TabIndex = 0
        '
        'btnots
        '
        Me.btnots.BackColor = System.Drawing.Color.SteelBlue
        Me.btnots.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btnots.FlatAppearance.BorderSize = 2
        Me.btnots.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnots.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnots.ForeColor = System.Drawing.Color.White
        Me.btnots.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnots.Location = New System.Drawing.Point(16, 49)
        Me.btnots.Margin = New System.Windows.Forms.Padding(4)
        Me.btnots.Name = "btnots"
        Me.btnots.Size = New System.Drawing.Size(133, 58)
        Me.btnots.TabIndex = 17
        Me.btnots.Text = "OT's >>"
        Me.btnots.UseVisualStyleBackColor = False
        '
        'BtnPedidos
        '
        Me.BtnPedidos.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnPedidos.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.BtnPedidos.FlatAppearance.BorderSize = 2
        Me.BtnPedidos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.BtnPedidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPedidos.ForeColor = System.Drawing.Color.White
        Me.BtnPedidos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnPedidos.Location = New System.Drawing.Point(16, 125)
        Me.BtnPedidos.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnPedidos.Name = "BtnPedidos"
        Me.BtnPedidos.Size = New System.Drawing.Size(133, 58)
        Me.BtnPedidos.TabIndex = 20
        Me.BtnPedidos.Text = "Registro Pedidos"
        Me.BtnPedidos.UseVisualStyleBackColor = False
        '
        'BtnProyecciones
        '
        Me.BtnProyecciones.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnProyecciones.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.BtnProyecciones.FlatAppearance.BorderSize = 2
        Me.BtnProyecciones.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.BtnProyecciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProyecciones.ForeColor = System.Drawing.Color.White
        Me.BtnProyecciones.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnProyecciones.Location = New System.Drawing.Point(13, 430)
        Me.BtnProyecciones.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnProyecciones.Name = "BtnProyecciones"
        Me.BtnProyecciones.Size = New System.Drawing.Size(133, 58)
        Me.BtnProyecciones.TabIndex = 24
        Me.BtnProyecciones.Text = "Proyección Mant."
        Me.BtnProyecciones.UseVisualStyleBackColor = False
        '
        'BtnAlertas
        '
        Me.BtnAlertas.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnAlertas.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAlertas.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.BtnAlertas.FlatAppearance.BorderSize = 2
        Me.BtnAlertas.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.BtnAlertas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAlertas.ForeColor = System.Drawing.Color.White
        Me.BtnAlertas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAlertas.Location = New System.Drawing.Point(13, 562)
        Me.BtnAlertas.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnAlertas.Name = "BtnAlertas"
        Me.BtnAlertas.Size = New System.Drawing.Size(133, 65)
        Me.BtnAlertas.TabIndex = 27
        Me.BtnAlertas.Text = "Control" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mantenimiento"
        Me.BtnAlertas.UseVisualStyleBackColor = False
        '
        'BtnVerAdicionales
        '
        Me.BtnVerAdicionales.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnVerAdicionales.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.BtnVerAdicionales.FlatAppearance.BorderSize = 2
        Me.BtnVerAdicionales.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.BtnVerAdicionales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnVerAdicionales.ForeColor = System.Drawing.Color.White
        Me.BtnVerAdicionales.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnVerAdicionales.Location = New System.Drawing.Point(13, 496)
        Me.BtnVerAdicionales.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnVerAdicionales.Name = "BtnVerAdicionales"
        Me.BtnVerAdicionales.Size = New System.Drawing.Size(133, 58)
        Me.BtnVerAdicionales.TabIndex = 31
        Me.BtnVerAdicionales.Text = "Vencimiento Docs"
        Me.BtnVerAdicionales.UseVisualStyleBackColor = False
        Me.BtnVerAdicionales.Visible = False
        '
        'BtnAlertaPrev
        '
        Me.BtnAlertaPrev.BackColor = System.Drawing.Color.SteelBlue
        Me.BtnAlertaPrev.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnAlertaPrev.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.BtnAlertaPrev.FlatAppearance.BorderSize = 2
        Me.BtnAlertaPrev.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.BtnAlertaPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAlertaPrev.ForeColor = System.Drawing.Color.White
        Me.BtnAlertaPrev.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAlertaPrev.Location = New System.Drawing.Point(13, 635)
        Me.BtnAlertaPrev.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnAlertaPrev.Name = "BtnAlertaPrev"
        Me.BtnAlertaPrev.Size = New System.Drawing.Size(133, 65)
        Me.BtnAlertaPrev.TabIndex = 33
        Me.BtnAlertaPrev.Text = "Alertas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Predictivas"
        Me.BtnAlertaPrev.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Location = New System.Drawing.Point(0, 28)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(165, 696)
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'btnDespacho
        '
        Me.btnDespacho.BackColor = System.Drawing.Color.SteelBlue
        Me.btnDespacho.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btnDespacho.FlatAppearance.BorderSize = 2
        Me.btnDespacho.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnDespacho.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDespacho.ForeColor = System.Drawing.Color.White
        Me.btnDespacho.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDespacho.Location = New System.Drawing.Point(16, 261)
        Me.btnDespacho.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDespacho.Name = "btnDespacho"
        Me.btnDespacho.Size = New System.Drawing.Size(133, 58)
        Me.btnDespacho.TabIndex = 20
        Me.btnDespacho.Text = "Despacho de Almacen"
        Me.btnDespacho.UseVisualStyleBackColor = False
        '
        'GastosMensualesXUnidadToolStripMenuItem
        '
        Me.GastosMensualesXUnidadToolStripMenuItem.Name = "GastosMensualesXUnidadToolStripMenuItem"
        Me.GastosMensualesXUnidadToolStripMenuItem.Size = New System.Drawing.Size(272, 26)
        Me.GastosMensualesXUnidadToolStripMenuItem.Text = "Gastos Mensuales x Unidad"
        '
        'MDIPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1371, 750)
        Me.Controls.Add(Me.BtnAlertaPrev)
        Me.Controls.Add(Me.BtnVerAdicionales)
        Me.Controls.Add(Me.BtnProyecciones)
        Me.Controls.Add(Me.GrpDiagnostico)
        Me.Controls.Add(Me.BtnAlertas)
        Me.Controls.Add(Me.btnDespacho)
        Me.Controls.Add(Me.BtnOrdDirecta)
        Me.Controls.Add(Me.BtnPedidos)
        Me.Controls.Add(Me.btnots)
        Me.Controls.Add(Me.GroupTaller2)
        Me.Controls.Add(Me.Grouptaller1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "MDIPrincipal"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sistema Integral"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.Grouptaller1.ResumeLayout(False)
        Me.Grouptaller1.PerformLayout()
        Me.GroupTaller2.ResumeLayout(False)
        CType(Me.DgvOts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpDiagnostico.ResumeLayout(False)
        Me.GrpDiagnostico.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
