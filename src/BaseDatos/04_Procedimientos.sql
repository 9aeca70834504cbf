-- Procedimientos almacenados de RaldeLin (T-SQL para SQL Server).
-- Un CREATE PROCEDURE por lote, separados por GO. Se ejecuta despues de 01_Tablas, 02_Tipos_Funciones y 03_Vistas.

-- ===================== Ordenes de trabajo =====================

CREATE PROCEDURE sp_InsertarOrdenTrabajo
    @ot_fechaIngreso datetime,
    @ot_tipoMante int,
    @ot_bus_id int,
    @ot_emp_id int,
    @ot_emp_id2 int,
    @ot_Comentario nvarchar(500),
    @ot_Diagnostico nvarchar(max),
    @ot_usuario nvarchar(30),
    @ot_estado nvarchar(30),
    @ot_km float,
    @ot_loc_id int,
    @ot_inversion float,
    @NuevoID int OUTPUT
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO OrdenTrabajo (ot_fechaingreso, ot_tipoMante, ot_bus_id, ot_emp_id, ot_emp_id2, ot_Comentario,
        ot_diagnostico, ot_usuario, ot_estado, ot_km, ot_loc_id, ot_inversion)
    VALUES (@ot_fechaIngreso, @ot_tipoMante, @ot_bus_id, @ot_emp_id, @ot_emp_id2, @ot_Comentario,
        @ot_Diagnostico, @ot_usuario, @ot_estado, @ot_km, @ot_loc_id, @ot_inversion)
    SET @NuevoID = SCOPE_IDENTITY()
END
GO

-- Sin SET NOCOUNT ON: el llamador avisa cuando no se afecto ninguna fila.
CREATE PROCEDURE sp_ActualizarOrdenTrabajo
    @ot_id int,
    @ot_fechaIngreso datetime,
    @ot_loc_id int,
    @ot_tipoMante int,
    @ot_bus_id int,
    @ot_emp_id int,
    @ot_emp_id2 int,
    @ot_Comentario varchar(500),
    @ot_km int,
    @ot_estado varchar(30)
AS
BEGIN
    UPDATE OrdenTrabajo
    SET ot_fechaingreso = @ot_fechaIngreso,
        ot_loc_id = @ot_loc_id,
        ot_tipoMante = @ot_tipoMante,
        ot_bus_id = @ot_bus_id,
        ot_emp_id = @ot_emp_id,
        ot_emp_id2 = @ot_emp_id2,
        ot_Comentario = @ot_Comentario,
        ot_km = @ot_km,
        ot_estado = @ot_estado,
        ot_fechacierre = CASE WHEN @ot_estado = 'OT Concluida' THEN GETDATE() ELSE ot_fechacierre END
    WHERE ot_id = @ot_id
END
GO

CREATE PROCEDURE sp_ConsultarOT
    @FechaInicio nvarchar(20),
    @FechaFin nvarchar(20),
    @Taller nvarchar(60) = NULL,
    @Bus nvarchar(10) = NULL,
    @IncluirTodos bit = 1,
    @IncluirTodasUnidades bit = 1,
    @Estado nvarchar(30) = NULL,
    @IncluirEstado bit = 1
AS
BEGIN
    SET NOCOUNT ON
    SELECT NroOt, FechaIng, Bus, TipoMan AS tipoman, Comentario, Diagnostico, estado, EstadoBus, taller AS Taller
    FROM V_OT
    WHERE FechaIng >= CONVERT(datetime, @FechaInicio, 112)
      AND FechaIng < DATEADD(day, 1, CONVERT(datetime, @FechaFin, 112))
      AND (@IncluirTodos = 1 OR Taller = @Taller)
      AND (@IncluirTodasUnidades = 1 OR Bus = @Bus)
      AND (@IncluirEstado = 1 OR estado = @Estado)
    ORDER BY NroOt
END
GO

CREATE PROCEDURE spAlerta_insert
    @ot_id int,
    @bus_id int,
    @tipoman_id int
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO Alertas (alert_otid, alert_bus_id, alert_tipoman_id)
    VALUES (@ot_id, @bus_id, @tipoman_id)
END
GO

CREATE PROCEDURE spDetAlerta_Insert
    @alert_id int,
    @pm_id int,
    @fecha date,
    @km int
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO DetAlerta (detal_alert_id, detal_pm_id, detal_fecha, detal_km)
    VALUES (@alert_id, @pm_id, @fecha, @km)
END
GO

-- Crea las filas del monitor que le falten al bus y reinicia su semaforo.
CREATE PROCEDURE spMMante_insert
    @bus_id int
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO MonitorMante (mmant_bus_id, mmant_pm_id, mmant_sem_id, mmant_km)
    SELECT @bus_id, p.pm_id, 1, 0
    FROM PlanMantenimiento p
    WHERE NOT EXISTS (SELECT 1 FROM MonitorMante m WHERE m.mmant_bus_id = @bus_id AND m.mmant_pm_id = p.pm_id)
    UPDATE MonitorMante SET mmant_sem_id = 1 WHERE mmant_bus_id = @bus_id
END
GO

CREATE PROCEDURE spOTActividad_insert
    @ot_id int,
    @pm_id int,
    @concepto_id int,
    @sem_id tinyint,
    @fecha_inicio date,
    @fecha_termino date,
    @observacion varchar(200),
    @estado varchar(20),
    @otro varchar(50)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO OTActividades (act_ot_id, act_pm_id, act_concepto_id, act_sem_id, act_fechainicio, act_fechatermino,
        act_observacion, act_estado, act_estadotiempo, act_tiempoEjec)
    VALUES (@ot_id, @pm_id, @concepto_id, @sem_id, @fecha_inicio, @fecha_termino,
        @observacion, @estado, 'SinInicio', 0)
END
GO

CREATE PROCEDURE spSolRepuestos_insert
    @ot_id int,
    @art_id int,
    @area_id int,
    @emp_id int,
    @cantidad decimal(12,3)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO OTSOLRPTOS (sol_ot_id, sol_art_id, sol_area_id, sol_emp_id, sol_cantidad, sol_fecha,
        sol_estado, sol_estadocompra, sol_cantidad_entregada)
    VALUES (@ot_id, @art_id, @area_id, @emp_id, @cantidad, GETDATE(), 'NUEVO', 'PREPEDIDO', 0)
END
GO

CREATE PROCEDURE spActualizarEstadoPedidoTodos
    @sol_id int,
    @estado varchar(30)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE OTSOLRPTOS SET sol_estado = @estado WHERE sol_id = @sol_id
END
GO

CREATE PROCEDURE spOTpedidosporEntregar
    @bus_id int
AS
BEGIN
    SET NOCOUNT ON
    SELECT o.ot_id AS NroOt, o.ot_fechaingreso AS FechaIng, o.ot_estado AS Estado,
        CAST(COUNT(s.sol_id) AS int) AS Pedidos
    FROM OrdenTrabajo o
    INNER JOIN OTSOLRPTOS s ON s.sol_ot_id = o.ot_id
    WHERE o.ot_bus_id = @bus_id
      AND o.ot_estado <> 'OT Concluida' AND o.ot_estado <> 'OT Anulada'
      AND s.sol_estado <> 'ENTREGADO'
    GROUP BY o.ot_id, o.ot_fechaingreso, o.ot_estado
    ORDER BY o.ot_id
END
GO

CREATE PROCEDURE spTalleres
AS
BEGIN
    SET NOCOUNT ON
    SELECT loc_id, loc_nombre AS Taller
    FROM Locales
    WHERE loc_TipoArea = 'Taller' AND loc_estado = 'Activo'
    ORDER BY loc_nombre
END
GO

CREATE PROCEDURE spAlmacenes
AS
BEGIN
    SET NOCOUNT ON
    SELECT loc_nombre AS Almacen, loc_id
    FROM Locales
    WHERE loc_TipoArea LIKE 'Almacen%' AND loc_estado = 'Activo'
    ORDER BY loc_nombre
END
GO

