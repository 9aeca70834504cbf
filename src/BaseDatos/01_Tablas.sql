-- RaldeLin: tablas de la base de datos (T-SQL para SQL Server, intercalacion Modern_Spanish_CI_AS).
-- El orden de columnas importa donde el codigo hace INSERT ... VALUES sin lista de columnas:
-- ClienteSubContrata, HistoricoMant, Inventario, MasResponsables, ProvisionPagos, SedeCCostos, TipoCambio.

CREATE TABLE dbo.AfpComisiones (
    afpcomi_id int NOT NULL PRIMARY KEY,
    afpcomi_afp_id int NOT NULL,
    afpcomi_nombre varchar(60) NOT NULL,
    afpcomi_Fondo decimal(9,4) NOT NULL DEFAULT 0,
    afpcomi_Comision decimal(9,4) NOT NULL DEFAULT 0,
    afpcomi_Prima decimal(9,4) NOT NULL DEFAULT 0
)
GO

CREATE TABLE dbo.Afps (
    afp_id int NOT NULL PRIMARY KEY,
    afp_nombre varchar(60) NOT NULL,
    afp_estado varchar(10) NOT NULL DEFAULT 'Activo',
    afp_sistema varchar(10) NOT NULL
)
GO

CREATE TABLE dbo.Alertas (
    alert_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    alert_otid int NOT NULL,
    alert_bus_id int NOT NULL,
    alert_tipoman_id int NOT NULL
)
GO

CREATE TABLE dbo.DetAlerta (
    detal_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    detal_alert_id int NOT NULL,
    detal_pm_id int NOT NULL,
    detal_fecha date NULL,
    detal_km int NOT NULL DEFAULT 0
)
GO

CREATE TABLE dbo.AreasTaller (
    area_id int NOT NULL PRIMARY KEY,
    area_nombre varchar(30) NOT NULL
)
GO

CREATE TABLE dbo.ArticuloAlmacen (
    ArtAlm_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ArtAlm_Art_id int NOT NULL,
    ArtAlm_Alm_id int NOT NULL,
    ArtAlm_stock decimal(12,3) NOT NULL DEFAULT 0
)
GO

CREATE TABLE dbo.Articulos (
    art_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    art_codigo varchar(30) NOT NULL DEFAULT '',
    art_nombre varchar(240) NOT NULL,
    art_fam_id int NOT NULL,
    art_mar_id int NULL,
    art_clas_id int NULL,
    art_um_id int NULL,
    art_precio decimal(18,4) NOT NULL DEFAULT 0,
    art_stockmin decimal(12,3) NOT NULL DEFAULT 0,
    art_stock decimal(12,3) NOT NULL DEFAULT 0,
    art_estad_id int NULL,
    art_fecvcto int NULL,
    art_kmvcto int NULL,
    art_estado varchar(10) NOT NULL DEFAULT 'Activo',
    art_sist_id int NULL,
    art_alias1 varchar(60) NULL,
    art_alias2 varchar(60) NULL
)
GO

CREATE TABLE dbo.Bancos (
    ban_id int NOT NULL PRIMARY KEY,
    ban_nombre varchar(60) NOT NULL,
    ban_estado varchar(10) NOT NULL DEFAULT 'Activo'
)
GO

CREATE TABLE dbo.BusSistemas (
    sist_id int NOT NULL PRIMARY KEY,
    sist_nombre varchar(60) NOT NULL
)
GO

CREATE TABLE dbo.CAJAGEN (
    cajagen_id int NOT NULL PRIMARY KEY,
    cajagen_fechaopera datetime NULL,
    cajagen_provision_id int NOT NULL,
    cajagen_monto decimal(18,2) NOT NULL DEFAULT 0,
    cajagen_cliprov varchar(120) NULL,
    cajagen_detalle varchar(500) NULL
)
GO

CREATE TABLE dbo.CCBUS (
    ccbus_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ccbus_cc_id int NOT NULL,
    ccbus_bus_id int NOT NULL,
    ccbus_FechaIng date NOT NULL
)
GO

CREATE TABLE dbo.CCostos (
    cc_id int NOT NULL PRIMARY KEY,
    cc_nombre varchar(60) NOT NULL,
    cc_estado varchar(10) NOT NULL DEFAULT 'Activo'
)
GO

CREATE TABLE dbo.CLASEGRESO (
    clasegr_id int NOT NULL PRIMARY KEY,
    clasegr_nombre varchar(60) NOT NULL
)
GO

CREATE TABLE dbo.ClasesArt (
    clas_id int NOT NULL PRIMARY KEY,
    clas_nombre varchar(60) NOT NULL
)
GO

