-- RaldeLin: tipo de tabla y funciones.

-- Lineas recibidas de una OC, enviadas a spGuardar_OCRecepcion (se llenan por posicion).
CREATE TYPE dbo.OCRecepcionDetalleType AS TABLE (
    OCRDet_Art_ID int NOT NULL,
    OCRDet_ArtVers_id int NOT NULL,
    OCRDet_CantRecibida decimal(12,3) NOT NULL,
    OCRDet_Precio decimal(18,4) NOT NULL,
    OCRDet_dtc_id int NOT NULL,
    OCRDet_SolItem int NOT NULL
)
GO

-- Km que la unidad recorrio desde la fecha dada: su ultima lectura del odometro menos la ultima lectura
-- anterior a esa fecha (o la primera lectura, si no hay una anterior).
CREATE FUNCTION dbo.fnrecorrido(@unidad varchar(10), @fecha date)
RETURNS int
AS
BEGIN
    DECLARE @hasta int
    DECLARE @desde int
    SELECT @hasta = MAX(c.ckm_km)
    FROM dbo.CONTROLKM c
    INNER JOIN dbo.T_Buses b ON b.bus_id = c.ckm_bus_id
    WHERE b.bus_nro = @unidad
    SELECT @desde = ISNULL(MAX(c.ckm_km), (SELECT MIN(k.ckm_km) FROM dbo.CONTROLKM k INNER JOIN dbo.T_Buses t ON t.bus_id = k.ckm_bus_id WHERE t.bus_nro = @unidad))
    FROM dbo.CONTROLKM c
    INNER JOIN dbo.T_Buses b ON b.bus_id = c.ckm_bus_id
    WHERE b.bus_nro = @unidad AND c.ckm_fecha < @fecha
    RETURN ISNULL(@hasta, 0) - ISNULL(@desde, 0)
END
GO