-- Cuatro resultados leidos por posicion: OTs, actividades, servicios externos y repuestos cambiados.
CREATE PROCEDURE spHistoricoBus
    @fecha varchar(8),
    @placa varchar(10)
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @desde datetime
    SET @desde = CONVERT(datetime, @fecha, 112)

    SELECT FechaIng, Placa, Modelo, Taller, Comentario
    FROM V_OT
    WHERE Placa = @placa AND FechaIng >= @desde
    ORDER BY FechaIng

    SELECT FechaOT, Placa, OT, TipoPlan, Actividad
    FROM V_OTActividades
    WHERE Placa = @placa AND FechaOT >= @desde
    ORDER BY FechaOT, OT

    SELECT Fechasol, Placa, NroPedido, Proveedor, Observacion
    FROM V_Compras
    WHERE Placa = @placa AND TPedido = 'Servicio' AND Fechasol >= @desde
    ORDER BY Fechasol

    SELECT Fecha, placa, Repuestos, Cant
    FROM V_OTBusArticulos
    WHERE placa = @placa AND Fecha >= @desde
    ORDER BY Fecha
END
GO

-- ===================== Compras =====================

-- @oc_id 0 crea la OC; otro valor la modifica. Devuelve el oc_id.
CREATE PROCEDURE spCompras_insertOC
    @oc_id int,
    @tipo_pedido varchar(20),
    @cc_id int,
    @bus_id int,
    @area_id int,
    @alm_id int,
    @fecha datetime,
    @fecha2 varchar(20),
    @tipo int,
    @prov_id int,
    @nrocotiza varchar(30),
    @tipomoneda varchar(10),
    @forma_id int,
    @igv tinyint,
    @monto decimal(18,2),
    @observacion varchar(500),
    @estado varchar(20),
    @orden int,
    @us_id int,
    @pm_id int
AS
BEGIN
    SET NOCOUNT ON
    IF @oc_id = 0
    BEGIN
        INSERT INTO Compras (oc_tipopedido, oc_Cc_id, oc_bus_id, oc_area_id, Oc_locAlm_id, oc_fechasol, oc_tipo,
            oc_prov_id, oc_nrocotiza, oc_tipomoneda, oc_forma_id, oc_igv, oc_monto, oc_observacion, oc_estado,
            oc_orden, oc_us_id, oc_pm_id, oc_ped_id)
        VALUES (@tipo_pedido, @cc_id, @bus_id, @area_id, @alm_id, @fecha, @tipo,
            @prov_id, @nrocotiza, @tipomoneda, @forma_id, @igv, @monto, @observacion, UPPER(@estado),
            @orden, @us_id, @pm_id, 0)
        SET @oc_id = SCOPE_IDENTITY()
        UPDATE Compras SET OC_CORRELATIVO = @oc_id WHERE oc_id = @oc_id
    END
    ELSE
    BEGIN
        UPDATE Compras
        SET oc_tipopedido = @tipo_pedido, oc_Cc_id = @cc_id, oc_bus_id = @bus_id, oc_area_id = @area_id,
            Oc_locAlm_id = @alm_id, oc_fechasol = @fecha, oc_tipo = @tipo, oc_prov_id = @prov_id,
            oc_nrocotiza = @nrocotiza, oc_tipomoneda = @tipomoneda, oc_forma_id = @forma_id, oc_igv = @igv,
            oc_monto = @monto, oc_observacion = @observacion, oc_estado = UPPER(@estado), oc_orden = @orden,
            oc_us_id = @us_id, oc_pm_id = @pm_id
        WHERE oc_id = @oc_id
    END
    SELECT @oc_id
END
GO

CREATE PROCEDURE spDTCompras_insert
    @oc_id int,
    @art_id int,
    @vers_id int,
    @precio decimal(18,4),
    @cantsol decimal(12,3),
    @cantcomp decimal(12,3),
    @oc_id2 int,
    @detitem int
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO DetalleCompra (dtc_oc_id, dtc_art_id, dtc_vers_id, dtc_Precio, dtc_cantsol, dtc_cantcomp, dtc_detitem)
    VALUES (@oc_id, @art_id, @vers_id, @precio, @cantsol, @cantcomp, @detitem)
    UPDATE Compras SET oc_monto = (SELECT SUM(dtc_Precio * dtc_cantsol) FROM DetalleCompra WHERE dtc_oc_id = @oc_id)
    WHERE oc_id = @oc_id
END
GO

-- Marca las lineas de la OC como registradas (el primer argumento llega siempre como -1).
CREATE PROCEDURE spDtPDtC_update
    @dtp_id int,
    @oc_id int,
    @estado varchar(20)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE DTPEDIDOSTALLER SET dtp_estado = @estado WHERE dtp_id = @dtp_id AND dtp_oc = @oc_id
END
GO

CREATE PROCEDURE spRegistra_Factura
    @oc_id int,
    @fecha datetime,
    @guia varchar(30),
    @nrocotiza varchar(30),
    @tipodoc_id int,
    @serie varchar(10),
    @correlativo varchar(20),
    @tc decimal(9,4),
    @observacion varchar(500),
    @fechacompra datetime
AS
BEGIN
    SET NOCOUNT ON
    UPDATE Compras
    SET oc_fechacompra = @fechacompra, oc_guia = @guia, oc_nrocotiza = @nrocotiza, oc_tipodoc_id = @tipodoc_id,
        oc_docserie = @serie, oc_doccorrelativo = @correlativo, OC_tc = @tc, oc_observacion = @observacion,
        oc_estado = 'COMPRA'
    WHERE oc_id = @oc_id
END
GO

CREATE PROCEDURE SpDTCompra
    @oc_id int
AS
BEGIN
    SET NOCOUNT ON
    SELECT art_id, Articulo, cantsol, Precio, DetItem, estadodetalle, NroOC, ImporteSol
    FROM V_DTCompras
    WHERE NroOC = @oc_id
END
GO

CREATE PROCEDURE spVerOCRecibidas
    @fechaini datetime,
    @fechafin datetime
AS
BEGIN
    SET NOCOUNT ON
    SELECT oc_id, Fechasol, Proveedor, CCostos, AreaTaller, Unidad, Monto, locAlmacen, Estado, Tipomoneda,
        FormaPago, Observacion, NroCotiza, CorrelativoOC, FechaCompra, TipoDocumento, DocSerie, Correlativo
    FROM V_Compras
    WHERE Estado = 'COMPRA' AND FechaCompra >= @fechaini AND FechaCompra < DATEADD(day, 1, @fechafin)
    ORDER BY FechaCompra DESC
END
GO

CREATE PROCEDURE spReporteOCMesDetalle
    @fecha1 date,
    @fecha2 date,
    @prov_id int = NULL,
    @estado varchar(20) = NULL
AS
BEGIN
    SET NOCOUNT ON
    SELECT c.oc_id AS NroOC, c.CorrelativoOC, c.Fechasol, c.Proveedor, c.Unidad, d.Articulo,
        d.cantsol AS Cantidad, c.Tipomoneda, d.Precio, d.ImporteSol AS Importe, c.Estado, c.CCostos
    FROM V_Compras c
    INNER JOIN V_DTCompras d ON d.NroOC = c.oc_id
    INNER JOIN Compras o ON o.oc_id = c.oc_id
    WHERE c.Fechasol >= @fecha1 AND c.Fechasol < DATEADD(day, 1, @fecha2)
      AND (@prov_id IS NULL OR o.oc_prov_id = @prov_id)
      AND (@estado IS NULL OR c.Estado = @estado)
    ORDER BY c.oc_id
END
GO

-- Pedidos a la espera de compra.
CREATE PROCEDURE VerPedidosCompra
AS
BEGIN
    SET NOCOUNT ON
    SELECT sol_id, art_id, OT, Unidad, Repuesto, FechaSol, CantSol, EstadoSol, emp_id, area_id, Empleado,
        AreaTaller, EstadoCompra,
        CAST(ISNULL((SELECT TOP 1 i.inv_precio FROM Inventario i WHERE i.inv_art_id = v.art_id ORDER BY i.inv_fecha DESC), 0) * CantSol AS decimal(18,2)) AS Monto
    FROM V_OTSolRptos v
    WHERE (EstadoSol LIKE 'Autorizado%' AND EstadoCompra = 'PEDIDO_EN_COMPRA')
       OR (EstadoCompra = 'PREPEDIDO' AND FamiliaArt = 'Servicios' AND EstadoSol LIKE 'Autorizado%')
    ORDER BY sol_id
