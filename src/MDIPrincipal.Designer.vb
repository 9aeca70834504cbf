Partial Class MDIPrincipal
    Inherits System.Windows.Forms.Form

    'NOTE: El Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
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
        Me.CuentasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CuentasPrincipalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubCuentasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConceptosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClasesDeArticuloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FamiliaDeArticuloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArticulosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CentrosDeCostosMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarcasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TipoInventarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TipoMantenimientoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.RelacionModeloArticuloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.FlotaModeloSistemasComponenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModelosDeUnidadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SistemasDeUnidadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComponentesDeUnidadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CatalogoDeLlantasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProveedoresMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TramosDestinosmenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DestinosMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TramosRutaMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HojaDeRutaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnutesoreria = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerarOCMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerarLetrasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemCajaIng = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegFacturasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProvicionDePagosMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OdometroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValidarAutorizarPedidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaDeOCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecursosHumanosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistroDePersonalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsistenciaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerarOCToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistrarComrprasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerarOrdenDeCompraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.EstadosDeOrdenesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrasladoDeRepuestosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DespachoInternoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecepcionDeGuiasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DevolucionesVueltosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.RegistroCombustibleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgramarMantenimientoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportarKMsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistrarConsumoD2XUnidadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegistroRecorridoKMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdministracionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VentasPorTeminalBoletosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VentasPorTerminalCargasEncomiendasServTuristicoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ConsumoDePetroleoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GastosDeTerminalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeneralToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnidadesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GastosDeMovilidadesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransferenciasBancariasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GastosDeOficinaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GastosGeneralToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GastosTallerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GastosLetrasYPagaresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MultiConsultasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValidarDocumentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinanzasCajasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuconsultaope = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecursosHumanosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlertasDeMantenimientoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecaudoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaGeneralToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GastosPorRendirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TallerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlD2Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnidadesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistoricoDeUnidadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActividadesPendientesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaDeOTsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaDeActividadesXUnidadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistoricoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbonosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComprasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalidaDeRepuestosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalidaRepuestosGeneralToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReporteDeOTsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProyeccionConsumoD2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CostoMantenimientoXUnidadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AbastecimientoDeCombustibleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlLlantasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProfundidadLlantasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtrlAlertasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlmacenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CrearInventarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlmacenesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParámetrosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InventarioDeRepuestosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConsultaDeArticulosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MantemientoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CajasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CajasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TiposDeIngresoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlMMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CONSULTAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UtilesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlDeHerramientasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlDeUsuariosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintPreviewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnValidar = New System.Windows.Forms.Button()
        Me.btnots = New System.Windows.Forms.Button()
        Me.btnDespacho = New System.Windows.Forms.Button()
        Me.BtnOrdenes = New System.Windows.Forms.Button()
        Me.BtnAlertas = New System.Windows.Forms.Button()
        Me.BtnVerAdicionales = New System.Windows.Forms.Button()
        Me.BtnAlertaPrev = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnsolpedidos = New System.Windows.Forms.Button()
        Me.GrpDiagnostico = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnCancelar = New System.Windows.Forms.Button()
        Me.BtnActualizar = New System.Windows.Forms.Button()
        Me.TxtDiagnostico = New System.Windows.Forms.TextBox()
        Me.GroupTaller2 = New System.Windows.Forms.GroupBox()
        Me.lblanulada = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblconcluida = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lbllimiteprograma = New System.Windows.Forms.Label()
        Me.lblprogramada = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lbllimiteproceso = New System.Windows.Forms.Label()
        Me.lblproceso = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbllimiteapertura = New System.Windows.Forms.Label()
        Me.lblaperturada = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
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
        Me.Grouptaller1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RdBAperturada = New System.Windows.Forms.RadioButton()
        Me.RdBProceso = New System.Windows.Forms.RadioButton()
        Me.RdBConcluidas = New System.Windows.Forms.RadioButton()
        Me.BtnVer = New System.Windows.Forms.Button()
        Me.RdBAnuladas = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnAperturarOT = New System.Windows.Forms.Button()
        Me.btnEditarOT = New System.Windows.Forms.Button()
        Me.btnactividad = New System.Windows.Forms.Button()
        Me.BtnRepuestos = New System.Windows.Forms.Button()
        Me.btnImprimir = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtPlaca = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnOTSinActividad = New System.Windows.Forms.Button()
        Me.RdBPreventiva = New System.Windows.Forms.RadioButton()
        Me.RdBCorrectiva = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.GrpDiagnostico.SuspendLayout()
        Me.GroupTaller2.SuspendLayout()
        CType(Me.DgvOts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Grouptaller1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.MenuStrip.Size = New System.Drawing.Size(1671, 28)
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
        Me.IngresosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CuentasToolStripMenuItem, Me.ConceptosToolStripMenuItem, Me.ClasesDeArticuloToolStripMenuItem, Me.FamiliaDeArticuloToolStripMenuItem, Me.ArticulosToolStripMenuItem, Me.CentrosDeCostosMenuItem, Me.MarcasToolStripMenuItem, Me.DocumentosToolStripMenuItem, Me.TipoInventarioToolStripMenuItem, Me.TipoMantenimientoToolStripMenuItem, Me.ToolStripSeparator9, Me.RelacionModeloArticuloToolStripMenuItem, Me.ToolStripSeparator8, Me.FlotaModeloSistemasComponenteToolStripMenuItem, Me.CatalogoDeLlantasToolStripMenuItem, Me.ProveedoresMenuItem, Me.ClientesToolStripMenuItem, Me.TramosDestinosmenuItem})
        Me.IngresosToolStripMenuItem.Name = "IngresosToolStripMenuItem"
        Me.IngresosToolStripMenuItem.Size = New System.Drawing.Size(78, 24)
        Me.IngresosToolStripMenuItem.Text = "&Ingresos"
        '
        'CuentasToolStripMenuItem
        '
        Me.CuentasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CuentasPrincipalesToolStripMenuItem, Me.SubCuentasToolStripMenuItem})
        Me.CuentasToolStripMenuItem.Name = "CuentasToolStripMenuItem"
        Me.CuentasToolStripMenuItem.Size = New System.Drawing.Size(339, 26)
        Me.CuentasToolStripMenuItem.Text = "C&uentas"
        '
        'CuentasPrincipalesToolStripMenuItem
        '
        Me.CuentasPrincipalesToolStripMenuItem.Name = "CuentasPrincipalesToolStripMenuItem"
        Me.CuentasPrincipalesToolStripMenuItem.Size = New System.Drawing.Size(219, 26)
        Me.CuentasPrincipalesToolStripMenuItem.Text = "&Cuentas Principales"
        '
        'SubCuentasToolStripMenuItem
        '
        Me.SubCuentasToolStripMenuItem.Name = "SubCuentasToolStripMenuItem"
        Me.SubCuentasToolStripMenuItem.Size = New System.Drawing.Size(219, 26)
        Me.SubCuentasToolStripMenuItem.Text = "&Sub Cuentas"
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
        'FamiliaDeArticuloToolStripMenuItem
        '
        Me.FamiliaDeArticuloToolStripMenuItem.Name = "FamiliaDeArticuloToolStripMenuItem"
        Me.FamiliaDeArticuloToolStripMenuItem.Size = New System.Drawing.Size(339, 26)
        Me.FamiliaDeArticuloToolStripMenuItem.Text = "Familia de Articulo"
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
        'DocumentosToolStripMenuItem
        '
        Me.DocumentosToolStripMenuItem.Name = "DocumentosToolStripMenuItem"
        Me.DocumentosToolStripMenuItem.Size = New System.Drawing.Size(339, 26)
        Me.DocumentosToolStripMenuItem.Text = "Documentos"
        '
        'TipoInventarioToolStripMenuItem
        '
        Me.TipoInventarioToolStripMenuItem.Name = "TipoInventarioToolStripMenuItem"
        Me.TipoInventarioToolStripMenuItem.Size = New System.Drawing.Size(339, 26)
        Me.TipoInventarioToolStripMenuItem.Text = "Tipo Inventario"
        '
        'TipoMantenimientoToolStripMenuItem
        '
        Me.TipoMantenimientoToolStripMenuItem.Name = "TipoMantenimientoToolStripMenuItem"
        Me.TipoMantenimientoToolStripMenuItem.Size = New System.Drawing.Size(339, 26)
        Me.TipoMantenimientoToolStripMenuItem.Text = "Tipo Mantenimiento"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(336, 6)
        '
        'RelacionModeloArticuloToolStripMenuItem
        '
        Me.RelacionModeloArticuloToolStripMenuItem.Name = "RelacionModeloArticuloToolStripMenuItem"
        Me.RelacionModeloArticuloToolStripMenuItem.Size = New System.Drawing.Size(339, 26)
        Me.RelacionModeloArticuloToolStripMenuItem.Text = "Relacion Modelo Articulo"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(336, 6)
        '
        'FlotaModeloSistemasComponenteToolStripMenuItem
        '
        Me.FlotaModeloSistemasComponenteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModelosDeUnidadToolStripMenuItem, Me.SistemasDeUnidadToolStripMenuItem, Me.ComponentesDeUnidadToolStripMenuItem})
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
        'SistemasDeUnidadToolStripMenuItem
        '
        Me.SistemasDeUnidadToolStripMenuItem.Name = "SistemasDeUnidadToolStripMenuItem"
        Me.SistemasDeUnidadToolStripMenuItem.Size = New System.Drawing.Size(234, 26)
        Me.SistemasDeUnidadToolStripMenuItem.Text = "Sistemas de Unidad"
        '
        'ComponentesDeUnidadToolStripMenuItem
        '
        Me.ComponentesDeUnidadToolStripMenuItem.Name = "ComponentesDeUnidadToolStripMenuItem"
        Me.ComponentesDeUnidadToolStripMenuItem.Size = New System.Drawing.Size(234, 26)
        Me.ComponentesDeUnidadToolStripMenuItem.Text = "Registro de Unidades"
        '
        'CatalogoDeLlantasToolStripMenuItem
        '
        Me.CatalogoDeLlantasToolStripMenuItem.Name = "CatalogoDeLlantasToolStripMenuItem"
        Me.CatalogoDeLlantasToolStripMenuItem.Size = New System.Drawing.Size(339, 26)
        Me.CatalogoDeLlantasToolStripMenuItem.Text = "Catalogo de llantas"
        '
        'ProveedoresMenuItem
        '
        Me.ProveedoresMenuItem.Name = "ProveedoresMenuItem"
        Me.ProveedoresMenuItem.Size = New System.Drawing.Size(339, 26)
        Me.ProveedoresMenuItem.Text = "Proveedores"
        '
        'ClientesToolStripMenuItem
        '
        Me.ClientesToolStripMenuItem.Name = "ClientesToolStripMenuItem"
        Me.ClientesToolStripMenuItem.Size = New System.Drawing.Size(339, 26)
        Me.ClientesToolStripMenuItem.Text = "Clientes"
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
        Me.mnutesoreria.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GenerarOCMenuItem, Me.GenerarLetrasToolStripMenuItem, Me.MenuItemCajaIng, Me.RegFacturasToolStripMenuItem, Me.ProvicionDePagosMenuItem, Me.OdometroToolStripMenuItem, Me.ValidarAutorizarPedidosToolStripMenuItem})
        Me.mnutesoreria.Name = "mnutesoreria"
        Me.mnutesoreria.Size = New System.Drawing.Size(217, 26)
        Me.mnutesoreria.Text = "Administracion"
        '
        'GenerarOCMenuItem
        '
        Me.GenerarOCMenuItem.Name = "GenerarOCMenuItem"
        Me.GenerarOCMenuItem.Size = New System.Drawing.Size(261, 26)
        Me.GenerarOCMenuItem.Text = "Generar OC"
        '
        'GenerarLetrasToolStripMenuItem
        '
        Me.GenerarLetrasToolStripMenuItem.Name = "GenerarLetrasToolStripMenuItem"
        Me.GenerarLetrasToolStripMenuItem.Size = New System.Drawing.Size(261, 26)
        Me.GenerarLetrasToolStripMenuItem.Text = "Generar Letras"
        '
        'MenuItemCajaIng
        '
        Me.MenuItemCajaIng.Name = "MenuItemCajaIng"
        Me.MenuItemCajaIng.Size = New System.Drawing.Size(261, 26)
        Me.MenuItemCajaIng.Text = "Autorizar OC"
        '
        'RegFacturasToolStripMenuItem
        '
        Me.RegFacturasToolStripMenuItem.Name = "RegFacturasToolStripMenuItem"
        Me.RegFacturasToolStripMenuItem.Size = New System.Drawing.Size(261, 26)
        Me.RegFacturasToolStripMenuItem.Text = "Reg Facturas"
        '
        'ProvicionDePagosMenuItem
        '
        Me.ProvicionDePagosMenuItem.Name = "ProvicionDePagosMenuItem"
        Me.ProvicionDePagosMenuItem.Size = New System.Drawing.Size(261, 26)
        Me.ProvicionDePagosMenuItem.Text = "Provisión de Pagos"
        '
        'OdometroToolStripMenuItem
        '
        Me.OdometroToolStripMenuItem.Name = "OdometroToolStripMenuItem"
        Me.OdometroToolStripMenuItem.Size = New System.Drawing.Size(261, 26)
        Me.OdometroToolStripMenuItem.Text = "Odómetro"
        '
        'ValidarAutorizarPedidosToolStripMenuItem
        '
        Me.ValidarAutorizarPedidosToolStripMenuItem.Name = "ValidarAutorizarPedidosToolStripMenuItem"
        Me.ValidarAutorizarPedidosToolStripMenuItem.Size = New System.Drawing.Size(261, 26)
        Me.ValidarAutorizarPedidosToolStripMenuItem.Text = "Validar/Autorizar Pedidos"
        '
        'ConsultaDeOCToolStripMenuItem
        '
        Me.mnutesoreria.DropDownItems.Add(Me.ConsultaDeOCToolStripMenuItem)
        Me.ConsultaDeOCToolStripMenuItem.Name = "ConsultaDeOCToolStripMenuItem"
        Me.ConsultaDeOCToolStripMenuItem.Size = New System.Drawing.Size(261, 26)
        Me.ConsultaDeOCToolStripMenuItem.Text = "Consulta de OC"
        '
        'RecursosHumanosToolStripMenuItem1
        '
        Me.RecursosHumanosToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegistroDePersonalToolStripMenuItem, Me.AsistenciaToolStripMenuItem, Me.ParámetrosToolStripMenuItem})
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
        Me.AsistenciaToolStripMenuItem.Enabled = False
        Me.AsistenciaToolStripMenuItem.Name = "AsistenciaToolStripMenuItem"
        Me.AsistenciaToolStripMenuItem.Size = New System.Drawing.Size(227, 26)
        Me.AsistenciaToolStripMenuItem.Text = "Asistencia"
        '
        'ParámetrosToolStripMenuItem
        '
        Me.ParámetrosToolStripMenuItem.Name = "ParámetrosToolStripMenuItem"
        Me.ParámetrosToolStripMenuItem.Size = New System.Drawing.Size(227, 26)
        Me.ParámetrosToolStripMenuItem.Text = "Parámetros"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GenerarOCToolStripMenuItem1, Me.RegistrarComrprasToolStripMenuItem, Me.GenerarOrdenDeCompraToolStripMenuItem})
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
        Me.GenerarOCToolStripMenuItem1.Size = New System.Drawing.Size(267, 26)
        Me.GenerarOCToolStripMenuItem1.Text = "Atender Pedido (Cotizar)"
        '
        'RegistrarComrprasToolStripMenuItem
        '
        Me.RegistrarComrprasToolStripMenuItem.Name = "RegistrarComrprasToolStripMenuItem"
        Me.RegistrarComrprasToolStripMenuItem.Size = New System.Drawing.Size(267, 26)
        Me.RegistrarComrprasToolStripMenuItem.Text = "Registrar Compras"
        '
        'GenerarOrdenDeCompraToolStripMenuItem
        '
        Me.GenerarOrdenDeCompraToolStripMenuItem.Name = "GenerarOrdenDeCompraToolStripMenuItem"
        Me.GenerarOrdenDeCompraToolStripMenuItem.Size = New System.Drawing.Size(267, 26)
        Me.GenerarOrdenDeCompraToolStripMenuItem.Text = "Generar Orden de Compra"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(214, 6)
        '
        'CierreDiarioCajaToolStripMenuItem
        '
        Me.CierreDiarioCajaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuOperaciones, Me.TallerToolStripMenuItem, Me.RegistroCombustibleToolStripMenuItem, Me.ProgramarMantenimientoToolStripMenuItem, Me.ImportarKMsToolStripMenuItem, Me.RegistrarConsumoD2XUnidadToolStripMenuItem, Me.RegistroRecorridoKMToolStripMenuItem})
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
        Me.MnuOperaciones.Size = New System.Drawing.Size(301, 26)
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
        Me.TallerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegistroPedidosToolStripMenuItem, Me.RecepcionComprasToolStripMenuItem, Me.EstadosDeOrdenesToolStripMenuItem, Me.TrasladoDeRepuestosToolStripMenuItem, Me.DespachoInternoToolStripMenuItem, Me.RecepcionDeGuiasToolStripMenuItem, Me.DevolucionesVueltosToolStripMenuItem, Me.ToolStripMenuItem2})
        Me.TallerToolStripMenuItem.Name = "TallerToolStripMenuItem"
        Me.TallerToolStripMenuItem.Size = New System.Drawing.Size(301, 26)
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
        'RecepcionDeGuiasToolStripMenuItem
        '
        Me.RecepcionDeGuiasToolStripMenuItem.Name = "RecepcionDeGuiasToolStripMenuItem"
        Me.RecepcionDeGuiasToolStripMenuItem.Size = New System.Drawing.Size(273, 26)
        Me.RecepcionDeGuiasToolStripMenuItem.Text = "Recepcion de Guias"
        '
        'DevolucionesVueltosToolStripMenuItem
        '
        Me.DevolucionesVueltosToolStripMenuItem.Name = "DevolucionesVueltosToolStripMenuItem"
        Me.DevolucionesVueltosToolStripMenuItem.Size = New System.Drawing.Size(273, 26)
        Me.DevolucionesVueltosToolStripMenuItem.Text = "Devoluciones / Vueltos"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(270, 6)
        '
        'RegistroCombustibleToolStripMenuItem
        '
        Me.RegistroCombustibleToolStripMenuItem.Name = "RegistroCombustibleToolStripMenuItem"
        Me.RegistroCombustibleToolStripMenuItem.Size = New System.Drawing.Size(301, 26)
        Me.RegistroCombustibleToolStripMenuItem.Text = "Registro Combustible"
        '
        'ProgramarMantenimientoToolStripMenuItem
        '
        Me.ProgramarMantenimientoToolStripMenuItem.Name = "ProgramarMantenimientoToolStripMenuItem"
        Me.ProgramarMantenimientoToolStripMenuItem.Size = New System.Drawing.Size(301, 26)
        Me.ProgramarMantenimientoToolStripMenuItem.Text = "Programar Mantenimiento"
        '
        'ImportarKMsToolStripMenuItem
        '
        Me.ImportarKMsToolStripMenuItem.Name = "ImportarKMsToolStripMenuItem"
        Me.ImportarKMsToolStripMenuItem.Size = New System.Drawing.Size(301, 26)
        Me.ImportarKMsToolStripMenuItem.Text = "Registrar KM's"
        '
        'RegistrarConsumoD2XUnidadToolStripMenuItem
        '
        Me.RegistrarConsumoD2XUnidadToolStripMenuItem.Name = "RegistrarConsumoD2XUnidadToolStripMenuItem"
        Me.RegistrarConsumoD2XUnidadToolStripMenuItem.Size = New System.Drawing.Size(301, 26)
        Me.RegistrarConsumoD2XUnidadToolStripMenuItem.Text = "Registrar consumo D2 x Unidad"
        '
        'RegistroRecorridoKMToolStripMenuItem
        '
        Me.RegistroRecorridoKMToolStripMenuItem.Name = "RegistroRecorridoKMToolStripMenuItem"
        Me.RegistroRecorridoKMToolStripMenuItem.Size = New System.Drawing.Size(301, 26)
        Me.RegistroRecorridoKMToolStripMenuItem.Text = "Registro Recorrido KM"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdministracionToolStripMenuItem, Me.mnuconsultaope, Me.RecursosHumanosToolStripMenuItem, Me.AlertasDeMantenimientoToolStripMenuItem, Me.RecaudoToolStripMenuItem, Me.GastosPorRendirToolStripMenuItem, Me.TallerToolStripMenuItem1, Me.HistoricoToolStripMenuItem, Me.AbonosToolStripMenuItem, Me.ComprasToolStripMenuItem})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(86, 24)
        Me.ViewMenu.Text = "&Consultas"
        '
        'AdministracionToolStripMenuItem
        '
        Me.AdministracionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VentasPorTeminalBoletosToolStripMenuItem, Me.VentasPorTerminalCargasEncomiendasServTuristicoToolStripMenuItem, Me.ToolStripMenuItem1, Me.ConsumoDePetroleoToolStripMenuItem, Me.GastosDeTerminalesToolStripMenuItem, Me.GastosDeOficinaToolStripMenuItem, Me.MultiConsultasToolStripMenuItem, Me.ValidarDocumentosToolStripMenuItem, Me.FinanzasCajasToolStripMenuItem})
        Me.AdministracionToolStripMenuItem.Name = "AdministracionToolStripMenuItem"
        Me.AdministracionToolStripMenuItem.Size = New System.Drawing.Size(217, 26)
        Me.AdministracionToolStripMenuItem.Text = "Administracion"
        '
        'VentasPorTeminalBoletosToolStripMenuItem
        '
        Me.VentasPorTeminalBoletosToolStripMenuItem.Name = "VentasPorTeminalBoletosToolStripMenuItem"
        Me.VentasPorTeminalBoletosToolStripMenuItem.Size = New System.Drawing.Size(475, 26)
        Me.VentasPorTeminalBoletosToolStripMenuItem.Text = "Ventas por Teminal (Boletos)"
        '
        'VentasPorTerminalCargasEncomiendasServTuristicoToolStripMenuItem
        '
        Me.VentasPorTerminalCargasEncomiendasServTuristicoToolStripMenuItem.Name = "VentasPorTerminalCargasEncomiendasServTuristicoToolStripMenuItem"
        Me.VentasPorTerminalCargasEncomiendasServTuristicoToolStripMenuItem.Size = New System.Drawing.Size(475, 26)
        Me.VentasPorTerminalCargasEncomiendasServTuristicoToolStripMenuItem.Text = "Ventas por Terminal (Cargas, Encomiendas, Serv. Turistico)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(472, 6)
        '
        'ConsumoDePetroleoToolStripMenuItem
        '
        Me.ConsumoDePetroleoToolStripMenuItem.Name = "ConsumoDePetroleoToolStripMenuItem"
        Me.ConsumoDePetroleoToolStripMenuItem.Size = New System.Drawing.Size(475, 26)
        Me.ConsumoDePetroleoToolStripMenuItem.Text = "Consumo de Petroleo"
        '
        'GastosDeTerminalesToolStripMenuItem
        '
        Me.GastosDeTerminalesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GeneralToolStripMenuItem, Me.UnidadesToolStripMenuItem, Me.GastosDeMovilidadesToolStripMenuItem, Me.TransferenciasBancariasToolStripMenuItem})
        Me.GastosDeTerminalesToolStripMenuItem.Name = "GastosDeTerminalesToolStripMenuItem"
        Me.GastosDeTerminalesToolStripMenuItem.Size = New System.Drawing.Size(475, 26)
        Me.GastosDeTerminalesToolStripMenuItem.Text = "Gastos de Terminales"
        '
        'GeneralToolStripMenuItem
        '
        Me.GeneralToolStripMenuItem.Name = "GeneralToolStripMenuItem"
        Me.GeneralToolStripMenuItem.Size = New System.Drawing.Size(252, 26)
        Me.GeneralToolStripMenuItem.Text = "Gastos General"
        '
        'UnidadesToolStripMenuItem
        '
        Me.UnidadesToolStripMenuItem.Name = "UnidadesToolStripMenuItem"
        Me.UnidadesToolStripMenuItem.Size = New System.Drawing.Size(252, 26)
        Me.UnidadesToolStripMenuItem.Text = "Mant. Unidades (Taller)"
        '
        'GastosDeMovilidadesToolStripMenuItem
        '
        Me.GastosDeMovilidadesToolStripMenuItem.Name = "GastosDeMovilidadesToolStripMenuItem"
        Me.GastosDeMovilidadesToolStripMenuItem.Size = New System.Drawing.Size(252, 26)
        Me.GastosDeMovilidadesToolStripMenuItem.Text = "Gastos de Movilidades"
        '
        'TransferenciasBancariasToolStripMenuItem
        '
        Me.TransferenciasBancariasToolStripMenuItem.Name = "TransferenciasBancariasToolStripMenuItem"
        Me.TransferenciasBancariasToolStripMenuItem.Size = New System.Drawing.Size(252, 26)
        Me.TransferenciasBancariasToolStripMenuItem.Text = "Transferencias Bancarias"
        '
        'GastosDeOficinaToolStripMenuItem
        '
        Me.GastosDeOficinaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GastosGeneralToolStripMenuItem, Me.GastosTallerToolStripMenuItem, Me.GastosLetrasYPagaresToolStripMenuItem})
        Me.GastosDeOficinaToolStripMenuItem.Name = "GastosDeOficinaToolStripMenuItem"
        Me.GastosDeOficinaToolStripMenuItem.Size = New System.Drawing.Size(475, 26)
        Me.GastosDeOficinaToolStripMenuItem.Text = "Gastos de Oficina"
        '
        'GastosGeneralToolStripMenuItem
        '
        Me.GastosGeneralToolStripMenuItem.Name = "GastosGeneralToolStripMenuItem"
        Me.GastosGeneralToolStripMenuItem.Size = New System.Drawing.Size(245, 26)
        Me.GastosGeneralToolStripMenuItem.Text = "Gastos General"
        '
        'GastosTallerToolStripMenuItem
        '
        Me.GastosTallerToolStripMenuItem.Name = "GastosTallerToolStripMenuItem"
        Me.GastosTallerToolStripMenuItem.Size = New System.Drawing.Size(245, 26)
        Me.GastosTallerToolStripMenuItem.Text = "Gastos Taller"
        '
        'GastosLetrasYPagaresToolStripMenuItem
        '
        Me.GastosLetrasYPagaresToolStripMenuItem.Name = "GastosLetrasYPagaresToolStripMenuItem"
        Me.GastosLetrasYPagaresToolStripMenuItem.Size = New System.Drawing.Size(245, 26)
        Me.GastosLetrasYPagaresToolStripMenuItem.Text = "Gastos Letras y Pagares"
        '
        'MultiConsultasToolStripMenuItem
        '
        Me.MultiConsultasToolStripMenuItem.Name = "MultiConsultasToolStripMenuItem"
        Me.MultiConsultasToolStripMenuItem.Size = New System.Drawing.Size(475, 26)
        Me.MultiConsultasToolStripMenuItem.Text = "Multi Consultas"
        '
        'ValidarDocumentosToolStripMenuItem
        '
        Me.ValidarDocumentosToolStripMenuItem.Name = "ValidarDocumentosToolStripMenuItem"
        Me.ValidarDocumentosToolStripMenuItem.Size = New System.Drawing.Size(475, 26)
        Me.ValidarDocumentosToolStripMenuItem.Text = "Validar Documentos"
        '
        'FinanzasCajasToolStripMenuItem
        '
        Me.FinanzasCajasToolStripMenuItem.Name = "FinanzasCajasToolStripMenuItem"
        Me.FinanzasCajasToolStripMenuItem.Size = New System.Drawing.Size(475, 26)
        Me.FinanzasCajasToolStripMenuItem.Text = "Finanzas (Cajas)"
        '
        'mnuconsultaope
        '
        Me.mnuconsultaope.Name = "mnuconsultaope"
        Me.mnuconsultaope.Size = New System.Drawing.Size(217, 26)
        Me.mnuconsultaope.Text = "&Operaciones"
        '
        'RecursosHumanosToolStripMenuItem
        '
        Me.RecursosHumanosToolStripMenuItem.Name = "RecursosHumanosToolStripMenuItem"
        Me.RecursosHumanosToolStripMenuItem.Size = New System.Drawing.Size(217, 26)
        Me.RecursosHumanosToolStripMenuItem.Text = "Recursos Humanos"
        '
        'AlertasDeMantenimientoToolStripMenuItem
        '
        Me.AlertasDeMantenimientoToolStripMenuItem.Name = "AlertasDeMantenimientoToolStripMenuItem"
        Me.AlertasDeMantenimientoToolStripMenuItem.Size = New System.Drawing.Size(217, 26)
        Me.AlertasDeMantenimientoToolStripMenuItem.Text = "Terminales"
        '
        'RecaudoToolStripMenuItem
        '
        Me.RecaudoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConsultaGeneralToolStripMenuItem})
        Me.RecaudoToolStripMenuItem.Name = "RecaudoToolStripMenuItem"
        Me.RecaudoToolStripMenuItem.Size = New System.Drawing.Size(217, 26)
        Me.RecaudoToolStripMenuItem.Text = "Recaudo"
        '
        'ConsultaGeneralToolStripMenuItem
        '
        Me.ConsultaGeneralToolStripMenuItem.Name = "ConsultaGeneralToolStripMenuItem"
        Me.ConsultaGeneralToolStripMenuItem.Size = New System.Drawing.Size(204, 26)
        Me.ConsultaGeneralToolStripMenuItem.Text = "Consulta General"
        '
        'GastosPorRendirToolStripMenuItem
        '
        Me.GastosPorRendirToolStripMenuItem.Name = "GastosPorRendirToolStripMenuItem"
        Me.GastosPorRendirToolStripMenuItem.Size = New System.Drawing.Size(217, 26)
        Me.GastosPorRendirToolStripMenuItem.Text = "Gastos por Rendir"
        '
        'TallerToolStripMenuItem1
        '
        Me.TallerToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ControlD2Menu, Me.UnidadesMenuItem, Me.HistoricoDeUnidadToolStripMenuItem, Me.ActividadesPendientesToolStripMenuItem, Me.ConsultaDeOTsToolStripMenuItem, Me.ConsultaDeActividadesXUnidadToolStripMenuItem})
        Me.TallerToolStripMenuItem1.Name = "TallerToolStripMenuItem1"
        Me.TallerToolStripMenuItem1.Size = New System.Drawing.Size(217, 26)
        Me.TallerToolStripMenuItem1.Text = "Taller"
        '
        'ControlD2Menu
        '
        Me.ControlD2Menu.Name = "ControlD2Menu"
        Me.ControlD2Menu.Size = New System.Drawing.Size(314, 26)
        Me.ControlD2Menu.Text = "Control D2"
        '
        'UnidadesMenuItem
        '
        Me.UnidadesMenuItem.Name = "UnidadesMenuItem"
        Me.UnidadesMenuItem.Size = New System.Drawing.Size(314, 26)
        Me.UnidadesMenuItem.Text = "Unidades"
        '
        'HistoricoDeUnidadToolStripMenuItem
        '
        Me.HistoricoDeUnidadToolStripMenuItem.Name = "HistoricoDeUnidadToolStripMenuItem"
        Me.HistoricoDeUnidadToolStripMenuItem.Size = New System.Drawing.Size(314, 26)
        Me.HistoricoDeUnidadToolStripMenuItem.Text = "Historico de Unidad"
        '
        'ActividadesPendientesToolStripMenuItem
        '
        Me.ActividadesPendientesToolStripMenuItem.Name = "ActividadesPendientesToolStripMenuItem"
        Me.ActividadesPendientesToolStripMenuItem.Size = New System.Drawing.Size(314, 26)
        Me.ActividadesPendientesToolStripMenuItem.Text = "Actividades Pendientes"
        '
        'ConsultaDeOTsToolStripMenuItem
        '
        Me.ConsultaDeOTsToolStripMenuItem.Name = "ConsultaDeOTsToolStripMenuItem"
        Me.ConsultaDeOTsToolStripMenuItem.Size = New System.Drawing.Size(314, 26)
        Me.ConsultaDeOTsToolStripMenuItem.Text = "Consulta de OT's"
        '
        'ConsultaDeActividadesXUnidadToolStripMenuItem
        '
        Me.ConsultaDeActividadesXUnidadToolStripMenuItem.Name = "ConsultaDeActividadesXUnidadToolStripMenuItem"
        Me.ConsultaDeActividadesXUnidadToolStripMenuItem.Size = New System.Drawing.Size(314, 26)
        Me.ConsultaDeActividadesXUnidadToolStripMenuItem.Text = "Consulta de Actividades x Unidad"
        '
        'HistoricoToolStripMenuItem
        '
        Me.HistoricoToolStripMenuItem.Name = "HistoricoToolStripMenuItem"
        Me.HistoricoToolStripMenuItem.Size = New System.Drawing.Size(217, 26)
        Me.HistoricoToolStripMenuItem.Text = "Historico"
        '
        'AbonosToolStripMenuItem
        '
        Me.AbonosToolStripMenuItem.Name = "AbonosToolStripMenuItem"
        Me.AbonosToolStripMenuItem.Size = New System.Drawing.Size(217, 26)
        Me.AbonosToolStripMenuItem.Text = "Abonos"
        '
        'ComprasToolStripMenuItem
        '
        Me.ComprasToolStripMenuItem.Name = "ComprasToolStripMenuItem"
        Me.ComprasToolStripMenuItem.Size = New System.Drawing.Size(217, 26)
        Me.ComprasToolStripMenuItem.Text = "Compras"
        '
        'ReportesToolStripMenuItem
        '
        Me.ReportesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalidaDeRepuestosToolStripMenuItem, Me.SalidaRepuestosGeneralToolStripMenuItem, Me.ReporteDeOTsToolStripMenuItem, Me.ProyeccionConsumoD2ToolStripMenuItem, Me.CostoMantenimientoXUnidadToolStripMenuItem, Me.AbastecimientoDeCombustibleToolStripMenuItem, Me.ControlLlantasToolStripMenuItem, Me.ProfundidadLlantasToolStripMenuItem})
        Me.ReportesToolStripMenuItem.Name = "ReportesToolStripMenuItem"
        Me.ReportesToolStripMenuItem.Size = New System.Drawing.Size(82, 24)
        Me.ReportesToolStripMenuItem.Text = "Reportes"
        '
        'SalidaDeRepuestosToolStripMenuItem
        '
        Me.SalidaDeRepuestosToolStripMenuItem.Name = "SalidaDeRepuestosToolStripMenuItem"
        Me.SalidaDeRepuestosToolStripMenuItem.Size = New System.Drawing.Size(303, 26)
        Me.SalidaDeRepuestosToolStripMenuItem.Text = "Salida de Repuestos"
        '
        'SalidaRepuestosGeneralToolStripMenuItem
        '
        Me.SalidaRepuestosGeneralToolStripMenuItem.Name = "SalidaRepuestosGeneralToolStripMenuItem"
        Me.SalidaRepuestosGeneralToolStripMenuItem.Size = New System.Drawing.Size(303, 26)
        Me.SalidaRepuestosGeneralToolStripMenuItem.Text = "Salida Repuestos General"
        '
        'ReporteDeOTsToolStripMenuItem
        '
        Me.ReporteDeOTsToolStripMenuItem.Name = "ReporteDeOTsToolStripMenuItem"
        Me.ReporteDeOTsToolStripMenuItem.Size = New System.Drawing.Size(303, 26)
        Me.ReporteDeOTsToolStripMenuItem.Text = "Reporte de OT´s"
        '
        'ProyeccionConsumoD2ToolStripMenuItem
        '
        Me.ProyeccionConsumoD2ToolStripMenuItem.Name = "ProyeccionConsumoD2ToolStripMenuItem"
        Me.ProyeccionConsumoD2ToolStripMenuItem.Size = New System.Drawing.Size(303, 26)
        Me.ProyeccionConsumoD2ToolStripMenuItem.Text = "Proyeccion Consumo D2"
        '
        'CostoMantenimientoXUnidadToolStripMenuItem
        '
        Me.CostoMantenimientoXUnidadToolStripMenuItem.Name = "CostoMantenimientoXUnidadToolStripMenuItem"
        Me.CostoMantenimientoXUnidadToolStripMenuItem.Size = New System.Drawing.Size(303, 26)
        Me.CostoMantenimientoXUnidadToolStripMenuItem.Text = "Costo mantenimiento x Unidad"
        '
        'AbastecimientoDeCombustibleToolStripMenuItem
        '
        Me.AbastecimientoDeCombustibleToolStripMenuItem.Name = "AbastecimientoDeCombustibleToolStripMenuItem"
        Me.AbastecimientoDeCombustibleToolStripMenuItem.Size = New System.Drawing.Size(303, 26)
        Me.AbastecimientoDeCombustibleToolStripMenuItem.Text = "Abastecimiento de combustible"
        '
        'ControlLlantasToolStripMenuItem
        '
        Me.ControlLlantasToolStripMenuItem.Name = "ControlLlantasToolStripMenuItem"
        Me.ControlLlantasToolStripMenuItem.Size = New System.Drawing.Size(303, 26)
        Me.ControlLlantasToolStripMenuItem.Text = "Control llantas"
        '
        'ProfundidadLlantasToolStripMenuItem
        '
        Me.ProfundidadLlantasToolStripMenuItem.Name = "ProfundidadLlantasToolStripMenuItem"
        Me.ProfundidadLlantasToolStripMenuItem.Size = New System.Drawing.Size(303, 26)
        Me.ProfundidadLlantasToolStripMenuItem.Text = "Profundidad de llantas"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.CtrlAlertasToolStripMenuItem, Me.UtilesToolStripMenuItem, Me.AuxToolStripMenuItem, Me.AlmacenToolStripMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(112, 24)
        Me.ToolsMenu.Text = "&Herramientas"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(165, 26)
        Me.OptionsToolStripMenuItem.Text = "&Opciones"
        '
        'CtrlAlertasToolStripMenuItem
        '
        Me.CtrlAlertasToolStripMenuItem.Name = "CtrlAlertasToolStripMenuItem"
        Me.CtrlAlertasToolStripMenuItem.Size = New System.Drawing.Size(165, 26)
        Me.CtrlAlertasToolStripMenuItem.Text = "&Ctrl Alertas"
        '
        'UtilesToolStripMenuItem
        '
        Me.UtilesToolStripMenuItem.Name = "UtilesToolStripMenuItem"
        Me.UtilesToolStripMenuItem.Size = New System.Drawing.Size(165, 26)
        Me.UtilesToolStripMenuItem.Text = "Utiles"
        '
        'AuxToolStripMenuItem
        '
        Me.AuxToolStripMenuItem.Name = "AuxToolStripMenuItem"
        Me.AuxToolStripMenuItem.Size = New System.Drawing.Size(165, 26)
        Me.AuxToolStripMenuItem.Text = "Aux"
        '
        'AlmacenToolStripMenuItem
        '
        Me.AlmacenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CrearInventarioToolStripMenuItem, Me.AlmacenesToolStripMenuItem, Me.InventarioDeRepuestosToolStripMenuItem, Me.ConsultaDeArticulosToolStripMenuItem})
        Me.AlmacenToolStripMenuItem.Name = "AlmacenToolStripMenuItem"
        Me.AlmacenToolStripMenuItem.Size = New System.Drawing.Size(165, 26)
        Me.AlmacenToolStripMenuItem.Text = "Almacen"
        '
        'CrearInventarioToolStripMenuItem
        '
        Me.CrearInventarioToolStripMenuItem.Name = "CrearInventarioToolStripMenuItem"
        Me.CrearInventarioToolStripMenuItem.Size = New System.Drawing.Size(197, 26)
        Me.CrearInventarioToolStripMenuItem.Text = "Crear Inventario"
        '
        'AlmacenesToolStripMenuItem
        '
        Me.AlmacenesToolStripMenuItem.Name = "AlmacenesToolStripMenuItem"
        Me.AlmacenesToolStripMenuItem.Size = New System.Drawing.Size(197, 26)
        Me.AlmacenesToolStripMenuItem.Text = "Almacenes"
        'InventarioDeRepuestosToolStripMenuItem
        '
        Me.InventarioDeRepuestosToolStripMenuItem.Name = "InventarioDeRepuestosToolStripMenuItem"
        Me.InventarioDeRepuestosToolStripMenuItem.Size = New System.Drawing.Size(197, 26)
        Me.InventarioDeRepuestosToolStripMenuItem.Text = "Inventario de Repuestos"
        '
        'ConsultaDeArticulosToolStripMenuItem
        '
        Me.ConsultaDeArticulosToolStripMenuItem.Name = "ConsultaDeArticulosToolStripMenuItem"
        Me.ConsultaDeArticulosToolStripMenuItem.Size = New System.Drawing.Size(197, 26)
        Me.ConsultaDeArticulosToolStripMenuItem.Text = "Consulta de Articulos"
        '
        'MantemientoToolStripMenuItem
        '
        Me.MantemientoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CajasToolStripMenuItem, Me.ControlMMToolStripMenuItem, Me.CONSULTAToolStripMenuItem})
        Me.MantemientoToolStripMenuItem.Name = "MantemientoToolStripMenuItem"
        Me.MantemientoToolStripMenuItem.Size = New System.Drawing.Size(112, 24)
        Me.MantemientoToolStripMenuItem.Text = "Mantemiento"
        '
        'CajasToolStripMenuItem
        '
        Me.CajasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CajasToolStripMenuItem1, Me.TiposDeIngresoToolStripMenuItem})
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
        'ControlMMToolStripMenuItem
        '
        Me.ControlMMToolStripMenuItem.Name = "ControlMMToolStripMenuItem"
        Me.ControlMMToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.ControlMMToolStripMenuItem.Text = "Control MM"
        '
        'CONSULTAToolStripMenuItem
        '
        Me.CONSULTAToolStripMenuItem.Name = "CONSULTAToolStripMenuItem"
        Me.CONSULTAToolStripMenuItem.Size = New System.Drawing.Size(214, 26)
        Me.CONSULTAToolStripMenuItem.Text = "cONSULTA"
        '
        'UtilesToolStripMenuItem1
        '
        Me.UtilesToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ControlDeHerramientasToolStripMenuItem, Me.ControlDeUsuariosToolStripMenuItem})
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
        'ControlDeUsuariosToolStripMenuItem
        '
        Me.ControlDeUsuariosToolStripMenuItem.Name = "ControlDeUsuariosToolStripMenuItem"
        Me.ControlDeUsuariosToolStripMenuItem.Size = New System.Drawing.Size(255, 26)
        Me.ControlDeUsuariosToolStripMenuItem.Text = "Control de Usuarios"
        '
        'ToolStrip
        '
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.PrintToolStripButton, Me.PrintPreviewToolStripButton, Me.ToolStripSeparator2, Me.HelpToolStripButton})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 28)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(1671, 27)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.NewToolStripButton.Text = "Nuevo"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.OpenToolStripButton.Text = "Abrir"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.SaveToolStripButton.Text = "Guardar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.PrintToolStripButton.Text = "Imprimir"
        '
        'PrintPreviewToolStripButton
        '
        Me.PrintPreviewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintPreviewToolStripButton.Image = CType(resources.GetObject("PrintPreviewToolStripButton.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintPreviewToolStripButton.Name = "PrintPreviewToolStripButton"
        Me.PrintPreviewToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.PrintPreviewToolStripButton.Text = "Vista previa de impresión"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(29, 24)
        Me.HelpToolStripButton.Text = "Ayuda"
        '
        'StatusStrip
        '
        Me.StatusStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 812)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip.Size = New System.Drawing.Size(1671, 26)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(54, 20)
        Me.ToolStripStatusLabel.Text = "Estado"
        '
        'BtnValidar
        '
        Me.BtnValidar.AutoSize = True
        Me.BtnValidar.BackColor = System.Drawing.Color.RoyalBlue
        Me.BtnValidar.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.BtnValidar.FlatAppearance.BorderSize = 2
        Me.BtnValidar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.BtnValidar.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnValidar.ForeColor = System.Drawing.Color.AliceBlue
        Me.BtnValidar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnValidar.Location = New System.Drawing.Point(13, 260)
        Me.BtnValidar.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnValidar.Name = "BtnValidar"
        Me.BtnValidar.Size = New System.Drawing.Size(136, 58)
        Me.BtnValidar.TabIndex = 29
        Me.BtnValidar.Text = "Validar/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Autorizar"
        Me.BtnValidar.UseVisualStyleBackColor = False
        '
        'btnots
        '
        Me.btnots.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnots.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btnots.FlatAppearance.BorderSize = 2
        Me.btnots.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnots.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnots.ForeColor = System.Drawing.Color.AliceBlue
        Me.btnots.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnots.Location = New System.Drawing.Point(16, 71)
        Me.btnots.Margin = New System.Windows.Forms.Padding(4)
        Me.btnots.Name = "btnots"
        Me.btnots.Size = New System.Drawing.Size(133, 58)
        Me.btnots.TabIndex = 17
        Me.btnots.Text = "OT's >>"
        Me.btnots.UseVisualStyleBackColor = False
        '
        'btnDespacho
        '
        Me.btnDespacho.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnDespacho.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btnDespacho.FlatAppearance.BorderSize = 2
        Me.btnDespacho.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnDespacho.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDespacho.ForeColor = System.Drawing.Color.AliceBlue
        Me.btnDespacho.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDespacho.Location = New System.Drawing.Point(16, 458)
        Me.btnDespacho.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDespacho.Name = "btnDespacho"
        Me.btnDespacho.Size = New System.Drawing.Size(133, 58)
        Me.btnDespacho.TabIndex = 22
        Me.btnDespacho.Text = "Despacho Almacen"
        Me.btnDespacho.UseVisualStyleBackColor = False
        '
        'BtnOrdenes
        '
        Me.BtnOrdenes.BackColor = System.Drawing.Color.RoyalBlue
        Me.BtnOrdenes.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.BtnOrdenes.FlatAppearance.BorderSize = 2
        Me.BtnOrdenes.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.BtnOrdenes.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnOrdenes.ForeColor = System.Drawing.Color.AliceBlue
        Me.BtnOrdenes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnOrdenes.Location = New System.Drawing.Point(16, 393)
        Me.BtnOrdenes.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnOrdenes.Name = "BtnOrdenes"
        Me.BtnOrdenes.Size = New System.Drawing.Size(133, 58)
        Me.BtnOrdenes.TabIndex = 25
        Me.BtnOrdenes.Text = "Generar Ordenes"
        Me.BtnOrdenes.UseVisualStyleBackColor = False
        '
        'BtnAlertas
        '
        Me.BtnAlertas.BackColor = System.Drawing.Color.RoyalBlue
        Me.BtnAlertas.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.BtnAlertas.FlatAppearance.BorderSize = 2
        Me.BtnAlertas.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.BtnAlertas.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAlertas.ForeColor = System.Drawing.Color.AliceBlue
        Me.BtnAlertas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAlertas.Location = New System.Drawing.Point(16, 519)
        Me.BtnAlertas.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnAlertas.Name = "BtnAlertas"
        Me.BtnAlertas.Size = New System.Drawing.Size(133, 71)
        Me.BtnAlertas.TabIndex = 27
        Me.BtnAlertas.Text = "Control" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mantenimiento"
        Me.BtnAlertas.UseVisualStyleBackColor = False
        '
        'BtnVerAdicionales
        '
        Me.BtnVerAdicionales.BackColor = System.Drawing.Color.RoyalBlue
        Me.BtnVerAdicionales.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.BtnVerAdicionales.FlatAppearance.BorderSize = 2
        Me.BtnVerAdicionales.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.BtnVerAdicionales.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnVerAdicionales.ForeColor = System.Drawing.Color.AliceBlue
        Me.BtnVerAdicionales.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnVerAdicionales.Location = New System.Drawing.Point(16, 593)
        Me.BtnVerAdicionales.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnVerAdicionales.Name = "BtnVerAdicionales"
        Me.BtnVerAdicionales.Size = New System.Drawing.Size(133, 55)
        Me.BtnVerAdicionales.TabIndex = 31
        Me.BtnVerAdicionales.Text = "Vencimentos"
        Me.BtnVerAdicionales.UseVisualStyleBackColor = False
        '
        'BtnAlertaPrev
        '
        Me.BtnAlertaPrev.BackColor = System.Drawing.Color.RoyalBlue
        Me.BtnAlertaPrev.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.BtnAlertaPrev.FlatAppearance.BorderSize = 2
        Me.BtnAlertaPrev.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.BtnAlertaPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAlertaPrev.ForeColor = System.Drawing.Color.AliceBlue
        Me.BtnAlertaPrev.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAlertaPrev.Location = New System.Drawing.Point(16, 709)
        Me.BtnAlertaPrev.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnAlertaPrev.Name = "BtnAlertaPrev"
        Me.BtnAlertaPrev.Size = New System.Drawing.Size(133, 55)
        Me.BtnAlertaPrev.TabIndex = 33
        Me.BtnAlertaPrev.Text = "Alertas" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Predictivas"
        Me.BtnAlertaPrev.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.RoyalBlue
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.Button1.FlatAppearance.BorderSize = 2
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.AliceBlue
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(16, 651)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(133, 55)
        Me.Button1.TabIndex = 35
        Me.Button1.Text = "Ver Control KM"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'btnsolpedidos
        '
        Me.btnsolpedidos.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnsolpedidos.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.btnsolpedidos.FlatAppearance.BorderSize = 2
        Me.btnsolpedidos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Blue
        Me.btnsolpedidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsolpedidos.ForeColor = System.Drawing.Color.AliceBlue
        Me.btnsolpedidos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsolpedidos.Location = New System.Drawing.Point(16, 134)
        Me.btnsolpedidos.Margin = New System.Windows.Forms.Padding(4)
        Me.btnsolpedidos.Name = "btnsolpedidos"
        Me.btnsolpedidos.Size = New System.Drawing.Size(133, 58)
        Me.btnsolpedidos.TabIndex = 37
        Me.btnsolpedidos.Text = "Solicitud Pedidos"
        Me.btnsolpedidos.UseVisualStyleBackColor = False
        '
        'GrpDiagnostico
        '
        Me.GrpDiagnostico.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.GrpDiagnostico.BackgroundImage = CType(resources.GetObject("GrpDiagnostico.BackgroundImage"), System.Drawing.Image)
        Me.GrpDiagnostico.Controls.Add(Me.Label2)
        Me.GrpDiagnostico.Controls.Add(Me.BtnCancelar)
        Me.GrpDiagnostico.Controls.Add(Me.BtnActualizar)
        Me.GrpDiagnostico.Controls.Add(Me.TxtDiagnostico)
        Me.GrpDiagnostico.Location = New System.Drawing.Point(1164, 197)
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
        'GroupTaller2
        '
        Me.GroupTaller2.BackColor = System.Drawing.Color.Cyan
        Me.GroupTaller2.BackgroundImage = CType(resources.GetObject("GroupTaller2.BackgroundImage"), System.Drawing.Image)
        Me.GroupTaller2.Controls.Add(Me.lblanulada)
        Me.GroupTaller2.Controls.Add(Me.Label22)
        Me.GroupTaller2.Controls.Add(Me.lblconcluida)
        Me.GroupTaller2.Controls.Add(Me.Label18)
        Me.GroupTaller2.Controls.Add(Me.lbllimiteprograma)
        Me.GroupTaller2.Controls.Add(Me.lblprogramada)
        Me.GroupTaller2.Controls.Add(Me.Label13)
        Me.GroupTaller2.Controls.Add(Me.Label14)
        Me.GroupTaller2.Controls.Add(Me.lbllimiteproceso)
        Me.GroupTaller2.Controls.Add(Me.lblproceso)
        Me.GroupTaller2.Controls.Add(Me.Label9)
        Me.GroupTaller2.Controls.Add(Me.Label10)
        Me.GroupTaller2.Controls.Add(Me.lbllimiteapertura)
        Me.GroupTaller2.Controls.Add(Me.lblaperturada)
        Me.GroupTaller2.Controls.Add(Me.Label4)
        Me.GroupTaller2.Controls.Add(Me.Label3)
        Me.GroupTaller2.Controls.Add(Me.DgvOts)
        Me.GroupTaller2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupTaller2.ForeColor = System.Drawing.Color.Black
        Me.GroupTaller2.Location = New System.Drawing.Point(167, 123)
        Me.GroupTaller2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupTaller2.Name = "GroupTaller2"
        Me.GroupTaller2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupTaller2.Size = New System.Drawing.Size(1468, 699)
        Me.GroupTaller2.TabIndex = 16
        Me.GroupTaller2.TabStop = False
        Me.GroupTaller2.Text = "Control de Ot's"
        Me.GroupTaller2.Visible = False
        '
        'lblanulada
        '
        Me.lblanulada.AutoSize = True
        Me.lblanulada.BackColor = System.Drawing.Color.Transparent
        Me.lblanulada.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblanulada.Location = New System.Drawing.Point(1045, 670)
        Me.lblanulada.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblanulada.Name = "lblanulada"
        Me.lblanulada.Size = New System.Drawing.Size(36, 20)
        Me.lblanulada.TabIndex = 59
        Me.lblanulada.Text = "888"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Snow
        Me.Label22.Location = New System.Drawing.Point(980, 650)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(147, 20)
        Me.Label22.TabIndex = 57
        Me.Label22.Text = "Ordenes Anuladas"
        '
        'lblconcluida
        '
        Me.lblconcluida.AutoSize = True
        Me.lblconcluida.BackColor = System.Drawing.Color.Transparent
        Me.lblconcluida.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblconcluida.Location = New System.Drawing.Point(815, 670)
        Me.lblconcluida.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblconcluida.Name = "lblconcluida"
        Me.lblconcluida.Size = New System.Drawing.Size(36, 20)
        Me.lblconcluida.TabIndex = 55
        Me.lblconcluida.Text = "888"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Snow
        Me.Label18.Location = New System.Drawing.Point(747, 650)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(161, 20)
        Me.Label18.TabIndex = 53
        Me.Label18.Text = "Ordenes Concluidas"
        '
        'lbllimiteprograma
        '
        Me.lbllimiteprograma.AutoSize = True
        Me.lbllimiteprograma.BackColor = System.Drawing.Color.Transparent
        Me.lbllimiteprograma.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllimiteprograma.ForeColor = System.Drawing.Color.Red
        Me.lbllimiteprograma.Location = New System.Drawing.Point(644, 670)
        Me.lbllimiteprograma.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbllimiteprograma.Name = "lbllimiteprograma"
        Me.lbllimiteprograma.Size = New System.Drawing.Size(36, 20)
        Me.lbllimiteprograma.TabIndex = 52
        Me.lbllimiteprograma.Text = "888"
        '
        'lblprogramada
        '
        Me.lblprogramada.AutoSize = True
        Me.lblprogramada.BackColor = System.Drawing.Color.Transparent
        Me.lblprogramada.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblprogramada.Location = New System.Drawing.Point(500, 670)
        Me.lblprogramada.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblprogramada.Name = "lblprogramada"
        Me.lblprogramada.Size = New System.Drawing.Size(36, 20)
        Me.lblprogramada.TabIndex = 51
        Me.lblprogramada.Text = "888"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(551, 672)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(86, 17)
        Me.Label13.TabIndex = 50
        Me.Label13.Text = "Mas 15 Dias"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Snow
        Me.Label14.Location = New System.Drawing.Point(492, 650)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(178, 20)
        Me.Label14.TabIndex = 49
        Me.Label14.Text = "Ordenes Programadas"
        '
        'lbllimiteproceso
        '
        Me.lbllimiteproceso.AutoSize = True
        Me.lbllimiteproceso.BackColor = System.Drawing.Color.Transparent
        Me.lbllimiteproceso.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllimiteproceso.ForeColor = System.Drawing.Color.Red
        Me.lbllimiteproceso.Location = New System.Drawing.Point(396, 670)
        Me.lbllimiteproceso.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbllimiteproceso.Name = "lbllimiteproceso"
        Me.lbllimiteproceso.Size = New System.Drawing.Size(36, 20)
        Me.lbllimiteproceso.TabIndex = 48
        Me.lbllimiteproceso.Text = "888"
        '
        'lblproceso
        '
        Me.lblproceso.AutoSize = True
        Me.lblproceso.BackColor = System.Drawing.Color.Transparent
        Me.lblproceso.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblproceso.Location = New System.Drawing.Point(252, 670)
        Me.lblproceso.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblproceso.Name = "lblproceso"
        Me.lblproceso.Size = New System.Drawing.Size(36, 20)
        Me.lblproceso.TabIndex = 47
        Me.lblproceso.Text = "888"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(303, 672)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 17)
        Me.Label9.TabIndex = 46
        Me.Label9.Text = "Mas 15 Dias"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Snow
        Me.Label10.Location = New System.Drawing.Point(253, 650)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(165, 20)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "Ordenes En Proceso"
        '
        'lbllimiteapertura
        '
        Me.lbllimiteapertura.AutoSize = True
        Me.lbllimiteapertura.BackColor = System.Drawing.Color.Transparent
        Me.lbllimiteapertura.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllimiteapertura.ForeColor = System.Drawing.Color.Red
        Me.lbllimiteapertura.Location = New System.Drawing.Point(153, 670)
        Me.lbllimiteapertura.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbllimiteapertura.Name = "lbllimiteapertura"
        Me.lbllimiteapertura.Size = New System.Drawing.Size(36, 20)
        Me.lbllimiteapertura.TabIndex = 44
        Me.lbllimiteapertura.Text = "888"
        '
        'lblaperturada
        '
        Me.lblaperturada.AutoSize = True
        Me.lblaperturada.BackColor = System.Drawing.Color.Transparent
        Me.lblaperturada.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblaperturada.Location = New System.Drawing.Point(9, 670)
        Me.lblaperturada.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblaperturada.Name = "lblaperturada"
        Me.lblaperturada.Size = New System.Drawing.Size(36, 20)
        Me.lblaperturada.TabIndex = 43
        Me.lblaperturada.Text = "888"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(60, 672)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 17)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "Mas 15 Dias"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Snow
        Me.Label3.Location = New System.Drawing.Point(8, 650)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(169, 20)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "Ordenes Aperturadas"
        '
        'DgvOts
        '
        Me.DgvOts.AllowUserToAddRows = False
        Me.DgvOts.AllowUserToDeleteRows = False
        Me.DgvOts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvOts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NroOT, Me.FechaApertura, Me.TipoMante, Me.bus_id, Me.Unidad, Me.Placa, Me.Comentario, Me.Diagnostico, Me.LocalTaller, Me.Modelo, Me.Estado})
        Me.DgvOts.Location = New System.Drawing.Point(8, 11)
        Me.DgvOts.Margin = New System.Windows.Forms.Padding(4)
        Me.DgvOts.Name = "DgvOts"
        Me.DgvOts.ReadOnly = True
        Me.DgvOts.RowHeadersVisible = False
        Me.DgvOts.RowHeadersWidth = 51
        Me.DgvOts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvOts.Size = New System.Drawing.Size(1456, 630)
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
        'Grouptaller1
        '
        Me.Grouptaller1.BackColor = System.Drawing.Color.Transparent
        Me.Grouptaller1.BackgroundImage = CType(resources.GetObject("Grouptaller1.BackgroundImage"), System.Drawing.Image)
        Me.Grouptaller1.Controls.Add(Me.GroupBox3)
        Me.Grouptaller1.Controls.Add(Me.GroupBox2)
        Me.Grouptaller1.Controls.Add(Me.btnImprimir)
        Me.Grouptaller1.Controls.Add(Me.Button2)
        Me.Grouptaller1.Controls.Add(Me.Label1)
        Me.Grouptaller1.Controls.Add(Me.TxtPlaca)
        Me.Grouptaller1.Controls.Add(Me.GroupBox1)
        Me.Grouptaller1.ForeColor = System.Drawing.Color.Black
        Me.Grouptaller1.Location = New System.Drawing.Point(167, 60)
        Me.Grouptaller1.Margin = New System.Windows.Forms.Padding(4)
        Me.Grouptaller1.Name = "Grouptaller1"
        Me.Grouptaller1.Padding = New System.Windows.Forms.Padding(4)
        Me.Grouptaller1.Size = New System.Drawing.Size(1464, 59)
        Me.Grouptaller1.TabIndex = 15
        Me.Grouptaller1.TabStop = False
        Me.Grouptaller1.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.RdBAperturada)
        Me.GroupBox3.Controls.Add(Me.RdBProceso)
        Me.GroupBox3.Controls.Add(Me.RdBConcluidas)
        Me.GroupBox3.Controls.Add(Me.BtnVer)
        Me.GroupBox3.Controls.Add(Me.RdBAnuladas)
        Me.GroupBox3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox3.Location = New System.Drawing.Point(523, 0)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(445, 59)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Estados OT"
        '
        'RdBAperturada
        '
        Me.RdBAperturada.AutoSize = True
        Me.RdBAperturada.Checked = True
        Me.RdBAperturada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdBAperturada.ForeColor = System.Drawing.Color.Yellow
        Me.RdBAperturada.Location = New System.Drawing.Point(5, 15)
        Me.RdBAperturada.Margin = New System.Windows.Forms.Padding(4)
        Me.RdBAperturada.Name = "RdBAperturada"
        Me.RdBAperturada.Size = New System.Drawing.Size(137, 21)
        Me.RdBAperturada.TabIndex = 1
        Me.RdBAperturada.TabStop = True
        Me.RdBAperturada.Text = "OT Aperturada"
        Me.RdBAperturada.UseVisualStyleBackColor = True
        '
        'RdBProceso
        '
        Me.RdBProceso.AutoSize = True
        Me.RdBProceso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdBProceso.ForeColor = System.Drawing.Color.Yellow
        Me.RdBProceso.Location = New System.Drawing.Point(5, 36)
        Me.RdBProceso.Margin = New System.Windows.Forms.Padding(4)
        Me.RdBProceso.Name = "RdBProceso"
        Me.RdBProceso.Size = New System.Drawing.Size(139, 21)
        Me.RdBProceso.TabIndex = 4
        Me.RdBProceso.Text = "OT En Proceso"
        Me.RdBProceso.UseVisualStyleBackColor = True
        '
        'RdBConcluidas
        '
        Me.RdBConcluidas.AutoSize = True
        Me.RdBConcluidas.ForeColor = System.Drawing.Color.Yellow
        Me.RdBConcluidas.Location = New System.Drawing.Point(184, 14)
        Me.RdBConcluidas.Margin = New System.Windows.Forms.Padding(4)
        Me.RdBConcluidas.Name = "RdBConcluidas"
        Me.RdBConcluidas.Size = New System.Drawing.Size(110, 20)
        Me.RdBConcluidas.TabIndex = 2
        Me.RdBConcluidas.Text = "OT Concluida"
        Me.RdBConcluidas.UseVisualStyleBackColor = True
        '
        'BtnVer
        '
        Me.BtnVer.ForeColor = System.Drawing.Color.Black
        Me.BtnVer.Location = New System.Drawing.Point(341, 15)
        Me.BtnVer.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnVer.Name = "BtnVer"
        Me.BtnVer.Size = New System.Drawing.Size(95, 36)
        Me.BtnVer.TabIndex = 8
        Me.BtnVer.Text = "Ver Todas"
        Me.BtnVer.UseVisualStyleBackColor = True
        '
        'RdBAnuladas
        '
        Me.RdBAnuladas.AutoSize = True
        Me.RdBAnuladas.ForeColor = System.Drawing.Color.Yellow
        Me.RdBAnuladas.Location = New System.Drawing.Point(184, 36)
        Me.RdBAnuladas.Margin = New System.Windows.Forms.Padding(4)
        Me.RdBAnuladas.Name = "RdBAnuladas"
        Me.RdBAnuladas.Size = New System.Drawing.Size(100, 20)
        Me.RdBAnuladas.TabIndex = 3
        Me.RdBAnuladas.Text = "OT Anulada"
        Me.RdBAnuladas.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.btnAperturarOT)
        Me.GroupBox2.Controls.Add(Me.btnEditarOT)
        Me.GroupBox2.Controls.Add(Me.btnactividad)
        Me.GroupBox2.Controls.Add(Me.BtnRepuestos)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(427, 59)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'btnAperturarOT
        '
        Me.btnAperturarOT.Location = New System.Drawing.Point(5, 10)
        Me.btnAperturarOT.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAperturarOT.Name = "btnAperturarOT"
        Me.btnAperturarOT.Size = New System.Drawing.Size(103, 44)
        Me.btnAperturarOT.TabIndex = 4
        Me.btnAperturarOT.Text = "Aperturar OT"
        Me.btnAperturarOT.UseVisualStyleBackColor = True
        '
        'btnEditarOT
        '
        Me.btnEditarOT.Location = New System.Drawing.Point(109, 10)
        Me.btnEditarOT.Margin = New System.Windows.Forms.Padding(4)
        Me.btnEditarOT.Name = "btnEditarOT"
        Me.btnEditarOT.Size = New System.Drawing.Size(103, 44)
        Me.btnEditarOT.TabIndex = 5
        Me.btnEditarOT.Text = "Editar OT"
        Me.btnEditarOT.UseVisualStyleBackColor = True
        '
        'btnactividad
        '
        Me.btnactividad.Location = New System.Drawing.Point(213, 10)
        Me.btnactividad.Margin = New System.Windows.Forms.Padding(4)
        Me.btnactividad.Name = "btnactividad"
        Me.btnactividad.Size = New System.Drawing.Size(103, 44)
        Me.btnactividad.TabIndex = 0
        Me.btnactividad.Text = "Actividades"
        Me.btnactividad.UseVisualStyleBackColor = True
        '
        'BtnRepuestos
        '
        Me.BtnRepuestos.Location = New System.Drawing.Point(317, 10)
        Me.BtnRepuestos.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnRepuestos.Name = "BtnRepuestos"
        Me.BtnRepuestos.Size = New System.Drawing.Size(103, 44)
        Me.BtnRepuestos.TabIndex = 2
        Me.BtnRepuestos.Text = "Repuestos"
        Me.BtnRepuestos.UseVisualStyleBackColor = True
        '
        'btnImprimir
        '
        Me.btnImprimir.Location = New System.Drawing.Point(1247, 10)
        Me.btnImprimir.Margin = New System.Windows.Forms.Padding(4)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(103, 44)
        Me.btnImprimir.TabIndex = 13
        Me.btnImprimir.Text = "Imprimir"
        Me.btnImprimir.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(1353, 10)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(103, 44)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "Exportar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.BlanchedAlmond
        Me.Label1.Location = New System.Drawing.Point(436, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 16)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Nro Unidad"
        '
        'TxtPlaca
        '
        Me.TxtPlaca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPlaca.Location = New System.Drawing.Point(439, 30)
        Me.TxtPlaca.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtPlaca.Name = "TxtPlaca"
        Me.TxtPlaca.Size = New System.Drawing.Size(77, 22)
        Me.TxtPlaca.TabIndex = 6
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnOTSinActividad)
        Me.GroupBox1.Controls.Add(Me.RdBPreventiva)
        Me.GroupBox1.Controls.Add(Me.RdBCorrectiva)
        Me.GroupBox1.Location = New System.Drawing.Point(975, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(267, 59)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        '
        'BtnOTSinActividad
        '
        Me.BtnOTSinActividad.Location = New System.Drawing.Point(156, 10)
        Me.BtnOTSinActividad.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnOTSinActividad.Name = "BtnOTSinActividad"
        Me.BtnOTSinActividad.Size = New System.Drawing.Size(103, 44)
        Me.BtnOTSinActividad.TabIndex = 3
        Me.BtnOTSinActividad.Text = "Ver OT Sin Actividades"
        Me.BtnOTSinActividad.UseVisualStyleBackColor = True
        '
        'RdBPreventiva
        '
        Me.RdBPreventiva.AutoSize = True
        Me.RdBPreventiva.BackColor = System.Drawing.Color.Transparent
        Me.RdBPreventiva.Checked = True
        Me.RdBPreventiva.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.RdBPreventiva.Location = New System.Drawing.Point(12, 10)
        Me.RdBPreventiva.Margin = New System.Windows.Forms.Padding(4)
        Me.RdBPreventiva.Name = "RdBPreventiva"
        Me.RdBPreventiva.Size = New System.Drawing.Size(99, 20)
        Me.RdBPreventiva.TabIndex = 1
        Me.RdBPreventiva.TabStop = True
        Me.RdBPreventiva.Text = "Preventivas"
        Me.RdBPreventiva.UseVisualStyleBackColor = False
        '
        'RdBCorrectiva
        '
        Me.RdBCorrectiva.AutoSize = True
        Me.RdBCorrectiva.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.RdBCorrectiva.Location = New System.Drawing.Point(12, 33)
        Me.RdBCorrectiva.Margin = New System.Windows.Forms.Padding(4)
        Me.RdBCorrectiva.Name = "RdBCorrectiva"
        Me.RdBCorrectiva.Size = New System.Drawing.Size(135, 20)
        Me.RdBCorrectiva.TabIndex = 0
        Me.RdBCorrectiva.Text = "Correctivas / Prog"
        Me.RdBCorrectiva.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Location = New System.Drawing.Point(0, 55)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(165, 757)
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'MDIPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1671, 838)
        Me.Controls.Add(Me.btnsolpedidos)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GrpDiagnostico)
        Me.Controls.Add(Me.BtnAlertaPrev)
        Me.Controls.Add(Me.BtnVerAdicionales)
        Me.Controls.Add(Me.BtnValidar)
        Me.Controls.Add(Me.BtnAlertas)
        Me.Controls.Add(Me.BtnOrdenes)
        Me.Controls.Add(Me.btnDespacho)
        Me.Controls.Add(Me.btnots)
        Me.Controls.Add(Me.GroupTaller2)
        Me.Controls.Add(Me.Grouptaller1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "MDIPrincipal"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sistema Integral (ActualizadoAbril 21.22)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.GrpDiagnostico.ResumeLayout(False)
        Me.GrpDiagnostico.PerformLayout()
        Me.GroupTaller2.ResumeLayout(False)
        Me.GroupTaller2.PerformLayout()
        CType(Me.DgvOts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grouptaller1.ResumeLayout(False)
        Me.Grouptaller1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