CREATE TABLE dbo.CLASESERVICIO (
    classerv_id int NOT NULL PRIMARY KEY,
    classerv_nombre varchar(60) NOT NULL,
    claserv_estado varchar(10) NOT NULL DEFAULT 'Activo'
)
GO

CREATE TABLE dbo.Cliente (
    cli_id int NOT NULL PRIMARY KEY,
    cli_RazonSocial varchar(120) NOT NULL,
    cli_tipocliente varchar(20) NOT NULL
)
GO

CREATE TABLE dbo.ClienteCorporativo (
    clicorp_id int NOT NULL PRIMARY KEY,
    clicorp_nombre varchar(120) NOT NULL,
    clicorp_estado varchar(10) NOT NULL DEFAULT 'Activo'
)
GO

-- Centros de costo de los clientes corporativos, con su sede (base de v_CcostoCliCorp).
CREATE TABLE dbo.CcostoCliCorp (
    ccclicorp_id int NOT NULL PRIMARY KEY,
    ccclicorp_clicorp_id int NOT NULL,
    ccclicorp_loc_id int NOT NULL,
    ccclicorp_clicorp_estado varchar(10) NOT NULL DEFAULT 'Activo'
)
GO

-- INSERT posicional: (subc_clisub_id, subc_climaster_id, subc_estado).
CREATE TABLE dbo.ClienteSubContrata (
    subc_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    subc_clisub_id int NOT NULL,
    subc_climaster_id int NOT NULL,
    subc_estado varchar(10) NOT NULL
)
GO

CREATE TABLE dbo.Compras (
    oc_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    oc_ped_id int NOT NULL DEFAULT 0,
    oc_tipopedido varchar(20) NOT NULL DEFAULT 'Compra',
    oc_Cc_id int NOT NULL DEFAULT 0,
    oc_bus_id int NOT NULL DEFAULT 0,
    oc_area_id int NOT NULL DEFAULT 0,
    Oc_locAlm_id int NOT NULL DEFAULT 0,
    oc_fechasol datetime NULL,
    oc_tipo int NOT NULL DEFAULT 1,
    oc_prov_id int NOT NULL DEFAULT 0,
    oc_nrocotiza varchar(30) NULL,
    oc_tipomoneda varchar(10) NOT NULL DEFAULT 'SOLES',
    oc_forma_id int NOT NULL DEFAULT 0,
    oc_igv tinyint NOT NULL DEFAULT 1,
    oc_monto decimal(18,2) NOT NULL DEFAULT 0,
    oc_observacion varchar(500) NULL,
    oc_estado varchar(20) NOT NULL,
    oc_orden int NOT NULL DEFAULT 0,
    oc_us_id int NOT NULL DEFAULT 0,
    oc_pm_id int NOT NULL DEFAULT 0,
    oc_fechaautoriza datetime NULL,
    OC_empautoriza_id int NULL,
    Oc_dtformapago varchar(50) NULL,
    Oc_estadopago varchar(20) NULL,
    OC_factura varchar(30) NULL,
    oc_guia varchar(30) NULL,
    oc_fechacompra date NULL,
    oc_tipodoc_id int NULL,
    oc_docserie varchar(10) NULL,
    oc_doccorrelativo varchar(20) NULL,
    OC_tc decimal(9,4) NULL,
    Oc_Serie varchar(20) NULL,
    OC_CORRELATIVO int NULL,
    oc_locallog varchar(200) NULL,
    Oc_FechaAbono date NULL,
    Oc_localsol varchar(60) NULL
)
GO

CREATE TABLE dbo.Conceptos (
    concepto_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    concepto_nombre varchar(200) NOT NULL,
    concepto_area_id int NOT NULL DEFAULT 0,
    concepto_sist_id int NOT NULL DEFAULT 0,
    concepto_notas varchar(500) NULL,
    concepto_estado varchar(10) NOT NULL DEFAULT 'Activo',
    concepto_tiempoejec int NOT NULL DEFAULT 0,
    concepto_tipoman varchar(5) NULL,
    concepto_subsistema varchar(100) NULL,
    Concepto_Alcance varchar(10) NULL
)
GO

CREATE TABLE dbo.Condicionllanta (
    condi_id int NOT NULL PRIMARY KEY,
    condi_nombre varchar(20) NOT NULL
)
GO

CREATE TABLE dbo.CONTROLKM (
    ckm_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ckm_bus_id int NOT NULL,
    ckm_fecha datetime NOT NULL,
    ckm_km int NOT NULL,
    ckm_us_id int NOT NULL DEFAULT 0
)
GO

