-- RaldeLin: vistas. Los nombres de columna son los que leen las grillas (DataPropertyName) y las consultas.

-- Centros de costo de los clientes corporativos con su sede.
CREATE VIEW dbo.v_CcostoCliCorp AS
SELECT c.ccclicorp_id, cc.clicorp_nombre, c.ccclicorp_clicorp_estado, ISNULL(l.Loc_Terminal, '') AS Loc_Terminal
FROM dbo.CcostoCliCorp c
INNER JOIN dbo.ClienteCorporativo cc ON cc.clicorp_id = c.ccclicorp_clicorp_id
LEFT JOIN dbo.Locales l ON l.loc_id = c.ccclicorp_loc_id
GO

CREATE VIEW dbo.V_Ubigeo AS
SELECT ubigeo_id, ubigeo_Departamento + '-' + ubigeo_Provincia + '-' + ubigeo_Distrito AS Ubigeo,
       ubigeo_Departamento AS Departamento, ubigeo_Provincia AS Provincia, ubigeo_Distrito AS Distrito
FROM dbo.Ubigeo
GO

CREATE VIEW dbo.V_AfpComision AS
SELECT c.afpcomi_id, c.afpcomi_nombre AS NombreComision, a.afp_nombre AS Afp,
       c.afpcomi_Fondo AS Fondo, c.afpcomi_Comision AS Comision, c.afpcomi_Prima AS Prima,
       c.afpcomi_Fondo + c.afpcomi_Comision + c.afpcomi_Prima AS Total
FROM dbo.AfpComisiones c
INNER JOIN dbo.Afps a ON a.afp_id = c.afpcomi_afp_id
GO

-- Empleados. Estado y emp_estado llevan el mismo valor; AreaCostos es la sede del empleado si no tiene area de costos.
CREATE VIEW dbo.V_Empleados AS
SELECT e.emp_id, e.emp_apellidos + ', ' + e.emp_nombres AS Emp_Datos,
       e.emp_apellidos AS Apellidos, e.emp_nombres AS Nombres,
       td.tpdoc_nombre AS TpDocumento, e.emp_documento AS Documento,
       e.emp_ecivil AS estadocivil, e.emp_nhijos AS nrohijos, e.emp_hijosmenores AS hijosmenores,
       e.emp_fechanac AS Fechanac, e.emp_nacionalidad AS Nacionalidad, ISNULL(ca.carg_nombre, '') AS Cargo,
       e.emp_catlic AS LicenciaCategoria, e.emp_numlicencia AS Licencia, e.emp_puntoslic AS puntoslic,
       e.emp_foto AS foto, l.loc_nombre AS NomLocal,
       e.emp_estado AS Estado, e.emp_estado AS emp_estado,
       e.emp_direccion AS dirDomicilio, u.Departamento, u.Provincia, u.Distrito,
       e.emp_telefono AS Telefonos, e.emp_correo AS Correo,
       e.emp_fecini_induc AS FechaInducIni, e.emp_fecfin_induc AS FechaInducFin,
       e.emp_fechaing AS Fechaing, e.emp_fechasal AS FechaSalida,
       ri.emp_apellidos + ', ' + ri.emp_nombres AS respInduccion,
       ms.mot_nombre AS MotivoSalida, e.emp_motivosal AS DetalleSalida,
       ji.carg_nombre AS jefeInmediato, ml.modlab_nombre AS Modalidad, ISNULL(cc.cc_nombre, l.loc_nombre) AS AreaCostos,
       ep.estrucpag_nombre AS EstructPagos, sl.sitlab_nombre AS SitLaboral, cs.classerv_nombre AS TpServicio,
       ge.grpemp_nombre AS GrpEmpresa,
       b1.ban_nombre AS BancoCta, e.emp_nrocuenta AS NroCta, b2.ban_nombre AS BancoCts, e.emp_nrocts AS NroCts,
       e.emp_sistPensionario AS SistPensionario, af.afp_nombre AS Afp, ac.NombreComision AS TipoComisionAfp,
       e.emp_montocomiafp AS MontoComisionAfp, e.emp_codigodocafp AS CodigoDocAfp,
       e.emp_sueldobasico AS SueldoBasico, e.emp_sueldoPactado AS SueldoPactado, e.emp_Movilidad AS movilidad,
       e.emp_refrigerio AS refrigerio, e.emp_produccion AS produccion, e.emp_codntrabajo AS condtrabajo
FROM dbo.T_EMPLEADOS e
LEFT JOIN dbo.TPDOCIDENT td ON td.tpdoc_id = e.emp_tpdoc_id
LEFT JOIN dbo.T_CARGOS ca ON ca.carg_id = e.emp_carg_id
LEFT JOIN dbo.Locales l ON l.loc_id = e.emp_local_id
LEFT JOIN dbo.V_Ubigeo u ON u.ubigeo_id = e.emp_dirubi_id
LEFT JOIN dbo.T_EMPLEADOS ri ON ri.emp_id = e.emp_respinduc_id
LEFT JOIN dbo.MotivoSalidaPersonal ms ON ms.mot_id = e.emp_motivoSal_id
LEFT JOIN dbo.T_CARGOS ji ON ji.carg_id = e.emp_jefeinmed_id
LEFT JOIN dbo.MODLaboral ml ON ml.modlab_id = e.emp_modlab_id
LEFT JOIN dbo.CCostos cc ON cc.cc_id = e.emp_areacost_id
LEFT JOIN dbo.ESTRUCTPAGOS ep ON ep.estrucpag_id = e.emp_estrucpag_id
LEFT JOIN dbo.SITLaboral sl ON sl.sitlab_id = e.emp_sitlab_id
LEFT JOIN dbo.CLASESERVICIO cs ON cs.classerv_id = e.emp_tpserv_id
LEFT JOIN dbo.GRPEmpresarial ge ON ge.grpemp_id = e.emp_grpemp_id
LEFT JOIN dbo.Bancos b1 ON b1.ban_id = e.emp_bancuenta_id
LEFT JOIN dbo.Bancos b2 ON b2.ban_id = e.emp_bancts_id
LEFT JOIN dbo.Afps af ON af.afp_id = e.emp_afp_id
LEFT JOIN dbo.V_AfpComision ac ON ac.afpcomi_id = e.emp_tpcomiafp_id
GO

CREATE VIEW dbo.V_Empleado AS
SELECT emp_id, emp_apellidos + ', ' + emp_nombres AS emp_datos, emp_estado AS Estado
FROM dbo.T_EMPLEADOS
GO

-- Usuarios del sistema (el login lee us_id, Usuario, Empleado, priv_local, Coperaciones, Nivel, emp_id).
CREATE VIEW dbo.V_Usuarios AS
SELECT p.us_id, p.emp_id, ISNULL(e.emp_apellidos + ', ' + e.emp_nombres, '') AS Empleado,
       p.priv_usuario AS Usuario, p.priv_clave AS Clave, p.priv_clave2 AS Clave2,
       p.priv_local AS Priv_local, p.priv_coperaciones AS Coperaciones, p.priv_nivel AS Nivel,
       ISNULL(l.loc_nombre, '') AS loc_Asignado, p.priv_estado AS Estado,
       ISNULL(p.priv_areaEmpresarial, '') AS AreaEmpresarial
FROM dbo.T_Privempleado p
LEFT JOIN dbo.T_EMPLEADOS e ON e.emp_id = p.emp_id
LEFT JOIN dbo.Locales l ON l.loc_id = p.priv_loc_id
GO

CREATE VIEW dbo.V_Taller AS
SELECT loc_nombre AS Taller, loc_estado AS estado
FROM dbo.Locales
WHERE loc_TipoArea = 'Taller'
GO

CREATE VIEW dbo.VpAlmacenes AS
SELECT loc_id, loc_nombre, Loc_Terminal, loc_estado
FROM dbo.Locales
WHERE loc_TipoArea LIKE 'Almacen%'
GO

CREATE VIEW dbo.V_SedeCCostos AS
SELECT l.loc_nombre AS Sede, v.clicorp_nombre AS CCostos
FROM dbo.SedeCCostos s
INNER JOIN dbo.v_CcostoCliCorp v ON v.ccclicorp_id = s.scc_cc_id
INNER JOIN dbo.Locales l ON l.loc_id = s.scc_loc_id
GO

-- Unidades.
CREATE VIEW dbo.V_Buses AS
SELECT b.bus_id, b.bus_fechareg AS fechareg, b.bus_nro AS Unidad, b.bus_placa AS Placa,
       ISNULL(m.mar_nombre, '') AS Marca, ISNULL(mo.mod_nombre, '') AS Modelo,
       b.bus_chasis AS Chasis, b.bus_motor AS Motor, b.bus_aniofab AS AñoFab, b.bus_colores AS Colores,
       b.bus_asientos AS Asientos, b.bus_pax AS Pax, b.bus_tiposervicio AS TipoServicio,
       b.bus_estado AS Estado, b.bus_observaciones AS Observaciones, b.bus_galonaje AS galonaje,
       b.bus_rendimiento AS tanqueo, b.bus_gps AS ReceptorGps, b.bus_tuc, b.bus_nroejes, b.bus_propietario,
       b.bus_pisos AS Pisos, b.bus_paxpiso1 AS Paxpiso1
FROM dbo.T_Buses b
LEFT JOIN dbo.Marcas m ON m.mar_id = b.bus_mar_id
LEFT JOIN dbo.ModeloBus mo ON mo.mod_id = b.bus_mod_id
GO