END
GO

-- Texto con los articulos de una OC.
CREATE PROCEDURE spcadena_articulos
    @origen_id int
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @texto varchar(4000)
    SET @texto = ''
    SELECT @texto = @texto + CASE WHEN @texto = '' THEN '' ELSE ', ' END + Articulo
    FROM V_DTCompras
    WHERE NroOC = @origen_id
    SELECT @texto
END
GO

CREATE PROCEDURE spOCAprobadas
AS
BEGIN
    SET NOCOUNT ON
    SELECT oc_id AS OC_ID, CAST(oc_id AS varchar) + ' - ' + Proveedor AS Descripcion
    FROM V_Compras
    WHERE Estado = 'OC-AUTORIZADO' OR Estado = 'AUTORIZADO'
    ORDER BY oc_id
END
GO

CREATE PROCEDURE SpOCDetallexRecepcionar
    @oc_id int
AS
BEGIN
    SET NOCOUNT ON
    SELECT d.dtc_id, d.dtc_art_id AS Art_id, ISNULL(d.dtc_vers_id, 0) AS Vers_id, a.art_nombre AS Articulo,
        d.dtc_cantcomp AS CantOC,
        ISNULL((SELECT SUM(r.ocrd_cantrecibida) FROM OCRecepcionDetalle r WHERE r.ocrd_dtc_id = d.dtc_id), 0) AS CantRecibida,
        d.dtc_cantcomp - ISNULL((SELECT SUM(r.ocrd_cantrecibida) FROM OCRecepcionDetalle r WHERE r.ocrd_dtc_id = d.dtc_id), 0) AS CantPendiente,
        d.dtc_Precio AS Precio, ISNULL(d.dtc_detitem, 0) AS SolItem
    FROM DetalleCompra d
    INNER JOIN Articulos a ON a.art_id = d.dtc_art_id
    WHERE d.dtc_oc_id = @oc_id
    ORDER BY d.dtc_id
END
GO

CREATE PROCEDURE spGuardar_OCRecepcion
    @OCR_OC_ID int,
    @OCR_Fecha date,
    @OCR_Notaventa int,
    @OCR_Doc_Serie varchar(4),
    @OCR_Doc_Numero varchar(8),
    @OCR_Observacion varchar(200),
    @OCR_AlmacenID int,
    @OCR_UsuarioID int,
    @Detalle dbo.OCRecepcionDetalleType READONLY
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @ocr_id int
    INSERT INTO OCRecepcion (ocr_oc_id, ocr_fecha, ocr_notaventa, ocr_doc_serie, ocr_doc_numero, ocr_observacion,
        ocr_alm_id, ocr_us_id, ocr_procesado)
    VALUES (@OCR_OC_ID, @OCR_Fecha, @OCR_Notaventa, @OCR_Doc_Serie, @OCR_Doc_Numero, @OCR_Observacion,
        @OCR_AlmacenID, @OCR_UsuarioID, 0)
    SET @ocr_id = SCOPE_IDENTITY()
    INSERT INTO OCRecepcionDetalle (ocrd_ocr_id, ocrd_art_id, ocrd_vers_id, ocrd_cantrecibida,
        ocrd_precio, ocrd_dtc_id, ocrd_solitem)
    SELECT @ocr_id, OCRDet_Art_ID, OCRDet_ArtVers_id, OCRDet_CantRecibida, OCRDet_Precio, OCRDet_dtc_id, OCRDet_SolItem
    FROM @Detalle
    SELECT @ocr_id
END
GO

CREATE PROCEDURE spListarRecepciones_OC
    @fechaini datetime,
    @fechafin datetime,
    @AlmacenNombre nvarchar(60)
AS
BEGIN
    SET NOCOUNT ON
    SELECT r.ocr_id AS OCR_id, r.ocr_oc_id AS OC_ID,
        CASE WHEN c.TPedido = 'Servicio' THEN 'SERVICIO' ELSE 'COMPRA' END AS TipoOC,
        r.ocr_fecha AS FechaRecepcion, c.Proveedor, l.loc_nombre AS Almacen,
        r.ocr_doc_serie AS Serie, r.ocr_doc_numero AS Numero, r.ocr_observacion AS Observacion,
        CASE WHEN r.ocr_procesado = 1 THEN 'Procesado' ELSE 'Pendiente' END AS EstadoRecepcion
    FROM OCRecepcion r
    INNER JOIN V_Compras c ON c.oc_id = r.ocr_oc_id
    INNER JOIN Locales l ON l.loc_id = r.ocr_alm_id
    WHERE r.ocr_fecha >= @fechaini AND r.ocr_fecha < DATEADD(day, 1, @fechafin)
      AND l.loc_nombre = @AlmacenNombre
    ORDER BY r.ocr_id
END
GO

CREATE PROCEDURE spVerArticulosOCR
    @OCR_id bigint
AS
BEGIN
    SET NOCOUNT ON
    SELECT d.ocrd_id AS DetID, a.art_codigo AS Codigo, a.art_nombre AS Articulo_Repuesto,
        d.ocrd_cantrecibida AS CantRecibida, d.ocrd_precio AS Precio
    FROM OCRecepcionDetalle d
    INNER JOIN Articulos a ON a.art_id = d.ocrd_art_id
    WHERE d.ocrd_ocr_id = @OCR_id
    ORDER BY d.ocrd_id
END
GO

-- Sin SET NOCOUNT ON: el llamador avisa cuando no se afecto ninguna fila. Termina con el INSERT.
CREATE PROCEDURE spInventarioOCR_Insert
    @ocr_id bigint,
    @oc_id int,
    @fechaRecepcion datetime,
    @usuario_id int
AS
BEGIN
    DECLARE @inv_id int
    DECLARE @cc_id int
    DECLARE @alm_id int
    SELECT @inv_id = ISNULL(MAX(inv_id), 0) FROM Inventario
    SELECT @cc_id = ISNULL(oc_Cc_id, 0) FROM Compras WHERE oc_id = @oc_id
    SELECT @alm_id = ocr_alm_id FROM OCRecepcion WHERE ocr_id = @ocr_id
    INSERT INTO ArticuloAlmacen (ArtAlm_Art_id, ArtAlm_Alm_id, ArtAlm_stock)
    SELECT DISTINCT d.ocrd_art_id, @alm_id, 0
    FROM OCRecepcionDetalle d
    WHERE d.ocrd_ocr_id = @ocr_id
      AND NOT EXISTS (SELECT 1 FROM ArticuloAlmacen a WHERE a.ArtAlm_Art_id = d.ocrd_art_id AND a.ArtAlm_Alm_id = @alm_id)
    UPDATE ArticuloAlmacen
    SET ArtAlm_stock = ArtAlm_stock + ISNULL((SELECT SUM(d.ocrd_cantrecibida) FROM OCRecepcionDetalle d
        WHERE d.ocrd_ocr_id = @ocr_id AND d.ocrd_art_id = ArticuloAlmacen.ArtAlm_Art_id), 0)
    WHERE ArtAlm_Alm_id = @alm_id
    INSERT INTO Inventario
    SELECT @inv_id + d.ocrd_id, @alm_id, @oc_id, @fechaRecepcion, 1, d.ocrd_art_id, d.ocrd_cantrecibida,
        d.ocrd_precio, 1, @cc_id
    FROM OCRecepcionDetalle d
    WHERE d.ocrd_ocr_id = @ocr_id
END
GO

-- ===================== Almacen =====================

-- Llamado con 9 argumentos (10 a 13 quedan con su valor por defecto). Inventario guarda solo sus 10 columnas.
CREATE PROCEDURE spInventario_insert
    @alm_id int,
    @codmov int,
    @fecha date,
    @tipoinv_id int,
    @art_id int,
    @cantidad decimal(12,3),
    @precio decimal(18,4),
    @area_id int,
    @cc_id int,
    @tipo char(1) = 'S',
    @km varchar(10) = '0',
    @us_id int = 0,
    @serie varchar(30) = ''
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @inv_id int
    SELECT @inv_id = ISNULL(MAX(inv_id), 0) + 1 FROM Inventario
    INSERT INTO Inventario VALUES (@inv_id, @alm_id, @codmov, @fecha, @tipoinv_id, @art_id, @cantidad, @precio, 1, @cc_id)
    IF @tipoinv_id = 2
        UPDATE ArticuloAlmacen SET ArtAlm_stock = ArtAlm_stock - @cantidad
        WHERE ArtAlm_Art_id = @art_id AND ArtAlm_Alm_id = @alm_id