-- Documentos renovables de cada empleado (spCtrlDocumentos_insert, v_ControlDocumentos).
CREATE TABLE dbo.ControlDocumentos (
    ncd_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ncd_emp_id int NOT NULL,
    ncd_doc_id int NOT NULL,
    ncd_fechainicio date NOT NULL,
    ncd_fechafinal date NOT NULL,
    ncd_observacion varchar(200) NULL
)
GO

-- Cuentas bancarias de los proveedores (base de v_cuentaprov).
CREATE TABLE dbo.CuentaProveedor (
    ctaprov_id int NOT NULL PRIMARY KEY,
    ctaprov_prov_id int NOT NULL,
    ctaprov_ban_id int NOT NULL,
    ctaprov_tipocuenta varchar(30) NOT NULL,
    ctaprov_numcuenta varchar(30) NOT NULL,
    ctaprov_titular varchar(120) NOT NULL,
    ctaprov_principal bit NOT NULL DEFAULT 0
)
GO

CREATE TABLE dbo.D2TramoBus (
    d2_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    d2_bus_id int NOT NULL,
    d2_tram_id int NOT NULL,
    d2_cantidad decimal(9,2) NOT NULL DEFAULT 0,
    d2_estado varchar(15) NOT NULL
)
GO

CREATE TABLE dbo.DetalleCompra (
    dtc_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    dtc_oc_id int NOT NULL,
    dtc_art_id int NOT NULL,
    dtc_vers_id int NOT NULL DEFAULT 0,
    dtc_Precio decimal(18,4) NOT NULL DEFAULT 0,
    dtc_cantsol decimal(12,3) NOT NULL DEFAULT 0,
    dtc_cantcomp decimal(12,3) NOT NULL DEFAULT 0,
    dtc_detitem int NOT NULL DEFAULT 0
)
GO

CREATE TABLE dbo.DocRenovable (
    doc_id int NOT NULL PRIMARY KEY,
    doc_nombre varchar(60) NOT NULL
)
GO

CREATE TABLE dbo.DTPEDIDOSTALLER (
    dtp_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    dtp_ped_id int NOT NULL,
    dtp_art_id int NOT NULL,
    dtp_Precio decimal(18,4) NOT NULL DEFAULT 0,
    dtp_cantsol decimal(12,3) NOT NULL DEFAULT 0,
    dtp_cantcomp decimal(12,3) NOT NULL DEFAULT 0,
    dtp_detitem varchar(300) NULL,
    dtp_estado varchar(20) NOT NULL,
    dtp_oc int NULL
)
GO

CREATE TABLE dbo.EstadoUnidad (
    estuni_nombre varchar(20) NOT NULL PRIMARY KEY
)
GO

CREATE TABLE dbo.ESTRUCTPAGOS (
    estrucpag_id int NOT NULL PRIMARY KEY,
    estrucpag_nombre varchar(60) NOT NULL,
    estrucpag_estado varchar(10) NOT NULL DEFAULT 'Activo'
)
GO

CREATE TABLE dbo.FamiliaArt (
    fam_id int NOT NULL PRIMARY KEY,
    fam_nombre varchar(60) NOT NULL,
    fam_clas_id int NOT NULL DEFAULT 0,
    fam_destino char(2) NULL,
    fam_tiposerv varchar(100) NULL,
    fam_monto decimal(18,2) NOT NULL DEFAULT 0,
    fam_porcentaje decimal(5,2) NOT NULL DEFAULT 0
)
GO

CREATE TABLE dbo.FormaPago (
    forma_id int NOT NULL PRIMARY KEY,
    forma_nombre varchar(30) NOT NULL
)
GO

CREATE TABLE dbo.GRPEmpresarial (
    grpemp_id int NOT NULL PRIMARY KEY,
    grpemp_nombre varchar(60) NOT NULL,
    grpemp_estado varchar(10) NOT NULL DEFAULT 'Activo'
)
GO

CREATE TABLE dbo.GRUPOTALLER (
    grup_id int NOT NULL PRIMARY KEY,
    grup_nombre varchar(30) NOT NULL
)
GO

-- INSERT posicional: (bus, tipo de plan, fecha, OT, km).
CREATE TABLE dbo.HistoricoMant (
    his_bus_id int NOT NULL,
    his_tipoMant_id int NOT NULL,
    his_fechaMant datetime NOT NULL,
    his_ot_id int NOT NULL,
    his_km int NOT NULL DEFAULT 0
)
GO