-- Lista de unidades para combos; la primera fila, '(Todas...)', queda primera con el ORDER BY de los
-- formularios y significa "todas las unidades".
CREATE VIEW dbo.v_BusesCBO AS
SELECT '(Todas...)' AS Unidad
UNION
SELECT bus_nro FROM dbo.T_Buses WHERE bus_estado <> 'Inactivo'
GO

CREATE VIEW dbo.V_BusesExport AS
SELECT b.bus_placa, b.bus_nro AS Unidad, ISNULL(m.mar_nombre, '') AS Marca, ISNULL(mo.mod_nombre, '') AS Modelo,
       b.bus_chasis AS Chasis, b.bus_motor AS Motor, b.bus_aniofab AS AñoFab, b.bus_asientos AS Asientos,
       b.bus_tiposervicio AS TipoServicio, b.bus_estado AS Estado, b.bus_propietario AS Propietario
FROM dbo.T_Buses b
LEFT JOIN dbo.Marcas m ON m.mar_id = b.bus_mar_id
LEFT JOIN dbo.ModeloBus mo ON mo.mod_id = b.bus_mod_id
GO

CREATE VIEW dbo.V_BusCCostos AS
SELECT c.ccbus_bus_id AS busid, b.bus_nro AS Unidad, ISNULL(v.clicorp_nombre, '') AS CCosto,
       ISNULL(v.Loc_Terminal, '') AS Sede, ISNULL(v.ccclicorp_clicorp_estado, '') AS Estado,
       c.ccbus_FechaIng AS Fec_Ingreso, c.ccbus_id AS id
FROM dbo.CCBUS c
INNER JOIN dbo.T_Buses b ON b.bus_id = c.ccbus_bus_id
LEFT JOIN dbo.v_CcostoCliCorp v ON v.ccclicorp_id = c.ccbus_cc_id
GO

-- Lecturas de odometro con la sede y el cliente de la unidad a la fecha de la lectura.
CREATE VIEW dbo.V_ControlKM AS
SELECT k.ckm_id,
       (SELECT TOP 1 v.Loc_Terminal FROM dbo.CCBUS x INNER JOIN dbo.v_CcostoCliCorp v ON v.ccclicorp_id = x.ccbus_cc_id
               WHERE x.ccbus_bus_id = k.ckm_bus_id AND x.ccbus_FechaIng <= k.ckm_fecha
               ORDER BY x.ccbus_FechaIng DESC, x.ccbus_id DESC) AS Sede,
       ISNULL((SELECT TOP 1 v.clicorp_nombre FROM dbo.CCBUS x INNER JOIN dbo.v_CcostoCliCorp v ON v.ccclicorp_id = x.ccbus_cc_id
               WHERE x.ccbus_bus_id = k.ckm_bus_id AND x.ccbus_FechaIng <= k.ckm_fecha
               ORDER BY x.ccbus_FechaIng DESC, x.ccbus_id DESC), '') AS CCosto,
       k.ckm_fecha AS Fecha, b.bus_placa AS Placa, k.ckm_km AS Medida, k.ckm_us_id AS usid
FROM dbo.CONTROLKM k
INNER JOIN dbo.T_Buses b ON b.bus_id = k.ckm_bus_id
GO

CREATE VIEW dbo.V_HRKilometraje AS
SELECT r.rk_fecha AS Fecha, b.bus_id, r.rk_km AS Kms
FROM dbo.RecorridoKm r
INNER JOIN dbo.T_Buses b ON b.bus_placa = r.rk_placa
GO

CREATE VIEW dbo.v_d2tramobus AS
SELECT t.tram_nombre AS Tramo, d.d2_id, b.bus_nro AS Bus, d.d2_cantidad AS Cantidad, d.d2_estado AS Estado
FROM dbo.D2TramoBus d
INNER JOIN dbo.TRAMOS t ON t.tram_id = d.d2_tram_id
INNER JOIN dbo.T_Buses b ON b.bus_id = d.d2_bus_id
GO

-- Ordenes de trabajo.
CREATE VIEW dbo.V_OT AS
SELECT o.ot_id AS NroOt, o.ot_fechaingreso AS FechaIng, ISNULL(tm.tipoman_nombre, '') AS TipoMan,
       o.ot_bus_id AS bus_id, b.bus_nro AS Bus, b.bus_placa AS Placa,
       ISNULL(o.ot_Comentario, '') AS Comentario, ISNULL(o.ot_diagnostico, '') AS Diagnostico,
       ISNULL(mo.mod_nombre, '') AS Modelo, o.ot_km AS Km, ISNULL(l.loc_nombre, '') AS taller,
       o.ot_estado AS estado, b.bus_estado AS EstadoBus
FROM dbo.OrdenTrabajo o
INNER JOIN dbo.T_Buses b ON b.bus_id = o.ot_bus_id
LEFT JOIN dbo.ModeloBus mo ON mo.mod_id = b.bus_mod_id
LEFT JOIN dbo.TipoMantenimiento tm ON tm.tipoman_id = o.ot_tipoMante
LEFT JOIN dbo.Locales l ON l.loc_id = o.ot_loc_id
GO

CREATE VIEW dbo.V_OrdenTrabajo AS
SELECT o.ot_id AS id, b.bus_nro AS NroBus, b.bus_placa AS Placa, o.ot_fechaingreso AS FApertura,
       ISNULL(tm.tipoman_nombre, '') AS TManten,
       ISNULL(c.emp_apellidos + ', ' + c.emp_nombres, '') AS Conductor,
       ISNULL(m.emp_apellidos + ', ' + m.emp_nombres, '') AS Mecanico,
       ISNULL(l.loc_nombre, '') AS Taller, o.ot_km AS Km, ISNULL(o.ot_Comentario, '') AS Comenta,
       ISNULL(o.ot_fechacierre, CAST('19000101' AS datetime)) AS FCierre, o.ot_estado AS Estado
FROM dbo.OrdenTrabajo o
INNER JOIN dbo.T_Buses b ON b.bus_id = o.ot_bus_id
LEFT JOIN dbo.TipoMantenimiento tm ON tm.tipoman_id = o.ot_tipoMante
LEFT JOIN dbo.T_EMPLEADOS c ON c.emp_id = o.ot_emp_id
LEFT JOIN dbo.T_EMPLEADOS m ON m.emp_id = o.ot_emp_id2
LEFT JOIN dbo.Locales l ON l.loc_id = o.ot_loc_id
GO

CREATE VIEW dbo.V_OTActividades AS
SELECT a.act_ot_id AS OT, a.act_id AS Act_id, ISNULL(c.concepto_nombre, '') AS Actividad,
       a.act_tiempoEjec AS Tiempo_Ejec, ISNULL(c.concepto_tiempoejec, 0) AS TiempoEstimado,
       CASE WHEN YEAR(a.act_fechatermino) <= 1900 THEN DATEDIFF(day, a.act_fechainicio, GETDATE())
            ELSE DATEDIFF(day, a.act_fechainicio, a.act_fechatermino) END AS NroDias,
       a.act_fechainicio AS FechaInicio, a.act_fechatermino AS FechaTermino,
       ISNULL(a.act_observacion, '') AS Observacion, CAST(o.ot_fechaingreso AS date) AS Fec_Rev,
       a.act_estado AS Estado, a.act_estadotiempo AS EstadoTiempo,
       ISNULL(p.pm_nombre, '') AS TipoPlan, o.ot_km AS Km_Rev, a.act_pm_id AS TipoMant_id,
       o.ot_fechaingreso AS FechaOT, b.bus_nro AS Unidad, b.bus_placa AS Placa,
       ISNULL(ar.area_nombre, '') AS Area, ISNULL(c.concepto_area_id, 0) AS area_id,
       ISNULL(s.sist_nombre, '') AS Sistema
FROM dbo.OTActividades a
INNER JOIN dbo.OrdenTrabajo o ON o.ot_id = a.act_ot_id
INNER JOIN dbo.T_Buses b ON b.bus_id = o.ot_bus_id
LEFT JOIN dbo.Conceptos c ON c.concepto_id = a.act_concepto_id
LEFT JOIN dbo.PlanMantenimiento p ON p.pm_id = a.act_pm_id
LEFT JOIN dbo.AreasTaller ar ON ar.area_id = c.concepto_area_id
LEFT JOIN dbo.BusSistemas s ON s.sist_id = c.concepto_sist_id
GO

-- Solicitudes de repuestos. 'OT En Proceso' se muestra como 'OT Proceso' y el area 'Electrica' como
-- 'Electricidad', los nombres con que el despacho de almacen filtra.
CREATE VIEW dbo.V_OTSolRptos AS
SELECT s.sol_id, s.sol_ot_id AS OT, s.sol_art_id AS art_id, s.sol_emp_id AS emp_id, s.sol_area_id AS area_id,
       b.bus_nro AS Unidad, ISNULL(l.loc_nombre, '') AS Taller, s.sol_estado AS EstadoSol,
       CASE o.ot_estado WHEN 'OT En Proceso' THEN 'OT Proceso' ELSE o.ot_estado END AS EstadoOt,
       ISNULL(s.sol_estadocompra, '') AS EstadoCompra, s.sol_fecha AS FechaSol,
       s.sol_cantidad AS CantSol, s.sol_cantidad_entregada AS CantEntrega,
       s.sol_cantidad - s.sol_cantidad_entregada AS PendxEntregar,
       a.art_nombre AS Repuesto, a.art_codigo AS Codigo, ISNULL(f.fam_destino, '') AS ArtDestino,
       ISNULL(f.fam_nombre, '') AS FamiliaArt,
       ISNULL(e.emp_apellidos + ', ' + e.emp_nombres, '') AS Empleado,
       CASE ar.area_nombre WHEN 'Electrica' THEN 'Electricidad' ELSE ISNULL(ar.area_nombre, '') END AS AreaTaller