END
GO

-- Una linea de despacho (tipo 2) borrada devuelve al stock lo que spInventario_insert desconto.
CREATE TRIGGER trInventario_delete ON Inventario AFTER DELETE
AS
BEGIN
    SET NOCOUNT ON
    UPDATE ArticuloAlmacen
    SET ArtAlm_stock = ArtAlm_stock + ISNULL((SELECT SUM(d.inv_cantidad) FROM deleted d WHERE d.inv_tipoInv_id = 2
        AND d.inv_art_id = ArticuloAlmacen.ArtAlm_Art_id AND d.inv_alm_id = ArticuloAlmacen.ArtAlm_Alm_id), 0)
    WHERE ArtAlm_Art_id IN (SELECT inv_art_id FROM deleted WHERE inv_tipoInv_id = 2)
END
GO

-- Lineas de despacho (tipo 2) de una guia.
CREATE PROCEDURE spDocSalidaRepuestos
    @otart_id int,
    @almacen varchar(60)
AS
BEGIN
    SET NOCOUNT ON
    SELECT i.inv_id, a.art_codigo AS Codigo, a.art_nombre AS Articulo, i.inv_cantidad AS Cantidad,
        i.inv_precio AS Precio, i.inv_cantidad * i.inv_precio AS Importe
    FROM Inventario i
    INNER JOIN Articulos a ON a.art_id = i.inv_art_id
    WHERE i.inv_tipoInv_id = 2 AND i.inv_doc_id = @otart_id
    ORDER BY i.inv_id
END
GO

-- Guia de despacho: @otart_id 0 la crea (max+1), otro valor la modifica. Devuelve el otart_id.
CREATE PROCEDURE spOtArticulospeed_insert
    @otart_id int,
    @fecha date,
    @ot_id int,
    @alm_id int,
    @resp_id int,
    @us_id int,
    @observacion varchar(200)
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @motivo int
    DECLARE @cc_id int
    IF @otart_id = 0
    BEGIN
        SELECT @otart_id = ISNULL(MAX(otart_id), 0) + 1 FROM OTArticulos
        SELECT @motivo = msal_id FROM MotivoSalidaArticulo WHERE msal_nombre = 'Consumo'
        SELECT @cc_id = cc_id FROM CCostos WHERE cc_nombre = 'ObteniaPasajes'
        INSERT INTO OTArticulos (otart_id, otart_fecha, otart_motivo_id, otart_tipodoc_id, otart_numdoc, otart_ot_id,
            otart_cc_id, otart_almO_id, otart_almD_id, otart_resp_id, otart_monto, otart_us_id, otart_estado,
            otart_area_id, otart_observacion)
        VALUES (@otart_id, @fecha, ISNULL(@motivo, 0), 4, @otart_id, @ot_id, ISNULL(@cc_id, 0), @alm_id, @alm_id,
            @resp_id, 0, @us_id, 'ENTREGADO', 0, @observacion)
    END
    ELSE
        UPDATE OTArticulos
        SET otart_fecha = @fecha, otart_ot_id = @ot_id, otart_almO_id = @alm_id, otart_almD_id = @alm_id,
            otart_resp_id = @resp_id, otart_us_id = @us_id, otart_observacion = @observacion
        WHERE otart_id = @otart_id
    SELECT @otart_id
END
GO

CREATE PROCEDURE spArtAlm_insert
    @art_id int,
    @alm_id int
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO ArticuloAlmacen (ArtAlm_Art_id, ArtAlm_Alm_id, ArtAlm_stock)
    VALUES (@art_id, @alm_id, 0)
    SELECT CAST(SCOPE_IDENTITY() AS int)
END
GO

CREATE PROCEDURE spArtAlm_update
    @artalm_id int,
    @cantidad decimal(12,3)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE ArticuloAlmacen SET ArtAlm_stock = ArtAlm_stock + @cantidad WHERE ArtAlm_id = @artalm_id
END
GO

-- Saldo inicial de un articulo en un almacen: stock en ArticuloAlmacen, precio en SaldoArticulo.
CREATE PROCEDURE spSaldoInicial
    @loc_id int,
    @art_id int,
    @cantidad decimal(12,3),
    @precio decimal(18,4)
AS
BEGIN
    SET NOCOUNT ON
    IF EXISTS (SELECT 1 FROM ArticuloAlmacen WHERE ArtAlm_Art_id = @art_id AND ArtAlm_Alm_id = @loc_id)
        UPDATE ArticuloAlmacen SET ArtAlm_stock = @cantidad WHERE ArtAlm_Art_id = @art_id AND ArtAlm_Alm_id = @loc_id
    ELSE
        INSERT INTO ArticuloAlmacen (ArtAlm_Art_id, ArtAlm_Alm_id, ArtAlm_stock) VALUES (@art_id, @loc_id, @cantidad)
    IF EXISTS (SELECT 1 FROM SaldoArticulo WHERE sald_alm_id = @loc_id AND sald_art_id = @art_id)
        UPDATE SaldoArticulo SET sald_cantidad = @cantidad, sald_precio = @precio WHERE sald_alm_id = @loc_id AND sald_art_id = @art_id
    ELSE
        INSERT INTO SaldoArticulo (sald_alm_id, sald_art_id, sald_cantidad, sald_precio) VALUES (@loc_id, @art_id, @cantidad, @precio)
END
GO

-- Existencias de un articulo por almacen; 'SinSaldo' mientras no tenga saldo inicial.
CREATE PROCEDURE spSaldosxAlmacen_art
    @art_id int
AS
BEGIN
    SET NOCOUNT ON
    SELECT l.loc_id, l.loc_nombre AS Almacen, CAST(ISNULL(aa.ArtAlm_stock, 0) AS decimal(12,3)) AS Stock,
        CAST(ISNULL(s.sald_precio, 0) AS decimal(18,4)) AS Precio,
        CASE WHEN s.sald_art_id IS NULL AND ISNULL(aa.ArtAlm_stock, 0) = 0 THEN 'SinSaldo' ELSE 'ConSaldo' END AS Saldo_status
    FROM Locales l
    LEFT JOIN ArticuloAlmacen aa ON aa.ArtAlm_Alm_id = l.loc_id AND aa.ArtAlm_Art_id = @art_id
    LEFT JOIN SaldoArticulo s ON s.sald_alm_id = l.loc_id AND s.sald_art_id = @art_id
    WHERE l.loc_TipoArea = 'Almacen' AND l.loc_estado = 'Activo'
    ORDER BY l.loc_nombre
END
GO

CREATE PROCEDURE sp_InventarioRepuestos
    @loc_id int,
    @articulo varchar(240) = NULL
AS
BEGIN
    SET NOCOUNT ON
    SELECT a.art_id, a.art_codigo AS Codigo, a.art_nombre AS Articulo, aa.ArtAlm_stock AS Stock,
        l.loc_nombre AS Almacen
    FROM ArticuloAlmacen aa
    INNER JOIN Articulos a ON a.art_id = aa.ArtAlm_Art_id
    INNER JOIN Locales l ON l.loc_id = aa.ArtAlm_Alm_id
    WHERE aa.ArtAlm_Alm_id = @loc_id AND (@articulo IS NULL OR a.art_nombre = @articulo)
    ORDER BY a.art_nombre
END
GO

CREATE PROCEDURE spConsultarArticulos
    @Estado nvarchar(10) = NULL,
    @Familia nvarchar(60) = NULL,
    @Sistema nvarchar(60) = NULL,
    @Articulo nvarchar(240) = NULL
AS
BEGIN
    SET NOCOUNT ON
    SELECT art_id, Codigo, Articulo, Familia, Marca, Sistema, UMedida, Stock, stockmin, PrecioCompra, Estado
    FROM V_Articulos
    WHERE (@Estado IS NULL OR Estado = @Estado)
      AND (@Familia IS NULL OR Familia = @Familia)
      AND (@Sistema IS NULL OR Sistema = @Sistema)
      AND (@Articulo IS NULL OR Articulo LIKE '%' + @Articulo + '%')
    ORDER BY Articulo