-- INSERT posicional con 10 valores, en este orden.
CREATE TABLE dbo.Inventario (
    inv_id int NOT NULL PRIMARY KEY,
    inv_alm_id int NOT NULL,
    inv_doc_id int NOT NULL,
    inv_fecha date NOT NULL,
    inv_tipoInv_id int NOT NULL,
    inv_art_id int NOT NULL,
    inv_cantidad decimal(12,3) NOT NULL,
    inv_precio decimal(18,4) NOT NULL,
    inv_tipodoc_id int NOT NULL,
    inv_cc_id int NOT NULL
)
GO

CREATE TABLE dbo.llantas (
    ll_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ll_codigo varchar(30) NOT NULL,
    ll_mar_id int NOT NULL DEFAULT 0,
    ll_modelo varchar(60) NULL,
    ll_serie varchar(60) NULL,
    ll_ancho_banda decimal(9,2) NULL,
    ll_diametro_llanta decimal(9,2) NULL,
    ll_diametro_aro decimal(9,2) NULL,
    ll_fecha date NULL,
    ll_km decimal(12,1) NULL,
    ll_estado varchar(20) NULL,
    ll_condicion_id int NOT NULL,
    ll_observacion varchar(200) NULL,
    ll_piso_id int NULL
)
GO

CREATE TABLE dbo.Locales (
    loc_id int NOT NULL PRIMARY KEY,
    loc_nombre varchar(60) NOT NULL,
    loc_TipoArea varchar(30) NOT NULL,
    loc_estado varchar(10) NOT NULL DEFAULT 'Activo',
    Loc_login varchar(2) NOT NULL DEFAULT 'NO',
    loc_Vinculacion varchar(20) NULL,
    Loc_Terminal varchar(60) NULL,
    loc_Actividad varchar(30) NULL
)
GO

CREATE TABLE dbo.Marcas (
    mar_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    mar_nombre varchar(60) NOT NULL
)
GO

-- INSERT posicional: (resp_id, OT, empleado, 0).
CREATE TABLE dbo.MasResponsables (
    resp_id int NOT NULL PRIMARY KEY,
    resp_ot_id int NOT NULL,
    resp_emp_id int NOT NULL,
    resp_flag int NOT NULL DEFAULT 0
)
GO

CREATE TABLE dbo.ModeloArticulo (
    modart_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    modart_mod_id int NOT NULL,
    modart_art_id int NOT NULL,
    modart_pm_id int NOT NULL,
    modart_cantidad decimal(12,3) NOT NULL DEFAULT 1,
    modart_estado varchar(10) NOT NULL DEFAULT 'Activo'
)
GO

CREATE TABLE dbo.ModeloBus (
    mod_id int NOT NULL PRIMARY KEY,
    mod_nombre varchar(40) NOT NULL,
    mod_estado varchar(10) NOT NULL DEFAULT 'Activo'
)
GO

CREATE TABLE dbo.MODLaboral (
    modlab_id int NOT NULL PRIMARY KEY,
    modlab_nombre varchar(60) NOT NULL,
    mod_labestado varchar(10) NOT NULL DEFAULT 'Activo'
)
GO

CREATE TABLE dbo.MonitorMante (
    mmant_bus_id int NOT NULL,
    mmant_pm_id int NOT NULL,
    mmant_sem_id tinyint NOT NULL DEFAULT 1,
    mmant_km int NOT NULL DEFAULT 0
)
GO

CREATE TABLE dbo.MontajeLLanta (
    mon_bus_id int NOT NULL,
    mon_ll_id int NOT NULL,
    mon_posicion int NOT NULL,
    mon_fecha date NULL,
    mon_condi_id int NOT NULL,
    mon_usuario varchar(50) NULL,
    mon_estado varchar(10) NOT NULL
)
GO

CREATE TABLE dbo.MotivoSalidaArticulo (
    msal_id int NOT NULL PRIMARY KEY,
    msal_nombre varchar(30) NOT NULL
)
GO

CREATE TABLE dbo.MotivoSalidaPersonal (
    mot_id int NOT NULL PRIMARY KEY,
    mot_nombre varchar(60) NOT NULL,
    mot_estado varchar(10) NOT NULL DEFAULT 'Activo'
)
GO

-- Prestamos de herramientas (spMovHerramienta_*, V_movHerramientas).
CREATE TABLE dbo.MovHerramientas (
    mh_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    mh_emp_id int NOT NULL,
    mh_loc_id int NOT NULL,
    mh_art_id int NOT NULL,
    mh_fecha datetime NOT NULL,
    mh_cantidad int NOT NULL,
    mh_fechadev datetime NULL,
    mh_cantdev int NULL,
    mh_observa varchar(200) NULL
)
GO

