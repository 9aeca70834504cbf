-- RaldeLin: datos iniciales de una instalacion nueva (primer usuario, sedes y listas que el codigo compara).

-- Sedes: talleres, almacenes y oficinas. Los ids 2, 5, 13, 30 y 31 estan fijos en el tablero de OTs.
INSERT INTO dbo.Locales (loc_id, loc_nombre, loc_TipoArea, loc_estado, Loc_login, loc_Vinculacion, Loc_Terminal, loc_Actividad) VALUES (1, 'Sistemas', 'Administracion', 'Activo', 'SI', 'RRHH', 'Lima', 'Administracion')
INSERT INTO dbo.Locales (loc_id, loc_nombre, loc_TipoArea, loc_estado, Loc_login, loc_Vinculacion, Loc_Terminal, loc_Actividad) VALUES (2, 'PLANNER', 'Administracion', 'Activo', 'SI', 'RRHH', 'Lima', 'Administracion')
INSERT INTO dbo.Locales (loc_id, loc_nombre, loc_TipoArea, loc_estado, Loc_login, loc_Vinculacion, Loc_Terminal, loc_Actividad) VALUES (3, 'Operaciones', 'Todos', 'Activo', 'SI', 'RRHH', 'Lima', 'Operaciones')
INSERT INTO dbo.Locales (loc_id, loc_nombre, loc_TipoArea, loc_estado, Loc_login, loc_Vinculacion, Loc_Terminal, loc_Actividad) VALUES (4, 'Logistica', 'Administracion', 'Activo', 'SI', 'RRHH', 'Lima', 'Administracion')
INSERT INTO dbo.Locales (loc_id, loc_nombre, loc_TipoArea, loc_estado, Loc_login, loc_Vinculacion, Loc_Terminal, loc_Actividad) VALUES (5, 'Taller-Lima', 'Taller', 'Activo', 'SI', 'LOGISTICA', 'Lima', 'Operaciones')
INSERT INTO dbo.Locales (loc_id, loc_nombre, loc_TipoArea, loc_estado, Loc_login, loc_Vinculacion, Loc_Terminal, loc_Actividad) VALUES (6, 'Administracion', 'Administracion', 'Activo', 'SI', 'RRHH', 'Lima', 'Administracion')
INSERT INTO dbo.Locales (loc_id, loc_nombre, loc_TipoArea, loc_estado, Loc_login, loc_Vinculacion, Loc_Terminal, loc_Actividad) VALUES (7, 'Gerencia', 'Administracion', 'Activo', 'SI', 'RRHH', 'Lima', 'Administracion')
INSERT INTO dbo.Locales (loc_id, loc_nombre, loc_TipoArea, loc_estado, Loc_login, loc_Vinculacion, Loc_Terminal, loc_Actividad) VALUES (8, 'Almacen-Lima', 'Almacen', 'Activo', 'SI', 'LOGISTICA', 'Lima', 'Logistica')
INSERT INTO dbo.Locales (loc_id, loc_nombre, loc_TipoArea, loc_estado, Loc_login, loc_Vinculacion, Loc_Terminal, loc_Actividad) VALUES (13, 'Taller-Lurin', 'Taller', 'Activo', 'SI', 'LOGISTICA', 'Lurin', 'Operaciones')
INSERT INTO dbo.Locales (loc_id, loc_nombre, loc_TipoArea, loc_estado, Loc_login, loc_Vinculacion, Loc_Terminal, loc_Actividad) VALUES (30, 'Almacen-Central', 'Almacen', 'Activo', 'SI', 'LOGISTICA', 'Lima', 'Logistica')
INSERT INTO dbo.Locales (loc_id, loc_nombre, loc_TipoArea, loc_estado, Loc_login, loc_Vinculacion, Loc_Terminal, loc_Actividad) VALUES (31, 'Taller-PtePiedra', 'Taller', 'Activo', 'SI', 'LOGISTICA', 'Puente Piedra', 'Operaciones')
GO

-- Primer usuario (nivel 10, sede Sistemas) y su empleado.
INSERT INTO dbo.T_EMPLEADOS (emp_id, emp_apellidos, emp_nombres, emp_estado, emp_local_id) VALUES (1, 'Administrador', 'Sistema', 'Activo', 1)
INSERT INTO dbo.T_Privempleado (emp_id, priv_usuario, priv_clave, priv_clave2, priv_local, priv_coperaciones, priv_nivel, priv_loc_id, priv_areaEmpresarial, priv_estado) VALUES (1, 'admin', 'Raldelin2026', 'Raldelin2026', 'Sistemas', 'Almacen-Lima', 10, 1, NULL, 'Activo')
GO