END
GO

CREATE PROCEDURE spFamiliaArt
AS
BEGIN
    SET NOCOUNT ON
    SELECT fam_id AS FamiliaID, fam_nombre AS NombreFamilia
    FROM FamiliaArt
    ORDER BY fam_nombre
END
GO

CREATE PROCEDURE spSistemasBus
AS
BEGIN
    SET NOCOUNT ON
    SELECT sist_id AS SistemaID, sist_nombre AS NombreSistema
    FROM BusSistemas
    ORDER BY sist_nombre
END
GO

-- ===================== Articulos =====================

CREATE PROCEDURE spArticulo_insert
    @codigo varchar(30),
    @nombre varchar(240),
    @fam_id int,
    @mar_id int,
    @clas_id int,
    @um_id int,
    @precio decimal(18,4),
    @stockmin decimal(12,3),
    @stock decimal(12,3),
    @estad_id int,
    @fecvcto int,
    @kmvcto int,
    @estado varchar(10),
    @sist_id int,
    @alias1 varchar(60),
    @alias2 varchar(60)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO Articulos (art_codigo, art_nombre, art_fam_id, art_mar_id, art_clas_id, art_um_id, art_precio,
        art_stockmin, art_stock, art_estad_id, art_fecvcto, art_kmvcto, art_estado, art_sist_id, art_alias1, art_alias2)
    VALUES (@codigo, @nombre, @fam_id, @mar_id, @clas_id, @um_id, @precio,
        @stockmin, @stock, @estad_id, @fecvcto, @kmvcto, @estado, @sist_id, @alias1, @alias2)
    SELECT CAST(SCOPE_IDENTITY() AS int)
END
GO

CREATE PROCEDURE spArticulo_update
    @art_id int,
    @codigo varchar(30),
    @nombre varchar(240),
    @fam_id int,
    @mar_id int,
    @clas_id int,
    @um_id int,
    @stockmin decimal(12,3),
    @estad_id int,
    @fecvcto int,
    @kmvcto int,
    @estado varchar(10),
    @sist_id int,
    @alias1 varchar(60),
    @alias2 varchar(60)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE Articulos
    SET art_codigo = @codigo, art_nombre = @nombre, art_fam_id = @fam_id, art_mar_id = @mar_id, art_clas_id = @clas_id,
        art_um_id = @um_id, art_stockmin = @stockmin, art_estad_id = @estad_id, art_fecvcto = @fecvcto,
        art_kmvcto = @kmvcto, art_estado = @estado, art_sist_id = @sist_id, art_alias1 = @alias1, art_alias2 = @alias2
    WHERE art_id = @art_id
END
GO

CREATE PROCEDURE spVersionArticulo_insert
    @vers_id int,
    @art_id int,
    @nombre varchar(240),
    @cantidad decimal(12,3),
    @mar_id int
AS
BEGIN
    SET NOCOUNT ON
    IF @vers_id = 0
        INSERT INTO VersionArticulo (vers_art_id, vers_nombre, vers_canti, vers_mar_id)
        VALUES (@art_id, @nombre, @cantidad, @mar_id)
    ELSE
        UPDATE VersionArticulo
        SET vers_art_id = @art_id, vers_nombre = @nombre, vers_canti = @cantidad, vers_mar_id = @mar_id
        WHERE vers_id = @vers_id
END
GO

CREATE PROCEDURE spMarcas_insert
    @nombre varchar(60)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO Marcas (mar_nombre) VALUES (@nombre)
END
GO

CREATE PROCEDURE spFamilia_insert
    @fam_id int,
    @nombre varchar(60),
    @clas_id int,
    @destino char(2)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO FamiliaArt (fam_id, fam_nombre, fam_clas_id, fam_destino) VALUES (@fam_id, @nombre, @clas_id, @destino)
END
GO

CREATE PROCEDURE spFamilia_update
    @fam_id int,
    @nombre varchar(60),
    @clas_id int,
    @destino char(2)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE FamiliaArt SET fam_nombre = @nombre, fam_clas_id = @clas_id, fam_destino = @destino WHERE fam_id = @fam_id
END
GO

CREATE PROCEDURE spServicios_Insert
    @fam_id int,
    @tiposerv varchar(100),
    @monto decimal(18,2),
    @porcentaje decimal(5,2)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO FamiliaArt (fam_id, fam_nombre, fam_tiposerv, fam_monto, fam_porcentaje)
    VALUES (@fam_id, 'SERVICIO', @tiposerv, @monto, @porcentaje)
END
GO

CREATE PROCEDURE spServicios_update
    @fam_id int,
    @tiposerv varchar(100),
    @monto decimal(18,2),
    @porcentaje decimal(5,2)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE FamiliaArt SET fam_tiposerv = @tiposerv, fam_monto = @monto, fam_porcentaje = @porcentaje
    WHERE fam_id = @fam_id
END
GO

CREATE PROCEDURE spModeloArticulo_insert
    @mod_id int,
    @art_id int,
    @pm_id int,
    @estado varchar(10)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO ModeloArticulo (modart_mod_id, modart_art_id, modart_pm_id, modart_cantidad, modart_estado)
    VALUES (@mod_id, @art_id, @pm_id, 1, @estado)
END
GO

-- ===================== Herramientas =====================

CREATE PROCEDURE spMovHerramienta_insert
    @emp_id int,
    @loc_id int,
    @art_id int,
    @fecha datetime,
    @cantidad int
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO MovHerramientas (mh_emp_id, mh_loc_id, mh_art_id, mh_fecha, mh_cantidad)
    VALUES (@emp_id, @loc_id, @art_id, @fecha, @cantidad)
END
GO

CREATE PROCEDURE spMovHerramienta_update1
    @id int,
    @fecha_dev datetime,
    @cant_dev int,
    @observa varchar(200)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE MovHerramientas SET mh_fechadev = @fecha_dev, mh_cantdev = @cant_dev, mh_observa = @observa
    WHERE mh_id = @id
END
GO

CREATE PROCEDURE spMovHerramienta_update2
    @id int,
    @emp_id int,
    @loc_id int,
    @art_id int,
    @fecha datetime,
    @cantidad int
AS
BEGIN
    SET NOCOUNT ON
    UPDATE MovHerramientas
    SET mh_emp_id = @emp_id, mh_loc_id = @loc_id, mh_art_id = @art_id, mh_fecha = @fecha, mh_cantidad = @cantidad
    WHERE mh_id = @id
END
GO

-- ===================== Actividades y planes de mantenimiento =====================

CREATE PROCEDURE sp_concepto_insert
    @nombre varchar(200),
    @area_id int,
    @sist_id int,
    @notas varchar(500),
    @estado varchar(10),
    @tiempo_ejec int,
    @tipoman varchar(5),
    @subsistema varchar(100)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO Conceptos (concepto_nombre, concepto_area_id, concepto_sist_id, concepto_notas, concepto_estado,
        concepto_tiempoejec, concepto_tipoman, concepto_subsistema)
    VALUES (@nombre, @area_id, @sist_id, @notas, @estado, @tiempo_ejec, @tipoman, @subsistema)
    SELECT CAST(SCOPE_IDENTITY() AS int)
END
GO

CREATE PROCEDURE sp_concepto_Update
    @id int,
    @nombre varchar(200),
    @area_id int,
    @sist_id int,
    @notas varchar(500),
    @estado varchar(10),
    @tipoman varchar(5),
    @subsistema varchar(100)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE Conceptos
    SET concepto_nombre = @nombre, concepto_area_id = @area_id, concepto_sist_id = @sist_id, concepto_notas = @notas,
        concepto_estado = @estado, concepto_tipoman = @tipoman, concepto_subsistema = @subsistema
    WHERE concepto_id = @id
    SELECT @id
END
GO