FROM dbo.OTSOLRPTOS s
INNER JOIN dbo.OrdenTrabajo o ON o.ot_id = s.sol_ot_id
INNER JOIN dbo.T_Buses b ON b.bus_id = o.ot_bus_id
INNER JOIN dbo.Articulos a ON a.art_id = s.sol_art_id
LEFT JOIN dbo.FamiliaArt f ON f.fam_id = a.art_fam_id
LEFT JOIN dbo.Locales l ON l.loc_id = o.ot_loc_id
LEFT JOIN dbo.T_EMPLEADOS e ON e.emp_id = s.sol_emp_id
LEFT JOIN dbo.AreasTaller ar ON ar.area_id = s.sol_area_id
GO

CREATE VIEW dbo.V_OTArticulos AS
SELECT o.otart_id, o.otart_ot_id AS NroOt, o.otart_fecha AS Fecha, CAST(o.otart_numdoc AS varchar(20)) AS Numdoc,
       ISNULL(a.area_nombre, '') AS Area,
       ISNULL(r.emp_apellidos + ', ' + r.emp_nombres, '') AS Responsable,
       ISNULL(d.emp_apellidos + ', ' + d.emp_nombres, '') AS despachador,
       o.otart_estado AS Estado, ISNULL(l.loc_nombre, '') AS Origen, o.otart_observacion AS observa
FROM dbo.OTArticulos o
LEFT JOIN dbo.AreasTaller a ON a.area_id = o.otart_area_id
LEFT JOIN dbo.T_EMPLEADOS r ON r.emp_id = o.otart_resp_id
LEFT JOIN dbo.T_Privempleado u ON u.us_id = o.otart_us_id
LEFT JOIN dbo.T_EMPLEADOS d ON d.emp_id = u.emp_id
LEFT JOIN dbo.Locales l ON l.loc_id = o.otart_almO_id
GO

-- Repuestos entregados por unidad (salidas tipo 2 de cada vale).
CREATE VIEW dbo.V_OTBusArticulos AS
SELECT o.otart_id, o.otart_fecha AS Fecha, b.bus_placa AS placa, b.bus_nro AS Bus,
       CAST(o.otart_numdoc AS varchar(20)) AS Numdoc, o.otart_estado AS Estado, o.otart_ot_id AS NroOt,
       ISNULL(d.emp_apellidos + ', ' + d.emp_nombres, '') AS despachador,
       ISNULL(r.emp_apellidos + ', ' + r.emp_nombres, '') AS Solicita,
       a.art_nombre AS Repuestos, i.inv_cantidad AS Cant, ISNULL(t.TipoInv_Nombre, '') AS TipoInventario,
       ISNULL(l.loc_nombre, '') AS Almacen
FROM dbo.OTArticulos o
INNER JOIN dbo.Inventario i ON i.inv_doc_id = o.otart_id AND i.inv_tipoInv_id = 2
INNER JOIN dbo.Articulos a ON a.art_id = i.inv_art_id
INNER JOIN dbo.OrdenTrabajo ot ON ot.ot_id = o.otart_ot_id
INNER JOIN dbo.T_Buses b ON b.bus_id = ot.ot_bus_id
LEFT JOIN dbo.TipoInventario t ON t.TipoInv_id = i.inv_tipoInv_id
LEFT JOIN dbo.Locales l ON l.loc_id = i.inv_alm_id
LEFT JOIN dbo.T_EMPLEADOS r ON r.emp_id = o.otart_resp_id
LEFT JOIN dbo.T_Privempleado u ON u.us_id = o.otart_us_id
LEFT JOIN dbo.T_EMPLEADOS d ON d.emp_id = u.emp_id
GO

-- Actividades y planes de mantenimiento.
CREATE VIEW dbo.V_Conceptos AS
SELECT c.concepto_id, c.concepto_nombre AS Nombre, ISNULL(a.area_nombre, '') AS AreaTaller, c.concepto_area_id AS area_id,
       ISNULL(s.sist_nombre, '') AS Sistema, c.concepto_subsistema AS SubSistema, c.concepto_notas AS Notas,
       ISNULL(t.tipoman_nombre, '') AS Mantenimiento, c.concepto_estado AS Estado
FROM dbo.Conceptos c
LEFT JOIN dbo.AreasTaller a ON a.area_id = c.concepto_area_id
LEFT JOIN dbo.BusSistemas s ON s.sist_id = c.concepto_sist_id
LEFT JOIN dbo.TipoMantenimiento t ON t.tipoman_ncorto = c.concepto_tipoman
GO

CREATE VIEW dbo.V_PlanManteModelo AS
SELECT pmm.pmm_id AS Id, mo.mod_nombre AS Modelo, p.pm_nombre AS PlanM, pmm.pmm_pm_id AS pm_id,
       p.pm_prioridad AS prioridad, pmm.pmm_concepto_id AS concepto_id, c.concepto_nombre AS Actividad,
       ISNULL(a.area_nombre, '') AS Area, ISNULL(s.sist_nombre, '') AS Sistema,
       pmm.pmm_km_maximo AS Km_Maximo, pmm.pmm_km_alarma AS Km_Alarma, pmm.pmm_alerta_dias AS Alerta_Dias
FROM dbo.PlanManteModelo pmm
INNER JOIN dbo.ModeloBus mo ON mo.mod_id = pmm.pmm_mod_id
INNER JOIN dbo.PlanMantenimiento p ON p.pm_id = pmm.pmm_pm_id
INNER JOIN dbo.Conceptos c ON c.concepto_id = pmm.pmm_concepto_id
LEFT JOIN dbo.AreasTaller a ON a.area_id = c.concepto_area_id
LEFT JOIN dbo.BusSistemas s ON s.sist_id = c.concepto_sist_id
GO

-- Km recorridos por unidad y plan (M, C1, C2) desde su ultimo mantenimiento, con los limites del modelo.
CREATE VIEW dbo.V_AlertasKM AS
SELECT r.bus_id,
       MAX(CASE WHEN r.recorrido >= r.km_maximo THEN 3 WHEN r.recorrido >= r.km_alarma THEN 2 ELSE 1 END) AS valorsemaforo
FROM (SELECT b.bus_id, pmm.pmm_km_maximo AS km_maximo, pmm.pmm_km_alarma AS km_alarma,
             ISNULL((SELECT MAX(k.ckm_km) FROM dbo.CONTROLKM k WHERE k.ckm_bus_id = b.bus_id), 0)
             - ISNULL((SELECT MAX(h.his_km) FROM dbo.HistoricoMant h WHERE h.his_bus_id = b.bus_id AND h.his_tipoMant_id = pmm.pmm_pm_id), 0) AS recorrido
      FROM dbo.T_Buses b
      INNER JOIN dbo.PlanManteModelo pmm ON pmm.pmm_mod_id = b.bus_mod_id AND pmm.pmm_pm_id <= 3 AND pmm.pmm_km_maximo > 0
      WHERE b.bus_estado = 'OPERATIVO') r
GROUP BY r.bus_id
GO

CREATE VIEW dbo.V_Alerta AS
SELECT r.Unidad, r.Placa, r.PlanM, r.Km_Alarma, r.Km_Maximo, r.Recorrido
FROM (SELECT b.bus_nro AS Unidad, b.bus_placa AS Placa, p.pm_nombre AS PlanM,
             MAX(pmm.pmm_km_alarma) AS Km_Alarma, MAX(pmm.pmm_km_maximo) AS Km_Maximo,
             ISNULL((SELECT MAX(k.ckm_km) FROM dbo.CONTROLKM k WHERE k.ckm_bus_id = b.bus_id), 0)
             - ISNULL((SELECT MAX(h.his_km) FROM dbo.HistoricoMant h WHERE h.his_bus_id = b.bus_id AND h.his_tipoMant_id = p.pm_id), 0) AS Recorrido
      FROM dbo.T_Buses b
      INNER JOIN dbo.PlanManteModelo pmm ON pmm.pmm_mod_id = b.bus_mod_id AND pmm.pmm_pm_id <= 3
      INNER JOIN dbo.PlanMantenimiento p ON p.pm_id = pmm.pmm_pm_id
      WHERE b.bus_estado = 'OPERATIVO'
      GROUP BY b.bus_id, b.bus_nro, b.bus_placa, p.pm_id, p.pm_nombre) r
WHERE r.Km_Alarma > 0 AND r.Recorrido >= r.Km_Alarma
GO

CREATE VIEW dbo.V_CONTROLKILOMETRAJExBuses AS
SELECT b.bus_id, b.bus_nro AS Unidad,
       ISNULL((SELECT MAX(k.ckm_km) FROM dbo.CONTROLKM k WHERE k.ckm_bus_id = b.bus_id), 0)
       - ISNULL((SELECT MAX(h.his_km) FROM dbo.HistoricoMant h WHERE h.his_bus_id = b.bus_id AND h.his_tipoMant_id = 1), 0) AS M,
       ISNULL((SELECT MAX(k.ckm_km) FROM dbo.CONTROLKM k WHERE k.ckm_bus_id = b.bus_id), 0)
       - ISNULL((SELECT MAX(h.his_km) FROM dbo.HistoricoMant h WHERE h.his_bus_id = b.bus_id AND h.his_tipoMant_id = 2), 0) AS C1,
       ISNULL((SELECT MAX(k.ckm_km) FROM dbo.CONTROLKM k WHERE k.ckm_bus_id = b.bus_id), 0)
       - ISNULL((SELECT MAX(h.his_km) FROM dbo.HistoricoMant h WHERE h.his_bus_id = b.bus_id AND h.his_tipoMant_id = 3), 0) AS C2
