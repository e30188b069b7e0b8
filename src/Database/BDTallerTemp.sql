-- BDTallerTemp: tables, views and procedures of MeltaRel, and the rows a first start needs.
-- Batches are separated by GO lines.

-- ===== Start and login =====
CREATE TABLE Locales (
    loc_id int NOT NULL PRIMARY KEY,
    loc_nombre nvarchar(100) NOT NULL,
    loc_tipoArea nvarchar(30) NULL,
    loc_Actividad nvarchar(30) NULL,
    loc_estado nvarchar(20) NULL,
    loc_Terminal nvarchar(100) NULL,
    loc_Vinculacion nvarchar(30) NULL,
    loc_COperaciones nvarchar(50) NULL
)
GO
CREATE TABLE Usuarios (
    us_id int NOT NULL PRIMARY KEY,
    us_usuario nvarchar(50) NOT NULL,
    us_clave nvarchar(50) NOT NULL,
    us_loc_id int NOT NULL,
    us_nivel int NOT NULL,
    us_estado nvarchar(20) NOT NULL
)
GO
CREATE VIEW V_Usuarios AS
SELECT u.us_id, u.us_usuario AS Usuario, u.us_clave AS Clave, u.us_loc_id AS loc_id, l.loc_nombre AS Area,
       l.loc_COperaciones AS COPeraciones, u.us_nivel AS nivel, u.us_estado AS Estado
FROM Usuarios u INNER JOIN Locales l ON l.loc_id = u.us_loc_id
GO
CREATE TABLE UpdateSistema (
    UpDate_id int NOT NULL PRIMARY KEY,
    UpDate_Version nvarchar(50) NOT NULL
)
GO
CREATE TABLE TipoCambio (
    tc_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    tc_fecha date NOT NULL,
    tc_compra decimal(18,4) NOT NULL,
    tc_venta decimal(18,4) NOT NULL
)
GO

-- ===== Work orders and mileage alerts (main window) =====
CREATE TABLE ModeloBus (
    mod_id int NOT NULL PRIMARY KEY,
    mod_nombre nvarchar(50) NOT NULL,
    mod_estado nvarchar(20) NULL
)
GO
CREATE TABLE T_Buses (
    bus_id int NOT NULL PRIMARY KEY,
    bus_fechareg datetime NULL,
    bus_nro nvarchar(20) NOT NULL,
    bus_placa nvarchar(20) NULL,
    bus_mar_id int NULL,
    bus_mod_id int NULL,
    bus_chasis nvarchar(50) NULL,
    bus_motor nvarchar(50) NULL,
    bus_anio nvarchar(10) NULL,
    bus_color nvarchar(50) NULL,
    bus_asientos int NULL,
    bus_pax int NULL,
    bus_servicio nvarchar(50) NULL,
    bus_observacion nvarchar(500) NULL,
    bus_galonaje decimal(18,2) NULL,
    bus_rendimiento decimal(18,2) NULL,
    bus_gps nvarchar(50) NULL,
    bus_tuc nvarchar(50) NULL,
    bus_ejes nvarchar(20) NULL,
    bus_estado nvarchar(20) NULL,
    bus_propietario nvarchar(100) NULL,
    bus_tpcarr_id int NULL,
    bus_capacidad nvarchar(50) NULL,
    bus_codigocc nvarchar(50) NULL
)
GO
CREATE TABLE TipoMantenimiento (
    tipoman_id int NOT NULL PRIMARY KEY,
    tipoman_nombre nvarchar(50) NOT NULL,
    tipoman_ncorto nvarchar(10) NULL
)
GO
CREATE TABLE OrdenTrabajo (
    ot_id int NOT NULL PRIMARY KEY,
    ot_fechaIngreso datetime NULL,
    ot_tipoMante int NULL,
    ot_bus_id int NULL,
    ot_emp_id int NULL,
    ot_emp_id2 int NULL,
    ot_FechaSalida datetime NULL,
    ot_Comentario nvarchar(500) NULL,
    ot_Diagnostico nvarchar(500) NULL,
    ot_usuario nvarchar(50) NULL,
    ot_estado nvarchar(50) NULL,
    ot_km decimal(18,2) NULL,
    ot_loc_id int NULL,
    ot_inversion decimal(18,2) NULL,
    ot_horomet decimal(18,2) NULL,
    ot_cliente nvarchar(100) NULL
)
GO
CREATE VIEW V_Ot AS
SELECT o.ot_id AS NroOt, o.ot_fechaIngreso AS FechaIng, t.tipoman_nombre AS TipoMan, o.ot_bus_id AS bus_id,
       b.bus_nro AS Bus, b.bus_placa AS Placa, o.ot_Comentario AS Comentario, o.ot_Diagnostico AS Diagnostico,
       m.mod_nombre AS Modelo, o.ot_km AS Km, l.loc_nombre AS Taller, o.ot_estado AS Estado