CREATE PROCEDURE sp_PlanMante_insert
    @mod_id int,
    @concepto_id int,
    @pm_id int,
    @km_maximo int,
    @km_alarma int,
    @alerta_dias int
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO PlanManteModelo (pmm_mod_id, pmm_concepto_id, pmm_pm_id, pmm_km_maximo, pmm_km_alarma, pmm_alerta_dias)
    VALUES (@mod_id, @concepto_id, @pm_id, @km_maximo, @km_alarma, @alerta_dias)
    SELECT CAST(SCOPE_IDENTITY() AS int)
END
GO

CREATE PROCEDURE sp_PlanMante_update
    @id int,
    @mod_id int,
    @concepto_id int,
    @pm_id int,
    @km_maximo int,
    @km_alarma int,
    @alerta_dias int
AS
BEGIN
    SET NOCOUNT ON
    UPDATE PlanManteModelo
    SET pmm_mod_id = @mod_id, pmm_concepto_id = @concepto_id, pmm_pm_id = @pm_id, pmm_km_maximo = @km_maximo,
        pmm_km_alarma = @km_alarma, pmm_alerta_dias = @alerta_dias
    WHERE pmm_id = @id
    SELECT @id
END
GO

CREATE PROCEDURE sp_PlanMante_Delete
    @id int
AS
BEGIN
    SET NOCOUNT ON
    DELETE FROM PlanManteModelo WHERE pmm_id = @id
    SELECT @id
END
GO

-- ===================== Flota: buses, km, combustible =====================

CREATE PROCEDURE spBuses_insert
    @bus_id int,
    @fechareg date,
    @bus_nro varchar(10),
    @bus_placa varchar(10),
    @mar_id int,
    @mod_id int,
    @chasis varchar(30),
    @motor varchar(30),
    @anio_fab varchar(4),
    @colores varchar(40),
    @asientos tinyint,
    @pax tinyint,
    @tipo_servicio varchar(60),
    @observaciones varchar(200),
    @galonaje decimal(9,2),
    @rendimiento decimal(9,2),
    @gps varchar(30),
    @tuc varchar(30),
    @nroejes varchar(10),
    @estado varchar(15),
    @propietario varchar(60),
    @pisos tinyint,
    @paxpiso1 smallint
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO T_Buses (bus_id, bus_fechareg, bus_nro, bus_placa, bus_mar_id, bus_mod_id, bus_chasis, bus_motor,
        bus_aniofab, bus_colores, bus_asientos, bus_pax, bus_tiposervicio, bus_observaciones, bus_galonaje,
        bus_rendimiento, bus_gps, bus_tuc, bus_nroejes, bus_estado, bus_propietario, bus_pisos, bus_paxpiso1)
    VALUES (@bus_id, @fechareg, @bus_nro, @bus_placa, @mar_id, @mod_id, @chasis, @motor,
        @anio_fab, @colores, @asientos, @pax, @tipo_servicio, @observaciones, @galonaje,
        @rendimiento, @gps, @tuc, @nroejes, @estado, @propietario, @pisos, @paxpiso1)
END
GO

CREATE PROCEDURE spBuses_update
    @bus_id int,
    @fechareg date,
    @bus_nro varchar(10),
    @bus_placa varchar(10),
    @mar_id int,
    @mod_id int,
    @chasis varchar(30),
    @motor varchar(30),
    @anio_fab varchar(4),
    @colores varchar(40),
    @asientos tinyint,
    @pax tinyint,
    @tipo_servicio varchar(60),
    @observaciones varchar(200),
    @galonaje decimal(9,2),
    @rendimiento decimal(9,2),
    @gps varchar(30),
    @tuc varchar(30),
    @nroejes varchar(10),
    @estado varchar(15),
    @propietario varchar(60),
    @pisos tinyint,
    @paxpiso1 smallint
AS
BEGIN
    SET NOCOUNT ON
    UPDATE T_Buses
    SET bus_fechareg = @fechareg, bus_nro = @bus_nro, bus_placa = @bus_placa, bus_mar_id = @mar_id, bus_mod_id = @mod_id,
        bus_chasis = @chasis, bus_motor = @motor, bus_aniofab = @anio_fab, bus_colores = @colores,
        bus_asientos = @asientos, bus_pax = @pax, bus_tiposervicio = @tipo_servicio, bus_observaciones = @observaciones,
        bus_galonaje = @galonaje, bus_rendimiento = @rendimiento, bus_gps = @gps, bus_tuc = @tuc,
        bus_nroejes = @nroejes, bus_estado = @estado, bus_propietario = @propietario, bus_pisos = @pisos,
        bus_paxpiso1 = @paxpiso1
    WHERE bus_id = @bus_id
END
GO

CREATE PROCEDURE sp_ccbus_insert
    @cc_id int,
    @bus_id int,
    @fecha date
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO CCBUS (ccbus_cc_id, ccbus_bus_id, ccbus_FechaIng) VALUES (@cc_id, @bus_id, @fecha)
END
GO

-- @fecha llega como 'd/MM/yyyy hh:mm:ss' mas el designador AM/PM de la cultura del cliente.
CREATE PROCEDURE sp_KmInsert
    @bus_id int,
    @fecha varchar(40),
    @km decimal(12,1),
    @us_id int
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @dia datetime
    DECLARE @hora varchar(8)
    DECLARE @h int
    DECLARE @esp int
    SET @esp = CHARINDEX(' ', @fecha)
    SET @dia = CONVERT(datetime, LEFT(@fecha, @esp - 1), 103)
    SET @hora = SUBSTRING(@fecha, @esp + 1, 8)
    SET @h = CAST(LEFT(@hora, 2) AS int)
    IF @h = 12
        SET @h = 0
    IF UPPER(SUBSTRING(@fecha, @esp + 9, 20)) LIKE '%P%'
        SET @h = @h + 12
    SET @dia = DATEADD(second, @h * 3600 + CAST(SUBSTRING(@hora, 4, 2) AS int) * 60 + CAST(SUBSTRING(@hora, 7, 2) AS int), @dia)
    INSERT INTO CONTROLKM (ckm_bus_id, ckm_fecha, ckm_km, ckm_us_id) VALUES (@bus_id, @dia, @km, @us_id)
END
GO

CREATE PROCEDURE spREcorridokm_Insert
    @placa varchar(10),
    @fecha date,
    @km decimal(12,1),
    @loc_id int,
    @us_id int
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO RecorridoKm (rk_placa, rk_fecha, rk_km, rk_loc_id, rk_us_id) VALUES (@placa, @fecha, @km, @loc_id, @us_id)
END
GO

CREATE PROCEDURE spD2TRAMOBUS_INSERT
    @d2_id int,
    @bus_id int,
    @tram_id int,
    @cantidad decimal(9,2),
    @estado varchar(15)
AS
BEGIN
    SET NOCOUNT ON
    IF @d2_id = 0
        INSERT INTO D2TramoBus (d2_bus_id, d2_tram_id, d2_cantidad, d2_estado) VALUES (@bus_id, @tram_id, @cantidad, @estado)
    ELSE
        UPDATE D2TramoBus SET d2_bus_id = @bus_id, d2_tram_id = @tram_id, d2_cantidad = @cantidad, d2_estado = @estado
        WHERE d2_id = @d2_id
END
GO

CREATE PROCEDURE spPetroleo_insert
    @fecha datetime,
    @prov_id int,
    @tipodoc_id int,
    @numdoc varchar(30),
    @bus_id int,
    @cantidad decimal(12,3),
    @precio decimal(18,4),
    @us_id int,
    @loc_id int,
    @cc_id int,
    @km decimal(12,1)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO Petroleo (pet_fecha, pet_prov_id, pet_tipodoc_id, pet_numdoc, pet_bus_id, pet_cantidad, pet_precio,
        pet_us_id, pet_loc_id, pet_cc_id, pet_km, pet_hora)
    VALUES (CAST(@fecha AS date), @prov_id, @tipodoc_id, @numdoc, @bus_id, @cantidad, @precio, @us_id, @loc_id, @cc_id, @km, @fecha)
END
GO