CREATE TABLE dbo.OCRecepcion (
    ocr_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ocr_oc_id int NOT NULL,
    ocr_fecha date NOT NULL,
    ocr_notaventa int NOT NULL DEFAULT 0,
    ocr_doc_serie varchar(4) NULL,
    ocr_doc_numero varchar(8) NULL,
    ocr_observacion varchar(200) NULL,
    ocr_alm_id int NOT NULL,
    ocr_us_id int NOT NULL,
    ocr_procesado bit NOT NULL DEFAULT 0,
    ocr_usuarioProceso int NULL
)
GO

-- Lineas recibidas de cada OCRecepcion (las filas de dbo.OCRecepcionDetalleType).
CREATE TABLE dbo.OCRecepcionDetalle (
    ocrd_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ocrd_ocr_id int NOT NULL,
    ocrd_art_id int NOT NULL,
    ocrd_vers_id int NOT NULL DEFAULT 0,
    ocrd_cantrecibida decimal(12,3) NOT NULL,
    ocrd_precio decimal(18,4) NOT NULL,
    ocrd_dtc_id int NOT NULL,
    ocrd_solitem int NOT NULL DEFAULT 0
)
GO

CREATE TABLE dbo.OrdenTrabajo (
    ot_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ot_fechaingreso datetime NOT NULL,
    ot_tipoMante int NOT NULL,
    ot_bus_id int NOT NULL,
    ot_emp_id int NOT NULL DEFAULT 0,
    ot_emp_id2 int NOT NULL DEFAULT 0,
    ot_Comentario varchar(500) NULL,
    ot_diagnostico varchar(max) NULL,
    ot_usuario varchar(30) NULL,
    ot_estado varchar(30) NOT NULL,
    ot_km int NOT NULL DEFAULT 0,
    ot_loc_id int NOT NULL,
    ot_inversion decimal(18,2) NOT NULL DEFAULT 0,
    ot_fechacierre datetime NULL
)
GO

CREATE TABLE dbo.OTActividades (
    act_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    act_ot_id int NOT NULL,
    act_pm_id int NOT NULL,
    act_concepto_id int NOT NULL,
    act_sem_id tinyint NOT NULL DEFAULT 1,
    act_fechainicio date NOT NULL,
    act_fechatermino date NOT NULL,
    act_observacion varchar(200) NULL,
    act_estado varchar(20) NOT NULL,
    act_estadotiempo varchar(20) NOT NULL DEFAULT 'SinInicio',
    act_fechaCrono datetime NULL,
    act_tiempoEjec int NOT NULL DEFAULT 0
)
GO

CREATE TABLE dbo.OTArticulos (
    otart_id int NOT NULL PRIMARY KEY,
    otart_fecha date NOT NULL,
    otart_motivo_id int NOT NULL DEFAULT 0,
    otart_tipodoc_id int NOT NULL DEFAULT 0,
    otart_numdoc int NOT NULL DEFAULT 0,
    otart_ot_id int NOT NULL,
    otart_cc_id int NOT NULL DEFAULT 0,
    otart_almO_id int NOT NULL,
    otart_almD_id int NOT NULL,
    otart_resp_id int NOT NULL DEFAULT 0,
    otart_monto decimal(18,2) NOT NULL DEFAULT 0,
    otart_us_id int NOT NULL DEFAULT 0,
    otart_estado varchar(20) NOT NULL DEFAULT 'ENTREGADO',
    otart_area_id int NOT NULL DEFAULT 0,
    otart_observacion varchar(200) NULL
)
GO

CREATE TABLE dbo.OTSOLRPTOS (
    sol_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    sol_ot_id int NOT NULL,
    sol_art_id int NOT NULL,
    sol_area_id int NOT NULL,
    sol_emp_id int NOT NULL,
    sol_cantidad decimal(12,3) NOT NULL,
    sol_fecha datetime NOT NULL,
    sol_estado varchar(30) NOT NULL,
    sol_estadocompra varchar(30) NULL,
    sol_docEntrega_id int NULL,
    sol_cantidad_entregada decimal(12,3) NOT NULL DEFAULT 0,
    sol_fecha_entrega date NULL
)
GO

CREATE TABLE dbo.ParametroPlanilla (
    parpla_id int NOT NULL PRIMARY KEY,
    parpla_valor1 decimal(18,2) NOT NULL DEFAULT 0,
    parpla_fecha date NULL
)
GO