FROM dbo.T_Buses b
WHERE b.bus_estado = 'OPERATIVO'
GO

CREATE VIEW dbo.V_VencimientoMante AS
SELECT p.pm_nombre AS TipoPlan, b.bus_nro AS Unidad, CAST(MAX(h.his_fechaMant) AS date) AS UltimoCambio,
       ISNULL(mo.mod_nombre, '') AS Modelo,
       ISNULL((SELECT MAX(pmm.pmm_km_maximo) FROM dbo.PlanManteModelo pmm WHERE pmm.pmm_mod_id = b.bus_mod_id AND pmm.pmm_pm_id = p.pm_id), 0) AS Km_Maximo
FROM dbo.HistoricoMant h
INNER JOIN dbo.T_Buses b ON b.bus_id = h.his_bus_id
INNER JOIN dbo.PlanMantenimiento p ON p.pm_id = h.his_tipoMant_id
LEFT JOIN dbo.ModeloBus mo ON mo.mod_id = b.bus_mod_id
GROUP BY p.pm_id, p.pm_nombre, b.bus_nro, b.bus_mod_id, mo.mod_nombre
GO

CREATE VIEW dbo.V_VencimientosxSistema AS
SELECT p.pm_nombre AS TipoPlan, b.bus_nro AS Unidad, MAX(a.act_fechainicio) AS UltimoCambio,
       c.concepto_nombre AS Actividad, MAX(pmm.pmm_km_maximo) AS Km_Maximo, ISNULL(s.sist_nombre, '') AS Sistema
FROM dbo.OTActividades a
INNER JOIN dbo.OrdenTrabajo o ON o.ot_id = a.act_ot_id
INNER JOIN dbo.T_Buses b ON b.bus_id = o.ot_bus_id
INNER JOIN dbo.PlanMantenimiento p ON p.pm_id = a.act_pm_id
INNER JOIN dbo.Conceptos c ON c.concepto_id = a.act_concepto_id
INNER JOIN dbo.PlanManteModelo pmm ON pmm.pmm_mod_id = b.bus_mod_id AND pmm.pmm_pm_id = a.act_pm_id AND pmm.pmm_concepto_id = a.act_concepto_id
LEFT JOIN dbo.BusSistemas s ON s.sist_id = c.concepto_sist_id
WHERE p.pm_nombre = 'MCP'
GROUP BY p.pm_nombre, b.bus_nro, c.concepto_nombre, s.sist_nombre
GO

CREATE VIEW dbo.v_ConsultaGeneralOts AS
SELECT YEAR(o.ot_fechaingreso) AS Año, DATENAME(MONTH, o.ot_fechaingreso) AS Mes, o.ot_id AS OT,
       ISNULL(c.emp_apellidos + ', ' + c.emp_nombres, '') AS Conductor,
       ISNULL(m.emp_apellidos + ', ' + m.emp_nombres, '') AS [Personal Técnico BSA],
       b.bus_placa AS Placa, o.ot_estado AS [Estado OT], ISNULL(s.sist_nombre, '') AS Sistema,
       ISNULL(tm.tipoman_nombre, '') AS [Tipo de Mantenimiento], o.ot_fechaingreso AS [Fecha de Ingreso a Taller]
FROM dbo.OrdenTrabajo o
INNER JOIN dbo.T_Buses b ON b.bus_id = o.ot_bus_id
LEFT JOIN dbo.T_EMPLEADOS c ON c.emp_id = o.ot_emp_id
LEFT JOIN dbo.T_EMPLEADOS m ON m.emp_id = o.ot_emp_id2
LEFT JOIN dbo.TipoMantenimiento tm ON tm.tipoman_id = o.ot_tipoMante
LEFT JOIN dbo.OTActividades a ON a.act_ot_id = o.ot_id
LEFT JOIN dbo.Conceptos co ON co.concepto_id = a.act_concepto_id
LEFT JOIN dbo.BusSistemas s ON s.sist_id = co.concepto_sist_id
GO

-- Articulos.
CREATE VIEW dbo.V_Articulos AS
SELECT a.art_id, a.art_codigo AS Codigo, a.art_nombre AS Articulo,
       a.art_nombre + ' ' + ISNULL(a.art_codigo, '') + ' ' + ISNULL(a.art_alias1, '') + ' ' + ISNULL(a.art_alias2, '') AS Descripcion,
       ISNULL(f.fam_nombre, '') AS Familia, ISNULL(f.fam_tiposerv, '') AS Servicio, ISNULL(m.mar_nombre, '') AS Marca,
       a.art_precio AS PrecioCompra, a.art_stockmin AS stockmin,
       ISNULL((SELECT SUM(x.ArtAlm_stock) FROM dbo.ArticuloAlmacen x WHERE x.ArtAlm_Art_id = a.art_id), 0) AS Stock,
       ISNULL(u.um_nombre, '') AS UMedida, CAST('' AS varchar(40)) AS Presentacion, ISNULL(c.clas_nombre, '') AS Clasecatego,
       a.art_fecvcto AS FecVcto, a.art_kmvcto AS kmvcto, a.art_estado AS Estado, ISNULL(s.sist_nombre, '') AS Sistema,
       a.art_alias1 AS Alias1, a.art_alias2 AS Alias2
FROM dbo.Articulos a
LEFT JOIN dbo.FamiliaArt f ON f.fam_id = a.art_fam_id
LEFT JOIN dbo.Marcas m ON m.mar_id = a.art_mar_id
LEFT JOIN dbo.UnidadMedida u ON u.um_id = a.art_um_id
LEFT JOIN dbo.ClasesArt c ON c.clas_id = a.art_clas_id
LEFT JOIN dbo.BusSistemas s ON s.sist_id = a.art_sist_id
GO

CREATE VIEW dbo.V_ArticuloAlmacen AS
SELECT a.art_nombre AS Articulo, ISNULL(c.clas_nombre, '') AS Clase, a.art_id
FROM dbo.Articulos a
LEFT JOIN dbo.FamiliaArt f ON f.fam_id = a.art_fam_id
LEFT JOIN dbo.ClasesArt c ON c.clas_id = ISNULL(f.fam_clas_id, a.art_clas_id)
GO

CREATE VIEW dbo.V_FamiliaArt AS
SELECT f.fam_id, f.fam_nombre AS Familia, ISNULL(c.clas_nombre, '') AS clase, f.fam_destino AS Destino
FROM dbo.FamiliaArt f
LEFT JOIN dbo.ClasesArt c ON c.clas_id = f.fam_clas_id
GO

CREATE VIEW dbo.V_VersionArticulo AS
SELECT v.vers_id, v.vers_art_id AS art_id, v.vers_nombre AS NombreVersion, v.vers_canti AS Cantidad,
       ISNULL(m.mar_nombre, '') AS Marca
FROM dbo.VersionArticulo v
LEFT JOIN dbo.Marcas m ON m.mar_id = v.vers_mar_id
GO

CREATE VIEW dbo.V_ModeloArticulo AS
SELECT ma.modart_id AS Id, ma.modart_art_id AS IdArt, a.art_nombre AS Articulo, mo.mod_nombre AS Modelo,
       p.pm_nombre AS PlanMant, ma.modart_estado AS Estado, ma.modart_cantidad AS Cantidad
FROM dbo.ModeloArticulo ma
INNER JOIN dbo.Articulos a ON a.art_id = ma.modart_art_id
INNER JOIN dbo.ModeloBus mo ON mo.mod_id = ma.modart_mod_id
INNER JOIN dbo.PlanMantenimiento p ON p.pm_id = ma.modart_pm_id
GO

-- Stock de cada articulo por almacen, con el ultimo precio de compra.
CREATE VIEW dbo.V_SaldosArticulo AS
SELECT a.art_nombre AS Articulo, a.art_id, x.ArtAlm_stock AS Stock,
       ISNULL((SELECT TOP 1 i.inv_precio FROM dbo.Inventario i WHERE i.inv_art_id = a.art_id AND i.inv_tipoInv_id = 1
               ORDER BY i.inv_fecha DESC, i.inv_id DESC),
              ISNULL((SELECT TOP 1 s.sald_precio FROM dbo.SaldoArticulo s WHERE s.sald_art_id = a.art_id AND s.sald_alm_id = x.ArtAlm_Alm_id),
                     a.art_precio)) AS Precio,
       l.loc_nombre AS Almacen
FROM dbo.ArticuloAlmacen x
INNER JOIN dbo.Articulos a ON a.art_id = x.ArtAlm_Art_id
INNER JOIN dbo.Locales l ON l.loc_id = x.ArtAlm_Alm_id
GO