-- Estados de una OT (1 = estado de una OT nueva).
INSERT INTO dbo.ProcesosOT (proc_id, proc_Nombre) VALUES (1, 'OT Aperturada')
INSERT INTO dbo.ProcesosOT (proc_id, proc_Nombre) VALUES (2, 'OT En Proceso')
INSERT INTO dbo.ProcesosOT (proc_id, proc_Nombre) VALUES (3, 'OT Programada')
INSERT INTO dbo.ProcesosOT (proc_id, proc_Nombre) VALUES (4, 'OT Concluida')
INSERT INTO dbo.ProcesosOT (proc_id, proc_Nombre) VALUES (5, 'OT Anulada')
GO

-- Areas del taller: los ids 1 a 4 estan fijos en la solicitud de repuestos.
INSERT INTO dbo.AreasTaller (area_id, area_nombre) VALUES (1, 'Carroceria')
INSERT INTO dbo.AreasTaller (area_id, area_nombre) VALUES (2, 'Electrica')
INSERT INTO dbo.AreasTaller (area_id, area_nombre) VALUES (3, 'Mecanica')
INSERT INTO dbo.AreasTaller (area_id, area_nombre) VALUES (4, 'Pintura')
INSERT INTO dbo.AreasTaller (area_id, area_nombre) VALUES (5, 'Audio y Video')
INSERT INTO dbo.AreasTaller (area_id, area_nombre) VALUES (6, 'Aire Acondicionado')
INSERT INTO dbo.AreasTaller (area_id, area_nombre) VALUES (7, 'Sanitario')
GO

-- Tipos de mantenimiento y planes: 1, 2, 3 = M, C1, C2; 10 = inspeccion.
INSERT INTO dbo.TipoMantenimiento (tipoman_id, tipoman_nombre, tipoman_ncorto) VALUES (1, 'Preventivo', 'MP')
INSERT INTO dbo.TipoMantenimiento (tipoman_id, tipoman_nombre, tipoman_ncorto) VALUES (2, 'Correctivo', 'MC')
GO

INSERT INTO dbo.PlanMantenimiento (pm_id, pm_nombre, pm_estado, pm_prioridad) VALUES (1, 'M', 'Activo', 1)
INSERT INTO dbo.PlanMantenimiento (pm_id, pm_nombre, pm_estado, pm_prioridad) VALUES (2, 'C1', 'Activo', 2)
INSERT INTO dbo.PlanMantenimiento (pm_id, pm_nombre, pm_estado, pm_prioridad) VALUES (3, 'C2', 'Activo', 3)
INSERT INTO dbo.PlanMantenimiento (pm_id, pm_nombre, pm_estado, pm_prioridad) VALUES (4, 'MCP', 'Activo', 0)
INSERT INTO dbo.PlanMantenimiento (pm_id, pm_nombre, pm_estado, pm_prioridad) VALUES (10, 'INS', 'Activo', 0)
GO

-- Estados de una unidad.
INSERT INTO dbo.EstadoUnidad (estuni_nombre) VALUES ('OPERATIVO')
INSERT INTO dbo.EstadoUnidad (estuni_nombre) VALUES ('INOPERATIVO')
INSERT INTO dbo.EstadoUnidad (estuni_nombre) VALUES ('Inactivo')
GO

-- Almacen: tipos de movimiento, motivo de salida, documentos, formas de pago.
INSERT INTO dbo.TipoInventario (TipoInv_id, TipoInv_Nombre) VALUES (1, 'Compras')
INSERT INTO dbo.TipoInventario (TipoInv_id, TipoInv_Nombre) VALUES (2, 'Consumo')
GO

INSERT INTO dbo.MotivoSalidaArticulo (msal_id, msal_nombre) VALUES (1, 'Consumo')
GO

INSERT INTO dbo.TIPODOCUMENTO (tipodoc_id, tipodoc_nombre, tipodoc_nivelacceso, tipodoc_Codsunat, tipodoc_ncorto) VALUES (1, 'Factura', '1,2,3,4', '01', 'FAC')
INSERT INTO dbo.TIPODOCUMENTO (tipodoc_id, tipodoc_nombre, tipodoc_nivelacceso, tipodoc_Codsunat, tipodoc_ncorto) VALUES (2, 'Boleta', '1,2,3,4', '03', 'BOL')
INSERT INTO dbo.TIPODOCUMENTO (tipodoc_id, tipodoc_nombre, tipodoc_nivelacceso, tipodoc_Codsunat, tipodoc_ncorto) VALUES (3, 'Recibo', '1,2,3,4', '100', 'REC')
INSERT INTO dbo.TIPODOCUMENTO (tipodoc_id, tipodoc_nombre, tipodoc_nivelacceso, tipodoc_Codsunat, tipodoc_ncorto) VALUES (4, 'Guia Interna', '1', NULL, 'GI')
INSERT INTO dbo.TIPODOCUMENTO (tipodoc_id, tipodoc_nombre, tipodoc_nivelacceso, tipodoc_Codsunat, tipodoc_ncorto) VALUES (5, 'vale', '1', NULL, 'VAL')
GO