CREATE TABLE dbo.PedidosTaller (
    ped_id int NOT NULL PRIMARY KEY,
    ped_ot_id int NOT NULL DEFAULT 0,
    ped_fecha datetime NOT NULL,
    Ped_cc_id int NOT NULL DEFAULT 0,
    ped_bus_id int NOT NULL DEFAULT 0,
    ped_loc_id int NOT NULL DEFAULT 0,
    ped_emp_id int NOT NULL DEFAULT 0,
    ped_local varchar(60) NULL,
    ped_usuario varchar(30) NULL,
    ped_tipopedido varchar(20) NOT NULL DEFAULT 'Compra',
    ped_observacion varchar(500) NULL,
    ped_estado varchar(20) NOT NULL,
    ped_importancia tinyint NOT NULL DEFAULT 1,
    PED_fechaautoriza datetime NULL,
    PED_MONTO decimal(18,2) NOT NULL DEFAULT 0
)
GO

CREATE TABLE dbo.Petroleo (
    pet_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    pet_fecha date NOT NULL,
    pet_prov_id int NOT NULL,
    pet_tipodoc_id int NOT NULL,
    pet_numdoc varchar(30) NULL,
    pet_bus_id int NOT NULL,
    pet_cantidad decimal(12,3) NOT NULL,
    pet_precio decimal(18,4) NOT NULL,
    pet_us_id int NOT NULL,
    pet_loc_id int NOT NULL DEFAULT 0,
    pet_cc_id int NOT NULL DEFAULT 0,
    pet_km decimal(12,1) NOT NULL DEFAULT 0,
    pet_hora datetime NULL
)
GO

CREATE TABLE dbo.PisoLlanta (
    piso_id int NOT NULL PRIMARY KEY,
    piso_nombre varchar(30) NOT NULL
)
GO

CREATE TABLE dbo.PlanMantenimiento (
    pm_id int NOT NULL PRIMARY KEY,
    pm_nombre varchar(20) NOT NULL,
    pm_estado varchar(10) NOT NULL DEFAULT 'Activo',
    pm_prioridad tinyint NOT NULL DEFAULT 0
)
GO

-- Plan x modelo x actividad (sp_PlanMante_*, V_PlanManteModelo).
CREATE TABLE dbo.PlanManteModelo (
    pmm_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    pmm_mod_id int NOT NULL,
    pmm_concepto_id int NOT NULL,
    pmm_pm_id int NOT NULL,
    pmm_km_maximo int NOT NULL DEFAULT 0,
    pmm_km_alarma int NOT NULL DEFAULT 0,
    pmm_alerta_dias int NOT NULL DEFAULT 0
)
GO

CREATE TABLE dbo.Presentacion (
    pres_nombre varchar(40) NOT NULL PRIMARY KEY
)
GO

CREATE TABLE dbo.ProcesosOT (
    proc_id int NOT NULL PRIMARY KEY,
    proc_Nombre varchar(30) NOT NULL
)
GO

-- Lecturas de profundidad de las llantas (sptt_*).
CREATE TABLE dbo.ProfundidadLlanta (
    prof_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    prof_bus_id int NOT NULL,
    prof_ll_id int NOT NULL,
    prof_fecha datetime NOT NULL,
    prof_m1 decimal(5,2) NOT NULL DEFAULT 0,
    prof_m2 decimal(5,2) NOT NULL DEFAULT 0,
    prof_m3 decimal(5,2) NOT NULL DEFAULT 0,
    prof_m4 decimal(5,2) NOT NULL DEFAULT 0
)
GO

CREATE TABLE dbo.Proveedores (
    prov_id int NOT NULL PRIMARY KEY,
    prov_nombre varchar(120) NOT NULL,
    prov_doc varchar(11) NOT NULL,
    prov_estado varchar(10) NOT NULL DEFAULT 'Activo'
)
GO

-- INSERT posicional con 18 valores, en este orden. La provision hecha a mano trae su centro de costo
-- (v_CcostoCliCorp) en el tercero y '' (0: ninguna orden) en el ultimo; la de una orden, su oc_id.
CREATE TABLE dbo.ProvisionPagos (
    prov_id int NOT NULL PRIMARY KEY,
    prov_fecha date NOT NULL,
    prov_cc_id int NOT NULL,
    prov_codigo varchar(30) NULL,
    prov_prov_id int NOT NULL,
    prov_clasegr_id int NOT NULL,
    prov_tipoegr_id int NOT NULL,
    prov_concepto varchar(500) NULL,
    prov_fechavence date NOT NULL,
    prov_tpmoneda varchar(10) NOT NULL,
    prov_monto decimal(18,2) NOT NULL,
    prov_estado varchar(20) NOT NULL,
    prov_tpdoc_id int NOT NULL,
    prov_nrodoc varchar(30) NULL,
    prov_estpago varchar(20) NOT NULL,
    prov_NroCuota int NOT NULL,
    prov_FormaPago varchar(20) NULL,
    prov_origen_id int NOT NULL
)
GO