CREATE VIEW dbo.V_Inventario AS
SELECT i.inv_id, i.inv_doc_id, i.inv_tipoInv_id, i.inv_cc_id, i.inv_art_id AS art_id, a.art_nombre AS Articulo,
       i.inv_cantidad AS Cantidad, i.inv_precio AS Precio, CAST(i.inv_cantidad * i.inv_precio AS decimal(18,2)) AS Importe,
       i.inv_fecha AS Fecha, ISNULL(t.TipoInv_Nombre, '') AS TipoInventario, ISNULL(b.bus_nro, '') AS Unidad,
       ISNULL(l.loc_nombre, '') AS Almacen
FROM dbo.Inventario i
INNER JOIN dbo.Articulos a ON a.art_id = i.inv_art_id
LEFT JOIN dbo.TipoInventario t ON t.TipoInv_id = i.inv_tipoInv_id
LEFT JOIN dbo.T_Buses b ON b.bus_id = i.inv_cc_id AND i.inv_tipoInv_id = 2
LEFT JOIN dbo.Locales l ON l.loc_id = i.inv_alm_id
GO

-- Herramientas y documentos del personal.
CREATE VIEW dbo.V_movHerramientas AS
SELECT h.mh_id AS ID, h.mh_fecha AS Fecha, h.mh_cantidad AS Cantidad, a.art_nombre AS Herramienta,
       l.loc_nombre AS Sede, e.emp_apellidos + ', ' + e.emp_nombres AS Nombres,
       h.mh_fechadev AS FechaDev, h.mh_cantdev AS CantDev, h.mh_observa AS Observa
FROM dbo.MovHerramientas h
INNER JOIN dbo.Articulos a ON a.art_id = h.mh_art_id
INNER JOIN dbo.Locales l ON l.loc_id = h.mh_loc_id
INNER JOIN dbo.T_EMPLEADOS e ON e.emp_id = h.mh_emp_id
GO

CREATE VIEW dbo.v_ControlDocumentos AS
SELECT c.ncd_id, d.doc_nombre AS Documento, c.ncd_fechainicio AS FechaInicio, c.ncd_fechafinal AS FechaFinal,
       c.ncd_observacion AS Observacion,
       CASE WHEN c.ncd_fechafinal >= CAST(GETDATE() AS date) THEN 'Vigente' ELSE 'Caducado' END AS Estado,
       c.ncd_emp_id AS emp_id
FROM dbo.ControlDocumentos c
INNER JOIN dbo.DocRenovable d ON d.doc_id = c.ncd_doc_id
GO

-- Llantas: cada montaje con la llanta que estaba antes en esa posicion.
CREATE VIEW dbo.v_historicoLlantas AS
SELECT m.mon_fecha AS Fecha, b.bus_nro AS Unidad, m.mon_posicion AS Posicion,
       ISNULL(ld.ll_codigo, '') AS CodigoDes, ISNULL(md.mar_nombre, '') AS MarcaDes, ISNULL(ld.ll_modelo, '') AS ModeloDes,
       ISNULL(ld.ll_serie, '') AS SerieDes, d.mon_fecha AS FechaMontajeDes, ISNULL(cd.condi_nombre, '') AS CondicionDes,
       l.ll_codigo AS Codigo, ISNULL(ml.mar_nombre, '') AS Marca, ISNULL(l.ll_modelo, '') AS Modelo,
       ISNULL(l.ll_serie, '') AS Serie, ISNULL(m.mon_usuario, '') AS Usuario, ISNULL(c.condi_nombre, '') AS Condicion
FROM dbo.MontajeLLanta m
INNER JOIN dbo.T_Buses b ON b.bus_id = m.mon_bus_id
INNER JOIN dbo.llantas l ON l.ll_id = m.mon_ll_id
LEFT JOIN dbo.Marcas ml ON ml.mar_id = l.ll_mar_id
LEFT JOIN dbo.Condicionllanta c ON c.condi_id = m.mon_condi_id
LEFT JOIN dbo.MontajeLLanta d ON d.mon_bus_id = m.mon_bus_id AND d.mon_posicion = m.mon_posicion AND d.mon_ll_id <> m.mon_ll_id
      AND d.mon_fecha = (SELECT MAX(x.mon_fecha) FROM dbo.MontajeLLanta x
                         WHERE x.mon_bus_id = m.mon_bus_id AND x.mon_posicion = m.mon_posicion
                           AND x.mon_ll_id <> m.mon_ll_id AND x.mon_fecha <= m.mon_fecha)
LEFT JOIN dbo.llantas ld ON ld.ll_id = d.mon_ll_id
LEFT JOIN dbo.Marcas md ON md.mar_id = ld.ll_mar_id
LEFT JOIN dbo.Condicionllanta cd ON cd.condi_id = ld.ll_condicion_id
GO

-- Combustible.
CREATE VIEW dbo.V_Petroleo AS
SELECT p.pet_id, p.pet_fecha AS Fecha, p.pet_hora AS Hora, b.bus_nro AS Bus, b.bus_placa AS Placa,
       ISNULL(t.tipodoc_nombre, '') AS TipoDocumento, p.pet_numdoc AS NumDoc,
       p.pet_cantidad AS Cantidad, p.pet_precio AS Precio, CAST(p.pet_cantidad * p.pet_precio AS decimal(18,2)) AS Importe,
       ISNULL(pr.prov_nombre, '') AS Proveedor, ISNULL(u.priv_usuario, '') AS Usuario,
       ISNULL(c.cc_nombre, '') AS CCostos, CAST(p.pet_km AS int) AS Km,
       ISNULL(l.loc_nombre, '') AS SedeA, ISNULL(c.cc_nombre, '') AS CCostosA
FROM dbo.Petroleo p
LEFT JOIN dbo.T_Buses b ON b.bus_id = p.pet_bus_id
LEFT JOIN dbo.TIPODOCUMENTO t ON t.tipodoc_id = p.pet_tipodoc_id
LEFT JOIN dbo.Proveedores pr ON pr.prov_id = p.pet_prov_id
LEFT JOIN dbo.T_Privempleado u ON u.us_id = p.pet_us_id
LEFT JOIN dbo.CCostos c ON c.cc_id = p.pet_cc_id
LEFT JOIN dbo.Locales l ON l.loc_id = p.pet_loc_id
GO

-- Pedidos del taller (flujo antiguo). Ped_cc_id es de CCostos para la unidad bus_id 1 y de v_CcostoCliCorp
-- para las demas, como lo guarda FrmRegPedidos.
CREATE VIEW dbo.V_Pedidos AS
SELECT p.ped_id, p.ped_fecha AS fechasol, ISNULL(CASE WHEN p.ped_bus_id = 1 THEN cc.cc_nombre ELSE v.clicorp_nombre END, '') AS CCostos, ISNULL(b.bus_nro, '') AS Unidad,
       ISNULL(b.bus_placa, '') AS Placa, ISNULL(l.loc_nombre, '') AS TallerAlmacen, ISNULL(l.loc_nombre, '') AS NomTaller,
       ISNULL((SELECT TOP 1 ar.area_nombre FROM dbo.Compras c2 INNER JOIN dbo.AreasTaller ar ON ar.area_id = c2.oc_area_id
               WHERE c2.oc_ped_id = p.ped_id), '') AS areaTaller,
       p.ped_tipopedido AS TPedido, ISNULL(p.ped_observacion, '') AS Observacion, p.PED_MONTO AS Monto,
       ISNULL(e.emp_apellidos + ', ' + e.emp_nombres, '') AS EmpSol, ISNULL(p.ped_usuario, '') AS UsuarioSol,
       ISNULL((SELECT TOP 1 c3.Oc_dtformapago FROM dbo.Compras c3 WHERE c3.oc_ped_id = p.ped_id), '') AS DTFormapago,
       p.ped_ot_id AS NroCompra,
       p.ped_estado AS Estado,
       CASE p.ped_importancia WHEN 3 THEN 'Alto' WHEN 2 THEN 'Medio' ELSE 'Normal' END AS importancia
FROM dbo.PedidosTaller p
LEFT JOIN dbo.CCostos cc ON cc.cc_id = p.Ped_cc_id
LEFT JOIN dbo.v_CcostoCliCorp v ON v.ccclicorp_id = p.Ped_cc_id
LEFT JOIN dbo.T_Buses b ON b.bus_id = p.ped_bus_id
LEFT JOIN dbo.Locales l ON l.loc_id = p.ped_loc_id
LEFT JOIN dbo.T_EMPLEADOS e ON e.emp_id = p.ped_emp_id
GO

CREATE VIEW dbo.V_ReparaCCosto AS
SELECT b.bus_nro AS bus, p.Ped_cc_id AS CCPEDIDO, p.ped_id AS Pedido,
       (SELECT TOP 1 x.ccbus_cc_id FROM dbo.CCBUS x WHERE x.ccbus_bus_id = b.bus_id
        ORDER BY x.ccbus_FechaIng DESC, x.ccbus_id DESC) AS [CCosto ID Real]
FROM dbo.PedidosTaller p
INNER JOIN dbo.T_Buses b ON b.bus_id = p.ped_bus_id
GO