CREATE PROCEDURE spPetroleo_update
    @pet_id int,
    @fecha datetime,
    @prov_id int,
    @tipodoc_id int,
    @numdoc varchar(30),
    @bus_id int,
    @cantidad decimal(12,3),
    @precio decimal(18,4),
    @us_id int,
    @loc_id int,
    @cc_id int,
    @km decimal(12,1)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE Petroleo
    SET pet_fecha = CAST(@fecha AS date), pet_prov_id = @prov_id, pet_tipodoc_id = @tipodoc_id, pet_numdoc = @numdoc,
        pet_bus_id = @bus_id, pet_cantidad = @cantidad, pet_precio = @precio, pet_us_id = @us_id,
        pet_loc_id = @loc_id, pet_cc_id = @cc_id, pet_km = @km, pet_hora = @fecha
    WHERE pet_id = @pet_id
END
GO

CREATE PROCEDURE sp_MostrarBusxGasto
    @unidad varchar(10),
    @fechaini date,
    @fechafin date
AS
BEGIN
    SET NOCOUNT ON
    SELECT inv_cc_id AS id_Unidad, unidad, fecha, TipoInventario, Area, [Monto Soles]
    FROM v_BusGastosUnion
    WHERE unidad = @unidad AND ((fecha >= @fechaini AND fecha <= @fechafin) OR fecha IS NULL)
    ORDER BY fecha
END
GO

CREATE PROCEDURE sp_MontoTotalxBusGastos
    @unidad varchar(10),
    @fechaini date,
    @fechafin date
AS
BEGIN
    SET NOCOUNT ON
    SELECT ISNULL(SUM([Monto Soles]), 0)
    FROM v_BusGastosUnion
    WHERE unidad = @unidad AND ((fecha >= @fechaini AND fecha <= @fechafin) OR fecha IS NULL)
END
GO

-- ===================== Llantas =====================

CREATE PROCEDURE sp_insertLlantas
    @codigo varchar(30),
    @mar_id int,
    @modelo varchar(60),
    @serie varchar(60),
    @ancho_banda decimal(9,2),
    @diametro_llanta decimal(9,2),
    @diametro_aro decimal(9,2),
    @fecha date,
    @km decimal(12,1),
    @estado varchar(20),
    @condi_id int,
    @observacion varchar(200),
    @piso_id int
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO llantas (ll_codigo, ll_mar_id, ll_modelo, ll_serie, ll_ancho_banda, ll_diametro_llanta, ll_diametro_aro,
        ll_fecha, ll_km, ll_estado, ll_condicion_id, ll_observacion, ll_piso_id)
    VALUES (@codigo, @mar_id, @modelo, @serie, @ancho_banda, @diametro_llanta, @diametro_aro,
        @fecha, @km, @estado, @condi_id, @observacion, @piso_id)
END
GO

-- El montaje nuevo queda como 'Ultimo' y la llanta deja de estar disponible.
CREATE PROCEDURE sp_InsertarLlantaMontada
    @bus_id int,
    @ll_id int,
    @posicion int,
    @fecha date,
    @condi_id int,
    @usuario varchar(50),
    @estado varchar(10)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE MontajeLLanta SET mon_estado = 'Anterior' WHERE mon_ll_id = @ll_id AND mon_estado = 'Ultimo'
    INSERT INTO MontajeLLanta (mon_bus_id, mon_ll_id, mon_posicion, mon_fecha, mon_condi_id, mon_usuario, mon_estado)
    VALUES (@bus_id, @ll_id, @posicion, @fecha, @condi_id, @usuario, @estado)
    UPDATE llantas SET ll_condicion_id = @condi_id WHERE ll_id = @ll_id
END
GO

-- Cambia la llanta de posicion: cierra el montaje actual y crea uno nuevo en la nueva posicion.
CREATE PROCEDURE sp_UpdatePosicionLlanta
    @bus_id int,
    @ll_id int,
    @posicion_actual int,
    @fecha date,
    @posicion_nueva int,
    @condi_almacen int,
    @usuario varchar(50),
    @condi_montada int
AS
BEGIN
    SET NOCOUNT ON
    UPDATE MontajeLLanta SET mon_estado = 'Anterior'
    WHERE mon_bus_id = @bus_id AND mon_ll_id = @ll_id AND mon_posicion = @posicion_actual AND mon_estado = 'Ultimo'
    INSERT INTO MontajeLLanta (mon_bus_id, mon_ll_id, mon_posicion, mon_fecha, mon_condi_id, mon_usuario, mon_estado)
    VALUES (@bus_id, @ll_id, @posicion_nueva, @fecha, @condi_montada, @usuario, 'Ultimo')
    UPDATE llantas SET ll_condicion_id = @condi_montada WHERE ll_id = @ll_id
END
GO

-- Llantas montadas de un bus con su ultima lectura de profundidad. Columnas 4 y 5 visibles.
CREATE PROCEDURE sptt_searchPositionsLlantasProfundidad
    @bus_nro varchar(10)
AS
BEGIN
    SET NOCOUNT ON
    SELECT m.mon_bus_id, m.mon_ll_id, b.bus_nro, b.bus_placa, m.mon_posicion AS Posicion, l.ll_codigo AS Llanta,
        ISNULL(p.prof_id, 0) AS prof_id, p.prof_fecha AS Fecha, ISNULL(p.prof_m1, 0) AS m1, ISNULL(p.prof_m2, 0) AS m2,
        ISNULL(p.prof_m3, 0) AS m3, ISNULL(p.prof_m4, 0) AS m4
    FROM MontajeLLanta m
    INNER JOIN T_Buses b ON b.bus_id = m.mon_bus_id
    INNER JOIN llantas l ON l.ll_id = m.mon_ll_id
    LEFT JOIN ProfundidadLlanta p ON p.prof_id = (SELECT MAX(x.prof_id) FROM ProfundidadLlanta x
        WHERE x.prof_bus_id = m.mon_bus_id AND x.prof_ll_id = m.mon_ll_id)
    WHERE b.bus_nro = @bus_nro AND m.mon_estado = 'Ultimo' AND m.mon_condi_id = 4
    ORDER BY m.mon_posicion
END
GO

CREATE PROCEDURE sptt_searchProfundidadxID
    @prof_id int
AS
BEGIN
    SET NOCOUNT ON
    SELECT prof_bus_id, prof_ll_id, prof_fecha, prof_m1 AS m1, prof_m2 AS m2, prof_m3 AS m3, prof_m4 AS m4, prof_id
    FROM ProfundidadLlanta
    WHERE prof_id = @prof_id
END
GO

CREATE PROCEDURE sptt_updateProfundidadxID
    @m1 decimal(5,2),
    @m2 decimal(5,2),
    @m3 decimal(5,2),
    @m4 decimal(5,2),
    @prof_id int
AS
BEGIN
    SET NOCOUNT ON
    UPDATE ProfundidadLlanta SET prof_m1 = @m1, prof_m2 = @m2, prof_m3 = @m3, prof_m4 = @m4 WHERE prof_id = @prof_id
END
GO

CREATE PROCEDURE sptt_viewHistoricoProfundidad
    @bus_id int,
    @ll_id int
AS
BEGIN
    SET NOCOUNT ON
    SELECT prof_id, prof_bus_id, prof_ll_id, prof_fecha AS Fecha, prof_m1 AS m1, prof_m2 AS m2, prof_m3 AS m3, prof_m4 AS m4
    FROM ProfundidadLlanta
    WHERE prof_bus_id = @bus_id AND prof_ll_id = @ll_id
    ORDER BY prof_fecha DESC, prof_id DESC
END
GO

-- ===================== Personal y usuarios =====================

-- @foto es sql_variant: acepta tanto la foto (varbinary) como el NULL que el cliente envia tipado nvarchar.
CREATE PROCEDURE spEmpleadosInsert
    @id bigint,
    @apellido nvarchar(100),
    @nomb nvarchar(100),
    @tpdoc_id int,
    @docu nvarchar(20),
    @ECivil nvarchar(1),
    @nhijos tinyint,
    @hijosmenores tinyint,
    @Fechanac nvarchar(8),
    @nacion nvarchar(60),
    @carg_id int,
    @catLic_id nvarchar(6),
    @NumLicencia nvarchar(20),
    @puntoslic int,
    @estado nvarchar(10),
    @foto sql_variant = NULL
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO T_EMPLEADOS (emp_id, emp_apellidos, emp_nombres, emp_tpdoc_id, emp_documento, emp_ecivil, emp_nhijos,
        emp_hijosmenores, emp_fechanac, emp_nacionalidad, emp_carg_id, emp_catlic, emp_numlicencia, emp_puntoslic,
        emp_estado, emp_foto)
    VALUES (@id, @apellido, @nomb, @tpdoc_id, @docu, @ECivil, @nhijos,
        @hijosmenores, CONVERT(date, @Fechanac, 112), @nacion, @carg_id, @catLic_id, @NumLicencia, @puntoslic,
        @estado, CONVERT(varbinary(max), @foto))