-- Km recorridos por placa y dia (spREcorridokm_Insert, V_HRKilometraje).
CREATE TABLE dbo.RecorridoKm (
    rk_placa varchar(10) NOT NULL,
    rk_fecha date NOT NULL,
    rk_km decimal(12,1) NOT NULL,
    rk_loc_id int NOT NULL,
    rk_us_id int NOT NULL
)
GO

CREATE TABLE dbo.SaldoArticulo (
    sald_alm_id int NOT NULL,
    sald_art_id int NOT NULL,
    sald_cantidad decimal(12,3) NOT NULL DEFAULT 0,
    sald_precio decimal(18,4) NOT NULL DEFAULT 0
)
GO

-- INSERT posicional: (scc_id, centro de costo, sede, 'Activo').
CREATE TABLE dbo.SedeCCostos (
    scc_id int NOT NULL PRIMARY KEY,
    scc_cc_id int NOT NULL,
    scc_loc_id int NOT NULL,
    scc_estado varchar(10) NOT NULL
)
GO

CREATE TABLE dbo.SITLaboral (
    sitlab_id int NOT NULL PRIMARY KEY,
    sitlab_nombre varchar(60) NOT NULL,
    sitlab_estado varchar(10) NOT NULL DEFAULT 'Activo'
)
GO

CREATE TABLE dbo.T_Buses (
    bus_id int NOT NULL PRIMARY KEY,
    bus_fechareg date NULL,
    bus_nro varchar(10) NOT NULL,
    bus_placa varchar(10) NOT NULL,
    bus_mar_id int NOT NULL DEFAULT 0,
    bus_mod_id int NOT NULL DEFAULT 0,
    bus_chasis varchar(30) NULL,
    bus_motor varchar(30) NULL,
    bus_aniofab varchar(4) NULL,
    bus_colores varchar(40) NULL,
    bus_asientos tinyint NULL,
    bus_pax tinyint NULL,
    bus_tiposervicio varchar(60) NULL,
    bus_observaciones varchar(200) NULL,
    bus_galonaje decimal(9,2) NULL,
    bus_rendimiento decimal(9,2) NOT NULL DEFAULT 0,
    bus_gps varchar(30) NULL,
    bus_tuc varchar(30) NULL,
    bus_nroejes varchar(10) NULL,
    bus_estado varchar(15) NOT NULL,
    bus_propietario varchar(60) NULL,
    bus_pisos tinyint NULL,
    bus_paxpiso1 smallint NULL,
    bus_tipo varchar(20) NOT NULL DEFAULT 'Bus'
)
GO

CREATE TABLE dbo.T_CARGOS (
    carg_id int NOT NULL PRIMARY KEY,
    carg_nombre varchar(60) NOT NULL
)
GO

CREATE TABLE dbo.T_EMPLEADOS (
    emp_id int NOT NULL PRIMARY KEY,
    emp_apellidos varchar(100) NOT NULL,
    emp_nombres varchar(100) NOT NULL,
    emp_tpdoc_id int NULL,
    emp_documento varchar(20) NULL,
    emp_ecivil char(1) NULL,
    emp_nhijos tinyint NULL,
    emp_hijosmenores tinyint NULL,
    emp_fechanac date NULL,
    emp_nacionalidad varchar(60) NULL,
    emp_carg_id int NULL,
    emp_catlic varchar(6) NULL,
    emp_numlicencia varchar(20) NULL,
    emp_puntoslic int NULL,
    emp_estado varchar(10) NOT NULL DEFAULT 'Activo',
    emp_foto varbinary(max) NULL,
    emp_local_id int NULL,
    emp_dirubi_id int NULL,
    emp_direccion varchar(200) NULL,
    emp_telefono varchar(50) NULL,
    emp_correo varchar(100) NULL,
    emp_respinduc_id int NULL,
    emp_fecini_induc date NULL,
    emp_fecfin_induc date NULL,
    emp_fechaing date NULL,
    emp_fechasal date NULL,
    emp_motivoSal_id int NULL,
    emp_motivosal varchar(200) NULL,
    emp_jefeinmed_id int NULL,
    emp_modlab_id int NULL,
    emp_areacost_id int NULL,
    emp_estrucpag_id int NULL,
    emp_sitlab_id int NULL,
    emp_tpserv_id int NULL,
    emp_grpemp_id int NULL,
    emp_bancuenta_id int NULL,
    emp_nrocuenta varchar(30) NULL,
    emp_bancts_id int NULL,
    emp_nrocts varchar(30) NULL,
    emp_sistPensionario varchar(10) NULL,
    emp_afp_id int NULL,
    emp_tpcomiafp_id int NULL,
    emp_montocomiafp decimal(9,4) NULL,
    emp_codigodocafp varchar(30) NULL,
    emp_sueldoPactado decimal(18,2) NULL,
    emp_sueldobasico decimal(18,2) NULL,
    emp_Movilidad decimal(18,2) NULL,
    emp_refrigerio decimal(18,2) NULL,
    emp_produccion decimal(18,2) NULL,
    emp_codntrabajo decimal(18,2) NULL
)
GO