-- Ordenes de compra. Tipomoneda y Moneda muestran la moneda tal como se guardo (Soles/Dolares o SOLES/DOLAR).
CREATE VIEW dbo.V_Compras AS
SELECT c.oc_id, c.oc_fechasol AS Fechasol, c.oc_ped_id AS NroPedido, c.oc_id AS NroOrden,
       c.Oc_FechaAbono AS FechaAbono, c.OC_factura AS Factura,
       ISNULL(pr.prov_nombre, '') AS Proveedor, ISNULL(pr.prov_doc, '') AS RucProv, ISNULL(pr.prov_nombre, '') AS ProvContacto,
       ISNULL(cc.cc_nombre, '') AS CCostos, ISNULL(ar.area_nombre, '') AS AreaTaller,
       ISNULL(b.bus_nro, '') AS Unidad, ISNULL(b.bus_placa, '') AS Placa,
       ISNULL(la.loc_nombre, '') AS locAlmacen, ISNULL(la.Loc_Terminal, '') AS Sede,
       c.oc_monto AS Monto, UPPER(c.oc_estado) AS Estado,
       c.oc_tipomoneda AS Tipomoneda, c.oc_tipomoneda AS Moneda,
       ISNULL(f.forma_nombre, '') AS FormaPago, ISNULL(c.Oc_dtformapago, '') AS DTFormapago,
       ISNULL(c.oc_observacion, '') AS Observacion, ISNULL(c.oc_nrocotiza, '') AS NroCotiza,
       CAST(c.oc_id AS varchar(30)) AS CorrelativoOC, c.oc_tipopedido AS TPedido, c.oc_guia AS Guia,
       c.oc_fechacompra AS FechaCompra, ISNULL(t.tipodoc_nombre, '') AS TipoDocumento,
       ISNULL(c.oc_docserie, '') AS DocSerie, ISNULL(c.oc_doccorrelativo, '') AS Correlativo, ISNULL(c.OC_tc, 0) AS tc,
       ISNULL(c.oc_fechaautoriza, CAST('19000101' AS datetime)) AS FechaAutoriza,
       ISNULL(ua.priv_usuario, '') AS UsuarioAutoriza, ISNULL(ur.priv_usuario, '') AS UsuarioReg,
       ISNULL(ua.priv_usuario, '') AS usuariolog, ISNULL(c.oc_locallog, '') AS locallog
FROM dbo.Compras c
LEFT JOIN dbo.Proveedores pr ON pr.prov_id = c.oc_prov_id
LEFT JOIN dbo.CCostos cc ON cc.cc_id = c.oc_Cc_id
LEFT JOIN dbo.AreasTaller ar ON ar.area_id = c.oc_area_id
LEFT JOIN dbo.T_Buses b ON b.bus_id = c.oc_bus_id
LEFT JOIN dbo.Locales la ON la.loc_id = c.Oc_locAlm_id
LEFT JOIN dbo.FormaPago f ON f.forma_id = c.oc_forma_id
LEFT JOIN dbo.TIPODOCUMENTO t ON t.tipodoc_id = c.oc_tipodoc_id
LEFT JOIN dbo.T_Privempleado ua ON ua.emp_id = c.OC_empautoriza_id
LEFT JOIN dbo.T_Privempleado ur ON ur.us_id = c.oc_us_id
GO

CREATE VIEW dbo.V_ComprasEst AS
SELECT c.oc_id AS NroOrden, UPPER(c.oc_estado) AS Estado, c.oc_monto AS Monto, c.oc_tipomoneda AS Moneda,
       ISNULL(c.Oc_estadopago, '') AS EstadoPago, c.Oc_FechaAbono AS FechaAbono, ISNULL(c.Oc_localsol, '') AS Caja,
       ISNULL(pr.prov_nombre, '') AS DepositoA, c.oc_ped_id AS NroPedido
FROM dbo.Compras c
LEFT JOIN dbo.Proveedores pr ON pr.prov_id = c.oc_prov_id
GO

CREATE VIEW dbo.v_ComprasAlma AS
SELECT c.oc_id AS Oc_id, c.oc_ped_id AS NroPedido, c.oc_fechasol AS fechasol,
       ISNULL(c.oc_fechaautoriza, c.oc_fechasol) AS fechaorden,
       ISNULL(pr.prov_doc, '') AS RucProv, ISNULL(pr.prov_nombre, '') AS Proveedor, c.oc_monto AS Monto,
       UPPER(c.oc_estado) AS estado, ISNULL(f.forma_nombre, '') AS FormaPago, c.oc_tipomoneda AS Tipomoneda,
       ISNULL(c.Oc_dtformapago, '') AS DTFormapago, ISNULL(cc.cc_nombre, '') AS ccostos,
       ISNULL(b.bus_nro, '') AS unidad, ISNULL(b.bus_placa, '') AS placa,
       ISNULL(lt.loc_nombre, ISNULL(la.loc_nombre, '')) AS nomtaller,
       ISNULL(e.emp_apellidos + ', ' + e.emp_nombres, '') AS empsol,
       ISNULL(ISNULL(p.ped_usuario, u.priv_usuario), '') AS usuariosol, CAST(c.oc_id AS varchar(30)) AS Nro_Orden,
       CASE p.ped_importancia WHEN 3 THEN 'Alto' WHEN 2 THEN 'Medio' ELSE 'Normal' END AS importancia
FROM dbo.Compras c
LEFT JOIN dbo.PedidosTaller p ON p.ped_id = c.oc_ped_id
LEFT JOIN dbo.Proveedores pr ON pr.prov_id = c.oc_prov_id
LEFT JOIN dbo.FormaPago f ON f.forma_id = c.oc_forma_id
LEFT JOIN dbo.CCostos cc ON cc.cc_id = c.oc_Cc_id
LEFT JOIN dbo.T_Buses b ON b.bus_id = c.oc_bus_id
LEFT JOIN dbo.Locales lt ON lt.loc_id = p.ped_loc_id
LEFT JOIN dbo.Locales la ON la.loc_id = c.Oc_locAlm_id
LEFT JOIN dbo.T_EMPLEADOS e ON e.emp_id = p.ped_emp_id
LEFT JOIN dbo.T_Privempleado u ON u.us_id = c.oc_us_id
GO

-- Compras por proveedor (consultas multiples). Tipomoneda se normaliza a SOLES / DOLAR.
CREATE VIEW dbo.V_ComprasProv AS
SELECT c.oc_fechasol AS Fechasol, ISNULL(c.oc_fechaautoriza, c.oc_fechasol) AS FechaOrden,
       ISNULL(c.oc_fechaautoriza, CAST('19000101' AS datetime)) AS FechaAutoriza, c.Oc_FechaAbono AS FechaAbono,
       c.oc_ped_id AS NroPedido, c.oc_id AS NroOrden,
       ISNULL(lt.loc_nombre, ISNULL(la.loc_nombre, '')) AS NomTaller, ISNULL(cc.cc_nombre, '') AS CCostos,
       ISNULL(b.bus_nro, '') AS Unidad, ISNULL(b.bus_placa, '') AS Placa,
       ISNULL(e.emp_apellidos + ', ' + e.emp_nombres, '') AS Empsol,
       ISNULL(pr.prov_doc, '') AS RucProv, ISNULL(pr.prov_nombre, '') AS Proveedor,
       CASE WHEN c.oc_tipomoneda LIKE 'DOLAR%' THEN 'DOLAR' ELSE 'SOLES' END AS Tipomoneda,
       c.oc_monto AS Monto, UPPER(c.oc_estado) AS Estado, ISNULL(f.forma_nombre, '') AS FormaPago,
       ISNULL(c.Oc_dtformapago, '') AS DTFormapago, c.oc_tipopedido AS TPedido,
       ISNULL(c.oc_guia, '') AS Guia, ISNULL(c.OC_factura, '') AS Factura, ISNULL(la.Loc_Terminal, '') AS Sede,
       (SELECT MAX(i.inv_tipoInv_id) FROM dbo.Inventario i WHERE i.inv_doc_id = c.oc_id AND i.inv_tipoInv_id = 2) AS tipomov,
       ISNULL(ISNULL(p.ped_local, c.Oc_localsol), '') AS Localsol
FROM dbo.Compras c
LEFT JOIN dbo.PedidosTaller p ON p.ped_id = c.oc_ped_id
LEFT JOIN dbo.Proveedores pr ON pr.prov_id = c.oc_prov_id
LEFT JOIN dbo.FormaPago f ON f.forma_id = c.oc_forma_id
LEFT JOIN dbo.CCostos cc ON cc.cc_id = c.oc_Cc_id
LEFT JOIN dbo.T_Buses b ON b.bus_id = c.oc_bus_id
LEFT JOIN dbo.Locales lt ON lt.loc_id = p.ped_loc_id
LEFT JOIN dbo.Locales la ON la.loc_id = c.Oc_locAlm_id
LEFT JOIN dbo.T_EMPLEADOS e ON e.emp_id = p.ped_emp_id
GO

-- Lineas de las OC con los datos de V_ComprasProv y los importes en soles y dolares.
CREATE VIEW dbo.V_DetalleCompras AS
SELECT v.Fechasol, v.FechaOrden, v.FechaAutoriza, v.FechaAbono, v.NroPedido, v.NroOrden, v.NomTaller, v.CCostos,
       v.Unidad, v.Placa, v.Empsol, v.RucProv, v.Proveedor, v.Estado, v.FormaPago, v.DTFormapago AS FormaPago1,
       v.TPedido, v.Tipomoneda, v.Guia, v.Factura, v.Sede, v.Localsol, v.tipomov,
       a.art_codigo AS Codigo, a.art_nombre AS Articulo, d.dtc_cantcomp AS Cantidad, ISNULL(c.OC_tc, 0) AS TC,
       CAST(CASE WHEN v.Tipomoneda = 'DOLAR' THEN d.dtc_Precio ELSE 0 END AS decimal(18,2)) AS Precio_Dolar,
       CAST(CASE WHEN v.Tipomoneda = 'DOLAR' THEN d.dtc_Precio * d.dtc_cantcomp ELSE 0 END AS decimal(18,2)) AS Importe_Dolar,
       CAST(CASE WHEN v.Tipomoneda = 'DOLAR' THEN d.dtc_Precio * ISNULL(c.OC_tc, 0) ELSE d.dtc_Precio END AS decimal(18,2)) AS Precio_Soles,
       CAST(CASE WHEN v.Tipomoneda = 'DOLAR' THEN d.dtc_Precio * ISNULL(c.OC_tc, 0) ELSE d.dtc_Precio END * d.dtc_cantcomp AS decimal(18,2)) AS Importe_Soles,
       ISNULL(s.sist_nombre, '') AS Sistema,
       CASE p.ped_importancia WHEN 3 THEN 'Alto' WHEN 2 THEN 'Medio' ELSE 'Normal' END AS Prioridad,
       ISNULL(o.ot_km, 0) AS km, ISNULL(ua.priv_usuario, '') AS UsuarioAutoriza