END
GO

CREATE PROCEDURE spEmpleadosUpdate
    @id bigint,
    @apellido nvarchar(100),
    @nomb nvarchar(100),
    @tpdoc_id int,
    @docu nvarchar(20),
    @ECivil nvarchar(1),
    @nhijos tinyint,
    @hijosmenores tinyint,
    @Fechanac nvarchar(8),
    @nacion nvarchar(60),
    @carg_id int,
    @catLic_id nvarchar(6),
    @NumLicencia nvarchar(20),
    @puntoslic int,
    @estado nvarchar(10),
    @foto sql_variant = NULL
AS
BEGIN
    SET NOCOUNT ON
    UPDATE T_EMPLEADOS
    SET emp_apellidos = @apellido, emp_nombres = @nomb, emp_tpdoc_id = @tpdoc_id, emp_documento = @docu,
        emp_ecivil = @ECivil, emp_nhijos = @nhijos, emp_hijosmenores = @hijosmenores,
        emp_fechanac = CONVERT(date, @Fechanac, 112), emp_nacionalidad = @nacion, emp_carg_id = @carg_id,
        emp_catlic = @catLic_id, emp_numlicencia = @NumLicencia, emp_puntoslic = @puntoslic, emp_estado = @estado,
        emp_foto = CONVERT(varbinary(max), @foto)
    WHERE emp_id = @id
END
GO

CREATE PROCEDURE spCtrlDocumentos_insert
    @emp_id int,
    @doc_id int,
    @fecha_inicio date,
    @fecha_final date,
    @observacion varchar(200)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO ControlDocumentos (ncd_emp_id, ncd_doc_id, ncd_fechainicio, ncd_fechafinal, ncd_observacion)
    VALUES (@emp_id, @doc_id, @fecha_inicio, @fecha_final, @observacion)
END
GO

-- @us_id 0 crea el usuario; otro valor lo modifica.
CREATE PROCEDURE spUsuario_insert
    @us_id int,
    @emp_id int,
    @usuario varchar(30),
    @clave1 varchar(50),
    @clave2 varchar(50),
    @priv_local varchar(60),
    @coperaciones varchar(60),
    @nivel tinyint,
    @loc_id int,
    @area varchar(60),
    @estado varchar(10)
AS
BEGIN
    SET NOCOUNT ON
    IF @us_id = 0
        INSERT INTO T_Privempleado (emp_id, priv_usuario, priv_clave, priv_clave2, priv_local, priv_coperaciones,
            priv_nivel, priv_loc_id, priv_areaEmpresarial, priv_estado)
        VALUES (@emp_id, @usuario, @clave1, @clave2, @priv_local, @coperaciones, @nivel, @loc_id, @area, @estado)
    ELSE
        UPDATE T_Privempleado
        SET emp_id = @emp_id, priv_usuario = @usuario, priv_clave = @clave1, priv_clave2 = @clave2,
            priv_local = @priv_local, priv_coperaciones = @coperaciones, priv_nivel = @nivel, priv_loc_id = @loc_id,
            priv_areaEmpresarial = @area, priv_estado = @estado
        WHERE us_id = @us_id
END
GO

-- ===================== Pedidos de taller (flujo antiguo) =====================

CREATE PROCEDURE sppedidostaller_insert
    @ped_id int,
    @ot_id int,
    @fecha datetime,
    @cc_id int,
    @bus_id int,
    @loc_id int,
    @emp_id int,
    @local varchar(60),
    @usuario varchar(30),
    @tipo varchar(20),
    @observacion varchar(500),
    @estado varchar(20)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO PedidosTaller (ped_id, ped_ot_id, ped_fecha, Ped_cc_id, ped_bus_id, ped_loc_id, ped_emp_id, ped_local,
        ped_usuario, ped_tipopedido, ped_observacion, ped_estado)
    VALUES (@ped_id, @ot_id, @fecha, @cc_id, @bus_id, @loc_id, @emp_id, @local,
        @usuario, @tipo, @observacion, @estado)
END
GO

CREATE PROCEDURE sppedidostaller_update
    @ped_id int,
    @fecha datetime,
    @cc_id int,
    @bus_id int,
    @loc_id int,
    @emp_id int,
    @local varchar(60),
    @usuario varchar(30),
    @tipo varchar(20),
    @observacion varchar(500),
    @estado varchar(20)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE PedidosTaller
    SET ped_fecha = @fecha, Ped_cc_id = @cc_id, ped_bus_id = @bus_id, ped_loc_id = @loc_id, ped_emp_id = @emp_id,
        ped_local = @local, ped_usuario = @usuario, ped_tipopedido = @tipo, ped_observacion = @observacion,
        ped_estado = @estado
    WHERE ped_id = @ped_id
END
GO

CREATE PROCEDURE spDtpedidos_insert
    @ped_id int,
    @art_id int,
    @precio decimal(18,4),
    @cantsol decimal(12,3),
    @detitem int
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO DTPEDIDOSTALLER (dtp_ped_id, dtp_art_id, dtp_Precio, dtp_cantsol, dtp_cantcomp, dtp_detitem, dtp_estado)
    VALUES (@ped_id, @art_id, @precio, @cantsol, 0, CAST(@detitem AS varchar(300)), 'Pedido')
END
GO

CREATE PROCEDURE spDtpedidosSolicita_insert
    @ped_id int,
    @art_id int,
    @precio decimal(18,4),
    @cantsol decimal(12,3),
    @detitem int
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO DTPEDIDOSTALLER (dtp_ped_id, dtp_art_id, dtp_Precio, dtp_cantsol, dtp_cantcomp, dtp_detitem, dtp_estado)
    VALUES (@ped_id, @art_id, @precio, @cantsol, 0, CAST(@detitem AS varchar(300)), 'Solicita')
END
GO

CREATE PROCEDURE spDtpedidos2_insert
    @ped_id int,
    @art_id int,
    @precio decimal(18,4),
    @cantsol decimal(12,3),
    @cantcomp decimal(12,3),
    @detitem varchar(300)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO DTPEDIDOSTALLER (dtp_ped_id, dtp_art_id, dtp_Precio, dtp_cantsol, dtp_cantcomp, dtp_detitem, dtp_estado)
    VALUES (@ped_id, @art_id, @precio, @cantsol, @cantcomp, @detitem, 'Pedido')
END
GO

CREATE PROCEDURE spDtpedidosSolicita2_insert
    @ped_id int,
    @art_id int,
    @precio decimal(18,4),
    @cantsol decimal(12,3),
    @cantcomp decimal(12,3),
    @detitem varchar(300)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO DTPEDIDOSTALLER (dtp_ped_id, dtp_art_id, dtp_Precio, dtp_cantsol, dtp_cantcomp, dtp_detitem, dtp_estado)
    VALUES (@ped_id, @art_id, @precio, @cantsol, @cantcomp, @detitem, 'Solicita')
END
GO

CREATE PROCEDURE spDtpedidos2_update
    @dtp_id int,
    @cantsol decimal(12,3),
    @precio decimal(18,4),
    @detitem varchar(300)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE DTPEDIDOSTALLER SET dtp_cantsol = @cantsol, dtp_Precio = @precio, dtp_detitem = @detitem WHERE dtp_id = @dtp_id
END
GO

CREATE PROCEDURE spDtpedidosSolicita2_update
    @dtp_id int,
    @cantsol decimal(12,3),
    @precio decimal(18,4),
    @detitem varchar(300)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE DTPEDIDOSTALLER SET dtp_cantsol = @cantsol, dtp_Precio = @precio, dtp_detitem = @detitem, dtp_estado = 'Solicita'
    WHERE dtp_id = @dtp_id
END
GO