-- Usuarios del sistema y sus claves (spUsuario_insert, V_Usuarios).
CREATE TABLE dbo.T_Privempleado (
    us_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    emp_id int NOT NULL,
    priv_usuario varchar(30) NOT NULL,
    priv_clave varchar(50) NOT NULL,
    priv_clave2 varchar(50) NOT NULL DEFAULT '',
    priv_local varchar(60) NOT NULL,
    priv_coperaciones varchar(60) NOT NULL DEFAULT '',
    priv_nivel tinyint NOT NULL DEFAULT 1,
    priv_loc_id int NOT NULL DEFAULT 0,
    priv_areaEmpresarial varchar(30) NULL,
    priv_estado varchar(10) NOT NULL DEFAULT 'Activo'
)
GO

-- INSERT posicional: (fecha, compra, venta).
CREATE TABLE dbo.TipoCambio (
    tc_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    tc_fecha date NOT NULL,
    tc_compra decimal(10,4) NOT NULL,
    tc_venta decimal(10,4) NOT NULL
)
GO

CREATE TABLE dbo.TIPODOCUMENTO (
    tipodoc_id int NOT NULL PRIMARY KEY,
    tipodoc_nombre varchar(40) NOT NULL,
    tipodoc_nivelacceso varchar(20) NOT NULL DEFAULT '',
    tipodoc_Codsunat varchar(3) NULL,
    tipodoc_ncorto varchar(10) NOT NULL DEFAULT ''
)
GO

CREATE TABLE dbo.TIPOEGRESO (
    tpegr_id int NOT NULL PRIMARY KEY,
    tpegr_nombre varchar(60) NOT NULL,
    tpegr_clasegr_id int NOT NULL,
    tpegr_estado varchar(10) NOT NULL DEFAULT 'Activo',
    tpegr_nivelacceso varchar(20) NOT NULL DEFAULT ''
)
GO

CREATE TABLE dbo.TipoInventario (
    TipoInv_id int NOT NULL PRIMARY KEY,
    TipoInv_Nombre varchar(20) NOT NULL
)
GO

CREATE TABLE dbo.TipoMantenimiento (
    tipoman_id int NOT NULL PRIMARY KEY,
    tipoman_nombre varchar(60) NOT NULL,
    tipoman_ncorto varchar(5) NOT NULL
)
GO

CREATE TABLE dbo.TPActividadIxneno (
    tpact_id int NOT NULL PRIMARY KEY,
    tpact_nombre varchar(60) NOT NULL
)
GO

CREATE TABLE dbo.TPDOCIDENT (
    tpdoc_id int NOT NULL PRIMARY KEY,
    tpdoc_nombre varchar(30) NOT NULL
)
GO

CREATE TABLE dbo.TPMineral (
    tpmin_id int NOT NULL PRIMARY KEY,
    tpmin_nombre varchar(60) NOT NULL,
    tpmin_estado varchar(10) NOT NULL DEFAULT 'Activo'
)
GO

CREATE TABLE dbo.TRAMOS (
    tram_id int NOT NULL PRIMARY KEY,
    tram_nombre varchar(60) NOT NULL
)
GO

CREATE TABLE dbo.Turnos (
    tur_id int NOT NULL PRIMARY KEY,
    tur_nombre varchar(60) NOT NULL
)
GO

CREATE TABLE dbo.Ubigeo (
    ubigeo_id int NOT NULL PRIMARY KEY,
    ubigeo_Dep int NOT NULL,
    ubigeo_Departamento varchar(60) NOT NULL,
    ubigeo_Provincia varchar(60) NOT NULL,
    ubigeo_Distrito varchar(60) NOT NULL
)
GO

CREATE TABLE dbo.UnidadMedida (
    um_id int NOT NULL PRIMARY KEY,
    um_nombre varchar(30) NOT NULL
)
GO

-- Versiones de un articulo (spVersionArticulo_insert, V_VersionArticulo).
CREATE TABLE dbo.VersionArticulo (
    vers_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    vers_art_id int NOT NULL,
    vers_nombre varchar(240) NOT NULL,
    vers_canti decimal(12,3) NOT NULL DEFAULT 0,
    vers_mar_id int NOT NULL DEFAULT 0
)
GO