FROM dbo.DetalleCompra d
INNER JOIN dbo.Compras c ON c.oc_id = d.dtc_oc_id
INNER JOIN dbo.V_ComprasProv v ON v.NroOrden = c.oc_id
INNER JOIN dbo.Articulos a ON a.art_id = d.dtc_art_id
LEFT JOIN dbo.BusSistemas s ON s.sist_id = a.art_sist_id
LEFT JOIN dbo.PedidosTaller p ON p.ped_id = c.oc_ped_id
LEFT JOIN dbo.OTSOLRPTOS so ON so.sol_id = d.dtc_detitem
LEFT JOIN dbo.OrdenTrabajo o ON o.ot_id = so.sol_ot_id
LEFT JOIN dbo.T_Privempleado ua ON ua.emp_id = c.OC_empautoriza_id
GO

CREATE VIEW dbo.V_DetalleCompras2 AS
SELECT d.*,
       CAST(d.Importe_Dolar * 0.18 AS decimal(18,2)) AS Igv_Dolar,
       CAST(d.Importe_Soles * 0.18 AS decimal(18,2)) AS Igv_Soles
FROM dbo.V_DetalleCompras d
GO

-- Lineas de una OC (flujo nuevo).
CREATE VIEW dbo.V_DTCompras AS
SELECT d.dtc_oc_id AS NroOC, d.dtc_vers_id AS vers_id, d.dtc_art_id AS art_id, a.art_nombre AS Articulo,
       d.dtc_cantsol AS cantsol, d.dtc_Precio AS Precio, d.dtc_detitem AS DetItem,
       CAST(d.dtc_cantsol * d.dtc_Precio AS decimal(18,2)) AS ImporteSol,
       CAST(d.dtc_cantcomp * d.dtc_Precio AS decimal(18,2)) AS Importe,
       ISNULL((SELECT so.sol_estado FROM dbo.OTSOLRPTOS so WHERE so.sol_id = d.dtc_detitem), '') AS estadodetalle
FROM dbo.DetalleCompra d
INNER JOIN dbo.Articulos a ON a.art_id = d.dtc_art_id
GO

-- Lineas de pedido con su OC: las del pedido del taller y las lineas de las OC del flujo nuevo
-- (estas quedan REGISTRADO cuando su articulo ya ingreso al almacen con esa OC).
CREATE VIEW dbo.V_DTPEdidos AS
SELECT d.dtp_id, d.dtp_ped_id AS ped_id, d.dtp_oc AS NroOC, d.dtp_art_id AS art_id, a.art_nombre AS Articulo,
       d.dtp_cantsol AS cantsol, d.dtp_cantcomp AS cantcomp, d.dtp_Precio AS Precio,
       CAST(d.dtp_cantsol * d.dtp_Precio AS decimal(18,2)) AS ImporteSol,
       CAST(d.dtp_cantcomp * d.dtp_Precio AS decimal(18,2)) AS Importe,
       ISNULL(d.dtp_detitem, '') AS DetItem, d.dtp_estado AS estadodetalle, ISNULL(f.fam_nombre, '') AS fam_nombre
FROM dbo.DTPEDIDOSTALLER d
INNER JOIN dbo.Articulos a ON a.art_id = d.dtp_art_id
LEFT JOIN dbo.FamiliaArt f ON f.fam_id = a.art_fam_id
UNION ALL
SELECT d.dtc_id, c.oc_ped_id, d.dtc_oc_id, d.dtc_art_id, a.art_nombre,
       d.dtc_cantsol, d.dtc_cantcomp, d.dtc_Precio,
       CAST(d.dtc_cantsol * d.dtc_Precio AS decimal(18,2)),
       CAST(d.dtc_cantcomp * d.dtc_Precio AS decimal(18,2)),
       CAST(d.dtc_detitem AS varchar(300)),
       CASE WHEN EXISTS (SELECT 1 FROM dbo.Inventario i WHERE i.inv_tipoInv_id = 1 AND i.inv_doc_id = d.dtc_oc_id AND i.inv_art_id = d.dtc_art_id)
            THEN 'REGISTRADO' ELSE 'PEDIDO' END,
       ISNULL(f.fam_nombre, '')
FROM dbo.DetalleCompra d
INNER JOIN dbo.Compras c ON c.oc_id = d.dtc_oc_id
INNER JOIN dbo.Articulos a ON a.art_id = d.dtc_art_id
LEFT JOIN dbo.FamiliaArt f ON f.fam_id = a.art_fam_id
GO

CREATE VIEW dbo.V_PedidosAutoriza AS
SELECT p.ped_id AS NroPedido, c.oc_id AS Oc_id, p.ped_fecha AS Fechasol,
       ISNULL(p.PED_fechaautoriza, CAST('19000101' AS datetime)) AS FechaAutoriza,
       ISNULL(l.Loc_Terminal, '') AS Sede, ISNULL(CASE WHEN p.ped_bus_id = 1 THEN cc.cc_nombre ELSE v.clicorp_nombre END, '') AS CCostos,
       ISNULL(b.bus_nro, '') AS Unidad, ISNULL(b.bus_placa, '') AS Placa, ISNULL(l.loc_nombre, '') AS NomTaller,
       ISNULL(c.oc_locallog, '') AS usuarioLog,
       CASE p.ped_importancia WHEN 3 THEN 'Alto' WHEN 2 THEN 'Medio' ELSE 'Normal' END AS Importancia,
       p.ped_tipopedido AS TPedido, p.ped_ot_id AS NroCompra, ISNULL(UPPER(c.oc_estado), p.ped_estado) AS Estado,
       ISNULL(c.oc_monto, p.PED_MONTO) AS Monto, 1 AS NroCuotas, ISNULL(pr.prov_nombre, '') AS Proveedor,
       ISNULL(c.oc_tipomoneda, '') AS Tipomoneda
FROM dbo.PedidosTaller p
LEFT JOIN dbo.Compras c ON c.oc_ped_id = p.ped_id
LEFT JOIN dbo.Proveedores pr ON pr.prov_id = c.oc_prov_id
LEFT JOIN dbo.CCostos cc ON cc.cc_id = p.Ped_cc_id
LEFT JOIN dbo.v_CcostoCliCorp v ON v.ccclicorp_id = p.Ped_cc_id
LEFT JOIN dbo.T_Buses b ON b.bus_id = p.ped_bus_id
LEFT JOIN dbo.Locales l ON l.loc_id = p.ped_loc_id
GO

CREATE VIEW dbo.V_RepEstPedido AS
SELECT p.ped_id AS NroPedido, p.ped_fecha AS Fechasol, c.oc_fechasol AS FechaOrden, c.oc_fechaautoriza AS FechaAutoriza,
       p.ped_estado AS Estado, d.dtp_estado AS Est_Articulo, ISNULL(CASE WHEN p.ped_bus_id = 1 THEN cc.cc_nombre ELSE v.clicorp_nombre END, '') AS CCostos,
       ISNULL(pr.prov_nombre, '') AS Cliente, ISNULL(b.bus_nro, '') AS Unidad, ISNULL(b.bus_placa, '') AS Placa,
       ISNULL(l.loc_nombre, '') AS NomTaller, a.art_codigo AS Codigo, d.dtp_cantsol AS Cantidad, a.art_nombre AS Articulo,
       ISNULL(e.emp_apellidos + ', ' + e.emp_nombres, '') AS Empsol
FROM dbo.PedidosTaller p
INNER JOIN dbo.DTPEDIDOSTALLER d ON d.dtp_ped_id = p.ped_id
INNER JOIN dbo.Articulos a ON a.art_id = d.dtp_art_id
LEFT JOIN dbo.Compras c ON c.oc_id = d.dtp_oc
LEFT JOIN dbo.Proveedores pr ON pr.prov_id = c.oc_prov_id
LEFT JOIN dbo.CCostos cc ON cc.cc_id = p.Ped_cc_id
LEFT JOIN dbo.v_CcostoCliCorp v ON v.ccclicorp_id = p.Ped_cc_id
LEFT JOIN dbo.T_Buses b ON b.bus_id = p.ped_bus_id
LEFT JOIN dbo.Locales l ON l.loc_id = p.ped_loc_id
LEFT JOIN dbo.T_EMPLEADOS e ON e.emp_id = p.ped_emp_id
GO

-- Pagos.
CREATE VIEW dbo.v_cuentaprov AS
SELECT c.ctaprov_tipocuenta AS TipoCuenta, ISNULL(b.ban_nombre, '') AS Banco, c.ctaprov_numcuenta AS NumCuenta,
       c.ctaprov_titular AS Titular, c.ctaprov_principal AS Principal, p.prov_doc AS Ruc