INSERT INTO dbo.FormaPago (forma_id, forma_nombre) VALUES (1, 'Contado')
INSERT INTO dbo.FormaPago (forma_id, forma_nombre) VALUES (2, 'Credito')
INSERT INTO dbo.FormaPago (forma_id, forma_nombre) VALUES (3, 'Letras')
GO

-- Centro de costo que el despacho y la compra buscan por nombre.
INSERT INTO dbo.CCostos (cc_id, cc_nombre, cc_estado) VALUES (1, 'ObteniaPasajes', 'Activo')
GO

-- Articulos: clase 1 (la que se envia siempre), herramientas, marca generica, familias.
INSERT INTO dbo.ClasesArt (clas_id, clas_nombre) VALUES (1, 'Repuesto')
INSERT INTO dbo.ClasesArt (clas_id, clas_nombre) VALUES (2, 'Herramienta')
GO

INSERT INTO dbo.Marcas (mar_nombre) VALUES ('Generico')
GO

INSERT INTO dbo.FamiliaArt (fam_id, fam_nombre, fam_clas_id, fam_destino, fam_tiposerv, fam_monto, fam_porcentaje) VALUES (1, 'Repuestos', 1, 'RD', NULL, 0, 0)
INSERT INTO dbo.FamiliaArt (fam_id, fam_nombre, fam_clas_id, fam_destino, fam_tiposerv, fam_monto, fam_porcentaje) VALUES (2, 'Servicios', 1, 'RD', NULL, 0, 0)
GO

-- Sistemas del bus (los nombres con que se comparan los planes por sistema).
INSERT INTO dbo.BusSistemas (sist_id, sist_nombre) VALUES (1, 'Sistema De Transmisión')
INSERT INTO dbo.BusSistemas (sist_id, sist_nombre) VALUES (2, 'Sist. Mant. de Motor')
INSERT INTO dbo.BusSistemas (sist_id, sist_nombre) VALUES (3, 'Sist. de Frenos')
INSERT INTO dbo.BusSistemas (sist_id, sist_nombre) VALUES (4, 'Sist. de Refrigeracion')
INSERT INTO dbo.BusSistemas (sist_id, sist_nombre) VALUES (5, 'Sist. de Aire')
INSERT INTO dbo.BusSistemas (sist_id, sist_nombre) VALUES (6, 'Sistema de Admision')
INSERT INTO dbo.BusSistemas (sist_id, sist_nombre) VALUES (7, 'Sistema Eléctrico')
INSERT INTO dbo.BusSistemas (sist_id, sist_nombre) VALUES (8, 'Sistema De Encendido')
INSERT INTO dbo.BusSistemas (sist_id, sist_nombre) VALUES (9, 'Sistema De Dirección')
INSERT INTO dbo.BusSistemas (sist_id, sist_nombre) VALUES (10, 'Sist. de Embrague')
INSERT INTO dbo.BusSistemas (sist_id, sist_nombre) VALUES (11, 'Otros Partes')
GO

INSERT INTO dbo.UnidadMedida (um_id, um_nombre) VALUES (1, 'UND')
GO

-- Llantas: 1 y 3 se pueden montar, 3 = nueva, 4 = montada.
INSERT INTO dbo.Condicionllanta (condi_id, condi_nombre) VALUES (1, 'Almacen')
INSERT INTO dbo.Condicionllanta (condi_id, condi_nombre) VALUES (2, 'Deshuso')
INSERT INTO dbo.Condicionllanta (condi_id, condi_nombre) VALUES (3, 'Nueva')
INSERT INTO dbo.Condicionllanta (condi_id, condi_nombre) VALUES (4, 'Montada')
GO

INSERT INTO dbo.PisoLlanta (piso_id, piso_nombre) VALUES (1, 'Direccional')
GO

-- Pagos: la tabla no puede quedar vacia (el siguiente id es max(prov_id)+1 sin ISNULL);
-- la fila 0 no esta AUTORIZADO ni CANCELADO y ningun listado la muestra.
INSERT INTO dbo.ProvisionPagos VALUES (0, '19000101', 0, '', 0, 0, 0, '', '19000101', 'SOLES', 0, 'Inactivo', 0, '', 'PENDIENTE', 1, '', '')
GO