FROM OrdenTrabajo o
LEFT JOIN TipoMantenimiento t ON t.tipoman_id = o.ot_tipoMante
LEFT JOIN T_Buses b ON b.bus_id = o.ot_bus_id
LEFT JOIN ModeloBus m ON m.mod_id = b.bus_mod_id
LEFT JOIN Locales l ON l.loc_id = o.ot_loc_id
GO
CREATE TABLE PlanMantenimiento (
    pm_id int NOT NULL PRIMARY KEY,
    pm_nombre nvarchar(50) NOT NULL,
    pm_estado nvarchar(20) NULL,
    pm_prioridad int NULL,
    pm_kmAviso decimal(18,2) NULL
)
GO
CREATE TABLE MonitorMante (
    mmant_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    mmant_bus_id int NOT NULL,
    mmant_pm_id int NOT NULL,
    mmant_sem_id int NULL,
    mmant_km decimal(18,2) NULL,
    mmant_fecha datetime NULL
)
GO
CREATE TABLE ControlKM (
    ckm_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ckm_bus_id int NOT NULL,
    ckm_fecha datetime NOT NULL,
    ckm_km decimal(18,2) NOT NULL,
    ckm_us_id int NULL
)
GO
-- One row per bus and plan: the last change (km, date) against the bus's newest reading;
-- ValorSemaforo 3 = due, 2 = within 10% of the interval, 1 = in time.
CREATE VIEW V_AlertasKM AS
SELECT a.bus_id, a.Placa, a.PlanMante, a.KMAviso, a.FechaActual, a.KmActual, a.UltimoKmCambio, a.UltimaFecha,
       a.difKM, a.KMAviso - a.difKM AS KMFaltante,
       CASE WHEN a.KMAviso - a.difKM <= 0 THEN 3 WHEN a.KMAviso - a.difKM <= a.KMAviso * 0.1 THEN 2 ELSE 1 END AS ValorSemaforo,
       a.Sede
FROM (SELECT m.mmant_bus_id AS bus_id, b.bus_placa AS Placa, p.pm_nombre AS PlanMante, ISNULL(p.pm_kmAviso, 0) AS KMAviso,
             k.ckm_fecha AS FechaActual, ISNULL(k.ckm_km, 0) AS KmActual, ISNULL(m.mmant_km, 0) AS UltimoKmCambio,
             m.mmant_fecha AS UltimaFecha, ISNULL(k.ckm_km, 0) - ISNULL(m.mmant_km, 0) AS difKM,
             (SELECT TOP 1 l.loc_nombre FROM OrdenTrabajo o INNER JOIN Locales l ON l.loc_id = o.ot_loc_id
              WHERE o.ot_bus_id = m.mmant_bus_id ORDER BY o.ot_fechaIngreso DESC) AS Sede
      FROM MonitorMante m
      INNER JOIN T_Buses b ON b.bus_id = m.mmant_bus_id
      INNER JOIN PlanMantenimiento p ON p.pm_id = m.mmant_pm_id
      LEFT JOIN ControlKM k ON k.ckm_id = (SELECT MAX(c.ckm_id) FROM ControlKM c WHERE c.ckm_bus_id = m.mmant_bus_id)) a
GO

-- ===== Rows a first start needs =====
INSERT INTO Locales VALUES (1, 'Sistemas', 'Todos', 'Operaciones', 'Activo', '', '', 'Sistemas')
INSERT INTO Locales VALUES (2, 'Operaciones', 'Todos', 'Operaciones', 'Activo', '', '', 'Operaciones')
INSERT INTO Locales VALUES (3, 'Logistica', 'Todos', 'Almacen', 'Activo', '', '', 'Logistica')
INSERT INTO Locales VALUES (4, 'Gerencia', 'Todos', 'Operaciones', 'Activo', '', 'RRHH', 'Gerencia')
INSERT INTO Locales VALUES (5, 'Administracion', 'Todos', 'Operaciones', 'Activo', '', 'RRHH', 'Administracion')
INSERT INTO Locales VALUES (6, 'Taller-Lurin', 'Taller', 'Operaciones', 'Activo', '', '', 'Operaciones')
INSERT INTO Locales VALUES (7, 'Taller-PtePiedra', 'Taller', 'Operaciones', 'Activo', '', '', 'Operaciones')
INSERT INTO Locales VALUES (8, 'Almacen Central', 'Almacen', 'Almacen', 'Activo', '', '', 'Logistica')
INSERT INTO Locales VALUES (9, 'Terminal Lima', 'Terminal', 'Operaciones', 'Activo', 'Lima', '', 'Operaciones')
GO
INSERT INTO Usuarios VALUES (1, 'Admin', '123456789', 1, 10, 'Activo')
INSERT INTO Usuarios VALUES (2, 'solicitante', '1111', 6, 1, 'Activo')
INSERT INTO Usuarios VALUES (3, 'adicionales', '2222', 2, 2, 'Activo')
INSERT INTO Usuarios VALUES (4, 'jefetaller', '3333', 7, 3, 'Activo')
INSERT INTO Usuarios VALUES (5, 'logistica', '4444', 3, 4, 'Activo')
INSERT INTO Usuarios VALUES (6, 'gerente', '5555', 4, 5, 'Activo')
INSERT INTO Usuarios VALUES (7, 'administrador', '6666', 5, 6, 'Activo')
INSERT INTO Usuarios VALUES (8, 'soporte', '9999', 1, 9, 'Activo')
GO
INSERT INTO UpdateSistema VALUES (1, 'Ver.Abril22.15')
GO