FROM dbo.CuentaProveedor c
INNER JOIN dbo.Proveedores p ON p.prov_id = c.ctaprov_prov_id
LEFT JOIN dbo.Bancos b ON b.ban_id = c.ctaprov_ban_id
GO

CREATE VIEW dbo.V_ProvisionPagos AS
SELECT pp.prov_id AS Id, pp.prov_fecha AS FechaProvision, pp.prov_fechavence AS FechaVcto,
       ISNULL(v.clicorp_nombre, '') AS Ccostos, ISNULL(b.bus_placa, '') AS Placa,
       pp.prov_tpmoneda AS Moneda, pp.prov_monto AS Monto, pp.prov_NroCuota AS NroCuotas,
       ISNULL(pr.prov_doc, '') AS NroRuc, ISNULL(pr.prov_nombre, '') AS Proveedor,
       ISNULL(cp.Banco, '') AS Banco, ISNULL(cp.NumCuenta, '') AS NroCuenta, ISNULL(cp.Titular, '') AS Titular,
       ISNULL(cp.TipoCuenta, '') AS TipoCuenta,
       ISNULL(c.Oc_Serie, '') AS Oc_Serie, ISNULL(c.oc_doccorrelativo, '') AS Correlativo,
       ISNULL(ce.clasegr_nombre, '') AS CEgreso, ISNULL(te.tpegr_nombre, '') AS TEgreso,
       ISNULL(pp.prov_concepto, '') AS Concepto, ISNULL(td.tipodoc_nombre, '') AS Documento, ISNULL(pp.prov_nrodoc, '') AS NroDoc,
       pp.prov_origen_id AS Origenid, pp.prov_estado AS Estado, pp.prov_estpago AS EstPago,
       CASE WHEN ISNULL(pp.prov_FormaPago, '') <> '' THEN pp.prov_FormaPago ELSE ISNULL(f.forma_nombre, '') END AS FormaPago,
       ISNULL(c.oc_observacion, '') AS MotivoOc, ISNULL(pe.ped_observacion, '') AS MotivoPed, ISNULL(c.oc_ped_id, 0) AS NroPed,
       ISNULL(pe.ped_tipopedido, ISNULL(c.oc_tipopedido, '')) AS TipoPedido,
       ISNULL(e.emp_apellidos + ', ' + e.emp_nombres, '') AS Solicitante,
       pe.ped_fecha AS FechaSolicita, c.oc_fechaautoriza AS FechaAutoriza
FROM dbo.ProvisionPagos pp
LEFT JOIN dbo.Proveedores pr ON pr.prov_id = pp.prov_prov_id
LEFT JOIN dbo.v_cuentaprov cp ON cp.Ruc = pr.prov_doc AND cp.Principal = 1
LEFT JOIN dbo.CLASEGRESO ce ON ce.clasegr_id = pp.prov_clasegr_id
LEFT JOIN dbo.TIPOEGRESO te ON te.tpegr_id = pp.prov_tipoegr_id
LEFT JOIN dbo.TIPODOCUMENTO td ON td.tipodoc_id = pp.prov_tpdoc_id
LEFT JOIN dbo.v_CcostoCliCorp v ON v.ccclicorp_id = pp.prov_cc_id
LEFT JOIN dbo.Compras c ON c.oc_id = pp.prov_origen_id
LEFT JOIN dbo.T_Buses b ON b.bus_id = c.oc_bus_id
LEFT JOIN dbo.FormaPago f ON f.forma_id = c.oc_forma_id
LEFT JOIN dbo.PedidosTaller pe ON pe.ped_id = c.oc_ped_id
LEFT JOIN dbo.T_EMPLEADOS e ON e.emp_id = pe.ped_emp_id
GO

CREATE VIEW dbo.V_ClienteSubContrata AS
SELECT s.subc_id, m.cli_RazonSocial AS clientemaster, s.subc_estado AS estado, s.subc_clisub_id AS clisub_id
FROM dbo.ClienteSubContrata s
INNER JOIN dbo.Cliente m ON m.cli_id = s.subc_climaster_id
GO

-- Gastos por unidad: salidas de almacen (cantidad x precio) y servicios comprados, en soles.
CREATE VIEW dbo.v_BusGastosUnion AS
SELECT i.inv_cc_id, b.bus_nro AS unidad, i.inv_fecha AS fecha, ISNULL(t.TipoInv_Nombre, '') AS TipoInventario,
       ISNULL(a.area_nombre, '') AS Area, CAST(i.inv_cantidad * i.inv_precio AS decimal(18,2)) AS [Monto Soles]
FROM dbo.Inventario i
INNER JOIN dbo.T_Buses b ON b.bus_id = i.inv_cc_id
LEFT JOIN dbo.TipoInventario t ON t.TipoInv_id = i.inv_tipoInv_id
LEFT JOIN dbo.OTArticulos o ON o.otart_id = i.inv_doc_id
LEFT JOIN dbo.AreasTaller a ON a.area_id = o.otart_area_id
WHERE i.inv_tipoInv_id = 2
UNION ALL
SELECT c.oc_bus_id, b.bus_nro, c.oc_fechacompra, 'Servicio', ISNULL(a.area_nombre, ''),
       CAST(CASE WHEN c.oc_tipomoneda LIKE 'DOLAR%' THEN c.oc_monto * ISNULL(c.OC_tc, 0) ELSE c.oc_monto END AS decimal(18,2))
FROM dbo.Compras c
INNER JOIN dbo.T_Buses b ON b.bus_id = c.oc_bus_id
LEFT JOIN dbo.AreasTaller a ON a.area_id = c.oc_area_id
WHERE c.oc_tipopedido = 'Servicio' AND c.oc_estado IN ('COMPRA', 'FACTURADO')
GO

-- Gasto mensual por unidad y año (columnas 4 a 15 = enero a diciembre; el año como texto, que se compara con
-- un año entre comillas). La fila del año en curso sin
-- unidad deja el combo de años con al menos un valor.
CREATE VIEW dbo.v_GastosMensualesxAñoBuses AS
SELECT g.inv_cc_id AS bus_id, g.unidad, CAST(YEAR(g.fecha) AS varchar(4)) AS año, SUM(g.[Monto Soles]) AS Total,
       SUM(CASE WHEN MONTH(g.fecha) = 1 THEN g.[Monto Soles] ELSE 0 END) AS Enero,
       SUM(CASE WHEN MONTH(g.fecha) = 2 THEN g.[Monto Soles] ELSE 0 END) AS Febrero,
       SUM(CASE WHEN MONTH(g.fecha) = 3 THEN g.[Monto Soles] ELSE 0 END) AS Marzo,
       SUM(CASE WHEN MONTH(g.fecha) = 4 THEN g.[Monto Soles] ELSE 0 END) AS Abril,
       SUM(CASE WHEN MONTH(g.fecha) = 5 THEN g.[Monto Soles] ELSE 0 END) AS Mayo,
       SUM(CASE WHEN MONTH(g.fecha) = 6 THEN g.[Monto Soles] ELSE 0 END) AS Junio,
       SUM(CASE WHEN MONTH(g.fecha) = 7 THEN g.[Monto Soles] ELSE 0 END) AS Julio,
       SUM(CASE WHEN MONTH(g.fecha) = 8 THEN g.[Monto Soles] ELSE 0 END) AS Agosto,
       SUM(CASE WHEN MONTH(g.fecha) = 9 THEN g.[Monto Soles] ELSE 0 END) AS Setiembre,
       SUM(CASE WHEN MONTH(g.fecha) = 10 THEN g.[Monto Soles] ELSE 0 END) AS Octubre,
       SUM(CASE WHEN MONTH(g.fecha) = 11 THEN g.[Monto Soles] ELSE 0 END) AS Noviembre,
       SUM(CASE WHEN MONTH(g.fecha) = 12 THEN g.[Monto Soles] ELSE 0 END) AS Diciembre
FROM dbo.v_BusGastosUnion g
WHERE g.fecha IS NOT NULL
GROUP BY g.inv_cc_id, g.unidad, CAST(YEAR(g.fecha) AS varchar(4))
UNION ALL
SELECT 0, '', CAST(YEAR(GETDATE()) AS varchar(4)), 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0
GO

-- Gasto anual por unidad y area (columnas 4 a 7 = Carroceria, Electrica, Mecanica, Pintura).
CREATE VIEW dbo.V_BusGastoAreaxAñoBuses AS
SELECT g.inv_cc_id AS bus_id, g.unidad, CAST(YEAR(g.fecha) AS varchar(4)) AS año, SUM(g.[Monto Soles]) AS Total,
       SUM(CASE WHEN g.Area = 'Carroceria' THEN g.[Monto Soles] ELSE 0 END) AS Carroceria,
       SUM(CASE WHEN g.Area = 'Electrica' THEN g.[Monto Soles] ELSE 0 END) AS Electrica,
       SUM(CASE WHEN g.Area = 'Mecanica' THEN g.[Monto Soles] ELSE 0 END) AS Mecanica,
       SUM(CASE WHEN g.Area = 'Pintura' THEN g.[Monto Soles] ELSE 0 END) AS Pintura
FROM dbo.v_BusGastosUnion g
WHERE g.fecha IS NOT NULL
GROUP BY g.inv_cc_id, g.unidad, CAST(YEAR(g.fecha) AS varchar(4))
GO
