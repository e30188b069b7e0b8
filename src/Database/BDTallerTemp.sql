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
    loc_COperaciones nvarchar(50) NULL,
    loc_nivel int NULL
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

-- ===== Catalogues =====
CREATE TABLE Marcas (mar_id int NOT NULL PRIMARY KEY, mar_nombre nvarchar(50) NOT NULL)
GO
CREATE TABLE TipoCarroceria (tpcarr_id int NOT NULL PRIMARY KEY, tpcarr_nombre nvarchar(50) NOT NULL, tpcarr_estado nvarchar(20) NULL)
GO
CREATE TABLE CLASESERVICIO (classerv_id int NOT NULL PRIMARY KEY, classerv_nombre nvarchar(50) NOT NULL, claserv_estado nvarchar(20) NULL)
GO
CREATE TABLE EstadoUnidad (estuni_id int NOT NULL PRIMARY KEY, estuni_nombre nvarchar(50) NOT NULL)
GO
CREATE TABLE CCostos (cc_id int NOT NULL PRIMARY KEY, cc_nombre nvarchar(100) NOT NULL, cc_estado nvarchar(20) NULL)
GO
CREATE TABLE AreasTaller (area_id int NOT NULL PRIMARY KEY, area_nombre nvarchar(50) NOT NULL, area_estado nvarchar(20) NULL)
GO
CREATE TABLE BusSistemas (sist_id int NOT NULL PRIMARY KEY, sist_nombre nvarchar(50) NOT NULL)
GO
CREATE TABLE FamiliaArt (fam_id int NOT NULL PRIMARY KEY, fam_nombre nvarchar(50) NOT NULL)
GO
CREATE TABLE UnidadMedida (um_id int NOT NULL PRIMARY KEY, um_nombre nvarchar(30) NOT NULL)
GO
CREATE TABLE Presentacion (pres_id int NOT NULL PRIMARY KEY, pres_nombre nvarchar(50) NOT NULL)
GO
CREATE TABLE ClasesArt (
    clas_id int NOT NULL PRIMARY KEY,
    clas_nombre nvarchar(50) NOT NULL,
    clas_ctaDebe nvarchar(20) NULL,
    clas_ctaHaber nvarchar(20) NULL,
    clas_sistcont nvarchar(2) NULL,
    clas_CodTributo nvarchar(10) NULL
)
GO
CREATE TABLE TipoInventario (TipoInv_id int NOT NULL PRIMARY KEY, TipoInv_Nombre nvarchar(50) NOT NULL, TipoInv_Mov int NOT NULL, TipoInv_CodSunat char(2) NULL)
GO
CREATE TABLE TipoDocumento (tipodoc_id int NOT NULL PRIMARY KEY, tipodoc_nombre nvarchar(50) NOT NULL, tipodoc_cod nvarchar(2) NULL, tipodoc_nivelacceso nvarchar(10) NULL)
GO
CREATE TABLE FormaPago (forma_id int NOT NULL PRIMARY KEY, forma_nombre nvarchar(30) NOT NULL)
GO
CREATE TABLE TipoEgreso (tpegr_id int NOT NULL PRIMARY KEY, tpegr_nombre nvarchar(50) NOT NULL, tpegr_estado nvarchar(20) NULL)
GO
CREATE TABLE TipoServicio (tiposerv_id int NOT NULL PRIMARY KEY, tiposerv_nombre nvarchar(50) NOT NULL)
GO
CREATE TABLE ProcesosOT (proc_id int NOT NULL PRIMARY KEY, proc_Nombre nvarchar(50) NOT NULL)
GO
CREATE TABLE CtrlMTC (ctrlmtc_id int NOT NULL PRIMARY KEY, ctrlmtc_nombre nvarchar(30) NOT NULL)
GO
CREATE TABLE T_Destinos (dest_id int NOT NULL PRIMARY KEY, dest_nombre nvarchar(50) NOT NULL, dest_estado nvarchar(20) NULL)
GO
CREATE TABLE Bancos (ban_id int NOT NULL PRIMARY KEY, ban_nombre nvarchar(50) NOT NULL, ban_estado nvarchar(20) NULL)
GO
CREATE TABLE Turnos (tur_id int NOT NULL PRIMARY KEY, tur_nombre nvarchar(30) NOT NULL)
GO
CREATE TABLE TPMineral (tpmin_id int NOT NULL PRIMARY KEY, tpmin_nombre nvarchar(50) NOT NULL, tpmin_estado nvarchar(20) NULL)
GO
CREATE TABLE TPActividadIxneno (tpact_id int NOT NULL PRIMARY KEY, tpact_nombre nvarchar(50) NOT NULL)
GO
CREATE VIEW V_Taller AS
SELECT loc_id, loc_nombre AS Taller, loc_estado AS estado FROM Locales WHERE loc_tipoArea = 'Taller'
GO
-- ===== Staff =====
CREATE TABLE TPDocIdent (tpdoc_id int NOT NULL PRIMARY KEY, tpdoc_nombre nvarchar(50) NOT NULL)
GO
CREATE TABLE T_Cargos (carg_id int NOT NULL PRIMARY KEY, carg_nombre nvarchar(50) NOT NULL, carg_rrhh nvarchar(30) NULL)
GO
CREATE TABLE Ubigeo (
    ubigeo_id int NOT NULL PRIMARY KEY,
    ubigeo_Dep int NOT NULL,
    ubigeo_Departamento nvarchar(50) NOT NULL,
    ubigeo_Provincia nvarchar(50) NOT NULL,
    ubigeo_Distrito nvarchar(50) NOT NULL
)
GO
CREATE VIEW V_Ubigeo AS
SELECT ubigeo_id, ubigeo_Departamento + '-' + ubigeo_Provincia + '-' + ubigeo_Distrito AS Ubigeo, ubigeo_Departamento AS Departamento,
       ubigeo_Provincia AS Provincia, ubigeo_Distrito AS Distrito
FROM Ubigeo WHERE ubigeo_Dep < 25
GO
CREATE VIEW V_Departamentos AS
SELECT DISTINCT ubigeo_Dep AS Dep_id, ubigeo_Departamento AS Departamento FROM Ubigeo
GO
CREATE TABLE Afps (afp_id int NOT NULL PRIMARY KEY, afp_nombre nvarchar(50) NOT NULL, afp_sistema nvarchar(10) NOT NULL, afp_estado nvarchar(20) NULL)
GO
CREATE TABLE AfpComision (afpcomi_id int NOT NULL PRIMARY KEY, afpcomi_afp_id int NOT NULL, afpcomi_nombre nvarchar(50) NOT NULL, afpcomi_porcentaje decimal(18,4) NULL)
GO
CREATE VIEW V_AfpComision AS
SELECT c.afpcomi_id, c.afpcomi_nombre AS NombreComision, a.afp_nombre AS afp, c.afpcomi_porcentaje AS Porcentaje
FROM AfpComision c INNER JOIN Afps a ON a.afp_id = c.afpcomi_afp_id
GO
CREATE TABLE ESTRUCTPAGOS (estrucpag_id int NOT NULL PRIMARY KEY, estrucpag_nombre nvarchar(50) NOT NULL, estrucpag_estado nvarchar(20) NULL)
GO
CREATE TABLE GRPEmpresarial (grpemp_id int NOT NULL PRIMARY KEY, grpemp_nombre nvarchar(100) NOT NULL, grpemp_estado nvarchar(20) NULL)
GO
CREATE TABLE MODLaboral (modlab_id int NOT NULL PRIMARY KEY, modlab_nombre nvarchar(50) NOT NULL, mod_labestado nvarchar(20) NULL)
GO
CREATE TABLE MotivoSalidaPersonal (mot_id int NOT NULL PRIMARY KEY, mot_nombre nvarchar(50) NOT NULL, mot_estado nvarchar(20) NULL)
GO
CREATE TABLE SITLaboral (sitlab_id int NOT NULL PRIMARY KEY, sitlab_nombre nvarchar(50) NOT NULL, sitlab_estado nvarchar(20) NULL)
GO
CREATE TABLE T_Empleados (
    emp_id int NOT NULL PRIMARY KEY,
    emp_apellidos nvarchar(100) NOT NULL,
    emp_nombres nvarchar(100) NOT NULL,
    emp_tpdoc_id int NULL,
    emp_documento nvarchar(20) NULL,
    emp_estadocivil nvarchar(1) NULL,
    emp_nhijos tinyint NULL,
    emp_hijosmenores tinyint NULL,
    emp_fechanac datetime NULL,
    emp_nacionalidad nvarchar(50) NULL,
    emp_carg_id int NULL,
    emp_catlicencia nvarchar(10) NULL,
    emp_nrolicencia nvarchar(20) NULL,
    emp_puntoslic int NULL,
    emp_estado nvarchar(20) NULL,
    emp_foto varbinary(max) NULL,
    emp_dirubi_id int NULL,
    emp_direccion nvarchar(200) NULL,
    emp_telefono nvarchar(50) NULL,
    emp_correo nvarchar(100) NULL,
    emp_respinduc_id int NULL,
    emp_fecini_induc datetime NULL,
    emp_fecfin_induc datetime NULL,
    emp_fechaing datetime NULL,
    emp_fechasal datetime NULL,
    emp_motivoSal_id int NULL,
    emp_motivosal nvarchar(200) NULL,
    emp_jefeinmed_id int NULL,
    emp_modlab_id int NULL,
    emp_areacost_id int NULL,
    emp_estrucpag_id int NULL,
    emp_sitlab_id int NULL,
    emp_tpserv_id int NULL,
    emp_grpemp_id int NULL,
    emp_local_id int NULL,
    emp_bancuenta_id int NULL,
    emp_nrocuenta nvarchar(30) NULL,
    emp_bancts_id int NULL,
    emp_nrocts nvarchar(30) NULL,
    emp_sistPensionario nvarchar(10) NULL,
    emp_afp_id int NULL,
    emp_tpcomiafp_id int NULL,
    emp_montocomiafp decimal(18,2) NULL,
    emp_codigodocafp nvarchar(30) NULL,
    emp_sueldobasico decimal(18,2) NULL,
    emp_sueldoPactado decimal(18,2) NULL,
    emp_Movilidad decimal(18,2) NULL,
    emp_refrigerio decimal(18,2) NULL,
    emp_produccion decimal(18,2) NULL,
    emp_codntrabajo int NULL
)
GO
CREATE VIEW V_Empleados AS
SELECT e.emp_id, e.emp_apellidos + ' ' + e.emp_nombres AS Emp_Datos, e.emp_apellidos AS Apellidos, e.emp_nombres AS Nombres,
       td.tpdoc_nombre AS TpDocumento, e.emp_documento AS Documento, e.emp_estadocivil AS estadocivil, e.emp_nhijos AS nrohijos,
       e.emp_hijosmenores AS hijosmenores, e.emp_fechanac AS Fechanac, e.emp_nacionalidad AS Nacionalidad, c.carg_nombre AS Cargo,
       c.carg_rrhh AS CargoRRHH, e.emp_catlicencia AS LicenciaCategoria, e.emp_nrolicencia AS Licencia, e.emp_puntoslic AS puntoslic,
       e.emp_estado AS Estado, e.emp_estado, e.emp_foto AS Foto, l.loc_nombre AS NomLocal, cc.cc_nombre AS AreaCostos,
       e.emp_direccion AS dirDomicilio, u.ubigeo_Departamento AS Departamento, u.ubigeo_Provincia AS Provincia, u.ubigeo_Distrito AS Distrito,
       e.emp_telefono AS Telefonos, e.emp_correo AS Correo, e.emp_fecini_induc AS FechaInducIni, e.emp_fecfin_induc AS FechaInducFin,
       r.emp_apellidos + ' ' + r.emp_nombres AS respInduccion, e.emp_fechaing AS Fechaing, e.emp_fechasal AS FechaSalida,
       ms.mot_nombre AS MotivoSalida, e.emp_motivosal AS DetalleSalida, j.carg_nombre AS jefeInmediato, ml.modlab_nombre AS Modalidad,
       ep.estrucpag_nombre AS EstructPagos, sl.sitlab_nombre AS SitLaboral, cs.classerv_nombre AS TpServicio, g.grpemp_nombre AS GrpEmpresa,
       b1.ban_nombre AS BancoCta, e.emp_nrocuenta AS NroCta, b2.ban_nombre AS BancoCts, e.emp_nrocts AS NroCts,
       e.emp_sistPensionario AS SistPensionario, a.afp_nombre AS Afp, ac.afpcomi_nombre AS TipoComisionAfp,
       e.emp_montocomiafp AS MontoComisionAfp, e.emp_codigodocafp AS CodigoDocAfp, e.emp_sueldobasico AS SueldoBasico,
       e.emp_sueldoPactado AS SueldoPactado, e.emp_Movilidad AS movilidad, e.emp_refrigerio AS refrigerio,
       e.emp_produccion AS produccion, e.emp_codntrabajo AS condtrabajo
FROM T_Empleados e
LEFT JOIN TPDocIdent td ON td.tpdoc_id = e.emp_tpdoc_id
LEFT JOIN T_Cargos c ON c.carg_id = e.emp_carg_id
LEFT JOIN Locales l ON l.loc_id = e.emp_local_id
LEFT JOIN CCostos cc ON cc.cc_id = e.emp_areacost_id
LEFT JOIN Ubigeo u ON u.ubigeo_id = e.emp_dirubi_id
LEFT JOIN T_Empleados r ON r.emp_id = e.emp_respinduc_id
LEFT JOIN MotivoSalidaPersonal ms ON ms.mot_id = e.emp_motivoSal_id
LEFT JOIN T_Cargos j ON j.carg_id = e.emp_jefeinmed_id
LEFT JOIN MODLaboral ml ON ml.modlab_id = e.emp_modlab_id
LEFT JOIN ESTRUCTPAGOS ep ON ep.estrucpag_id = e.emp_estrucpag_id
LEFT JOIN SITLaboral sl ON sl.sitlab_id = e.emp_sitlab_id
LEFT JOIN CLASESERVICIO cs ON cs.classerv_id = e.emp_tpserv_id
LEFT JOIN GRPEmpresarial g ON g.grpemp_id = e.emp_grpemp_id
LEFT JOIN Bancos b1 ON b1.ban_id = e.emp_bancuenta_id
LEFT JOIN Bancos b2 ON b2.ban_id = e.emp_bancts_id
LEFT JOIN Afps a ON a.afp_id = e.emp_afp_id
LEFT JOIN AfpComision ac ON ac.afpcomi_id = e.emp_tpcomiafp_id
GO
CREATE VIEW V_Empleado AS
SELECT emp_id, Emp_Datos, Cargo, Estado FROM V_Empleados
GO
CREATE PROCEDURE spEmpleadosInsert
    @id int, @apellido nvarchar(100), @nomb nvarchar(100), @tpdoc_id int, @docu nvarchar(20), @ECivil nvarchar(1), @nhijos tinyint,
    @hijosmenores tinyint, @Fechanac datetime, @nacion nvarchar(50), @carg_id int, @catLic_id nvarchar(10), @NumLicencia nvarchar(20),
    @puntoslic int, @estado nvarchar(20), @foto varbinary(max) = NULL
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO T_Empleados (emp_id, emp_apellidos, emp_nombres, emp_tpdoc_id, emp_documento, emp_estadocivil, emp_nhijos, emp_hijosmenores,
        emp_fechanac, emp_nacionalidad, emp_carg_id, emp_catlicencia, emp_nrolicencia, emp_puntoslic, emp_estado, emp_foto, emp_fechaing)
    VALUES (@id, @apellido, @nomb, @tpdoc_id, @docu, @ECivil, @nhijos, @hijosmenores, @Fechanac, @nacion, @carg_id, @catLic_id, @NumLicencia,
        @puntoslic, @estado, @foto, GETDATE())
END
GO
CREATE PROCEDURE spEmpleadosUpdate
    @id int, @apellido nvarchar(100), @nomb nvarchar(100), @tpdoc_id int, @docu nvarchar(20), @ECivil nvarchar(1), @nhijos tinyint,
    @hijosmenores tinyint, @Fechanac datetime, @nacion nvarchar(50), @carg_id int, @catLic_id nvarchar(10), @NumLicencia nvarchar(20),
    @puntoslic int, @estado nvarchar(20), @foto varbinary(max) = NULL
AS
BEGIN
    SET NOCOUNT ON
    UPDATE T_Empleados SET emp_apellidos = @apellido, emp_nombres = @nomb, emp_tpdoc_id = @tpdoc_id, emp_documento = @docu,
        emp_estadocivil = @ECivil, emp_nhijos = @nhijos, emp_hijosmenores = @hijosmenores, emp_fechanac = @Fechanac,
        emp_nacionalidad = @nacion, emp_carg_id = @carg_id, emp_catlicencia = @catLic_id, emp_nrolicencia = @NumLicencia,
        emp_puntoslic = @puntoslic, emp_estado = @estado, emp_foto = ISNULL(@foto, emp_foto)
    WHERE emp_id = @id
END
GO
CREATE TABLE T_PrivEmpleado (privemp_id int NOT NULL, emp_id int NOT NULL, PRIMARY KEY (privemp_id, emp_id))
GO
CREATE TABLE DocRenovable (doc_id int NOT NULL PRIMARY KEY, doc_nombre nvarchar(50) NOT NULL)
GO
CREATE TABLE ControlDocumentos (
    ncd_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ncd_emp_id int NOT NULL,
    ncd_doc_id int NOT NULL,
    ncd_fecinicio datetime NULL,
    ncd_fecfinal datetime NULL,
    ncd_observacion nvarchar(200) NULL
)
GO
CREATE VIEW V_ControlDocumentos AS
SELECT c.ncd_id, c.ncd_emp_id AS emp_id, d.doc_nombre AS Documento, c.ncd_fecinicio AS FechaInicio, c.ncd_fecfinal AS FechaFinal,
       c.ncd_observacion AS Observacion, CASE WHEN c.ncd_fecfinal >= CONVERT(date, GETDATE()) THEN 'Vigente' ELSE 'Vencido' END AS Estado
FROM ControlDocumentos c INNER JOIN DocRenovable d ON d.doc_id = c.ncd_doc_id
GO
CREATE PROCEDURE spCtrlDocumentos_insert @emp_id int, @doc_id int, @fecini datetime, @fecfin datetime, @obs nvarchar(200)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO ControlDocumentos (ncd_emp_id, ncd_doc_id, ncd_fecinicio, ncd_fecfinal, ncd_observacion) VALUES (@emp_id, @doc_id, @fecini, @fecfin, @obs)
END
GO
-- ===== Buses, cost centres of clients, mileage and documents =====
CREATE TABLE CCostoClicorp (ccclicorp_id int NOT NULL PRIMARY KEY, clicorp_nombre nvarchar(100) NOT NULL, ccclicorp_loc_id int NULL, ccclicorp_estado nvarchar(20) NULL)
GO
CREATE VIEW V_CcostoClicorp AS
SELECT c.ccclicorp_id, c.clicorp_nombre, l.loc_nombre AS Loc_Nombre, l.loc_Terminal AS Loc_Terminal, c.ccclicorp_estado AS Estado
FROM CCostoClicorp c LEFT JOIN Locales l ON l.loc_id = c.ccclicorp_loc_id
GO
CREATE TABLE CCBUS (
    ccbus_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    ccbus_cc_id int NOT NULL,
    ccbus_bus_id int NOT NULL,
    ccbus_fecingreso datetime NULL,
    ccbus_fecsalida datetime NULL,
    ccbus_estado nvarchar(20) NULL
)
GO
CREATE VIEW V_BusCCostos AS
SELECT x.ccbus_id AS id, x.ccbus_bus_id AS busid, x.ccbus_cc_id AS cc_id, c.clicorp_nombre AS CCosto, b.bus_nro AS Unidad,
       b.bus_placa AS Placa, x.ccbus_fecingreso AS Fec_Ingreso, x.ccbus_fecsalida AS Fec_Salida, x.ccbus_estado AS Estado, c.Loc_Terminal AS Sede
FROM CCBUS x
INNER JOIN T_Buses b ON b.bus_id = x.ccbus_bus_id
LEFT JOIN V_CcostoClicorp c ON c.ccclicorp_id = x.ccbus_cc_id
GO
CREATE PROCEDURE sp_ccbus_insert @cc_id int, @bus_id int, @fecha datetime
AS
BEGIN
    SET NOCOUNT ON
    UPDATE CCBUS SET ccbus_fecsalida = @fecha, ccbus_estado = 'Inactivo' WHERE ccbus_bus_id = @bus_id AND ccbus_estado = 'Activo'
    INSERT INTO CCBUS (ccbus_cc_id, ccbus_bus_id, ccbus_fecingreso, ccbus_fecsalida, ccbus_estado) VALUES (@cc_id, @bus_id, @fecha, '19000101', 'Activo')
END
GO
CREATE VIEW V_Buses AS
SELECT b.bus_id, b.bus_fechareg AS fechareg, b.bus_nro AS Unidad, b.bus_placa AS Placa, m.mar_nombre AS Marca, mo.mod_nombre AS Modelo,
       b.bus_chasis AS Chasis, b.bus_motor AS Motor, b.bus_anio AS AñoFab, b.bus_color AS Colores, b.bus_asientos AS Asientos,
       b.bus_pax AS Pax, b.bus_servicio AS TipoServicio, b.bus_observacion AS Observaciones, b.bus_galonaje AS galonaje,
       b.bus_rendimiento AS tanqueo, b.bus_gps AS ReceptorGps, b.bus_estado AS Estado, b.bus_tuc AS TUC, b.bus_ejes AS Ejes,
       b.bus_propietario AS Propietario, t.tpcarr_nombre AS Carroceria, b.bus_capacidad AS Capacidad, b.bus_codigocc AS CodCCbus
FROM T_Buses b
LEFT JOIN Marcas m ON m.mar_id = b.bus_mar_id
LEFT JOIN ModeloBus mo ON mo.mod_id = b.bus_mod_id
LEFT JOIN TipoCarroceria t ON t.tpcarr_id = b.bus_tpcarr_id
GO
CREATE VIEW V_BusesExport AS
SELECT Placa AS bus_placa, Unidad, Marca, Modelo, Chasis, Motor, AñoFab, Colores, Asientos, Pax, TipoServicio, Estado, TUC, Ejes,
       Propietario, Carroceria, Capacidad, CodCCbus
FROM V_Buses
GO
CREATE PROCEDURE spBuses_insert
    @bus_id int, @fechareg datetime, @nro nvarchar(20), @placa nvarchar(20), @mar_id int, @mod_id int, @chasis nvarchar(50), @motor nvarchar(50),
    @anio nvarchar(10), @color nvarchar(50), @asientos int, @pax int, @servicio nvarchar(50), @obs nvarchar(500), @galonaje decimal(18,2),
    @rendimiento decimal(18,2), @gps nvarchar(50), @tuc nvarchar(50), @ejes nvarchar(20), @estado nvarchar(20), @propietario nvarchar(100),
    @tpcarr_id int, @capacidad nvarchar(50), @codigocc nvarchar(50)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO T_Buses VALUES (@bus_id, @fechareg, @nro, @placa, @mar_id, @mod_id, @chasis, @motor, @anio, @color, @asientos, @pax, @servicio,
        @obs, @galonaje, @rendimiento, @gps, @tuc, @ejes, @estado, @propietario, @tpcarr_id, @capacidad, @codigocc)
END
GO
CREATE PROCEDURE spBuses_update
    @bus_id int, @fechareg datetime, @nro nvarchar(20), @placa nvarchar(20), @mar_id int, @mod_id int, @chasis nvarchar(50), @motor nvarchar(50),
    @anio nvarchar(10), @color nvarchar(50), @asientos int, @pax int, @servicio nvarchar(50), @obs nvarchar(500), @galonaje decimal(18,2),
    @rendimiento decimal(18,2), @gps nvarchar(50), @tuc nvarchar(50), @ejes nvarchar(20), @estado nvarchar(20), @propietario nvarchar(100),
    @tpcarr_id int, @capacidad nvarchar(50), @codigocc nvarchar(50)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE T_Buses SET bus_fechareg = @fechareg, bus_nro = @nro, bus_placa = @placa, bus_mar_id = @mar_id, bus_mod_id = @mod_id,
        bus_chasis = @chasis, bus_motor = @motor, bus_anio = @anio, bus_color = @color, bus_asientos = @asientos, bus_pax = @pax,
        bus_servicio = @servicio, bus_observacion = @obs, bus_galonaje = @galonaje, bus_rendimiento = @rendimiento, bus_gps = @gps,
        bus_tuc = @tuc, bus_ejes = @ejes, bus_estado = @estado, bus_propietario = @propietario, bus_tpcarr_id = @tpcarr_id,
        bus_capacidad = @capacidad, bus_codigocc = @codigocc
    WHERE bus_id = @bus_id
END
GO
CREATE PROCEDURE sp_KmInsert @bus_id int, @fecha datetime, @km decimal(18,2), @us_id int
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO ControlKM (ckm_bus_id, ckm_fecha, ckm_km, ckm_us_id) VALUES (@bus_id, @fecha, @km, @us_id)
END
GO
CREATE VIEW V_ControlKM AS
SELECT k.ckm_id, k.ckm_bus_id AS bus_id, b.bus_nro AS Unidad, b.bus_placa AS Placa, k.ckm_km AS Medida, k.ckm_fecha AS Fecha, k.ckm_us_id AS usid
FROM ControlKM k INNER JOIN T_Buses b ON b.bus_id = k.ckm_bus_id
GO
-- NomLocal: the workshop (V_Taller) of the unit's latest OT, as V_AlertasKM's Sede.
CREATE VIEW V_Kilometraje AS
SELECT k.Fecha, k.Unidad, k.Placa, k.Medida AS Km,
       (SELECT TOP 1 l.loc_nombre FROM OrdenTrabajo o INNER JOIN Locales l ON l.loc_id = o.ot_loc_id
        WHERE o.ot_bus_id = k.bus_id ORDER BY o.ot_fechaIngreso DESC) AS NomLocal
FROM V_ControlKM k
GO
CREATE TABLE Docs_Buses (
    Docs_Id int NOT NULL PRIMARY KEY,
    Docs_bus_id int NOT NULL,
    Docs_ctrlmtc_id int NOT NULL,
    Docs_fechareg datetime NULL,
    Docs_fecini datetime NULL,
    Docs_fecfin datetime NULL,
    Docs_costo decimal(18,2) NULL,
    Docs_Observacion nvarchar(500) NULL,
    Docs_estado nvarchar(20) NULL
)
GO
CREATE PROCEDURE spDocBuses_insert @id int, @bus_id int, @ctrlmtc_id int, @fecini datetime, @fecfin datetime, @costo decimal(18,2), @obs nvarchar(500), @estado nvarchar(20)
AS
BEGIN
    SET NOCOUNT ON
    IF @id > 0 AND EXISTS (SELECT 1 FROM Docs_Buses WHERE Docs_Id = @id)
        UPDATE Docs_Buses SET Docs_bus_id = @bus_id, Docs_ctrlmtc_id = @ctrlmtc_id, Docs_fecini = @fecini, Docs_fecfin = @fecfin,
            Docs_costo = @costo, Docs_Observacion = @obs, Docs_estado = @estado
        WHERE Docs_Id = @id
    ELSE
    BEGIN
        SELECT @id = ISNULL(MAX(Docs_Id), 0) + 1 FROM Docs_Buses
        INSERT INTO Docs_Buses VALUES (@id, @bus_id, @ctrlmtc_id, GETDATE(), @fecini, @fecfin, @costo, @obs, @estado)
    END
    SELECT @id
END
GO
CREATE VIEW V_Tolerancia0 AS
SELECT d.Docs_Id AS Docs_id, b.bus_nro AS unidad, b.bus_placa AS placa, c.ctrlmtc_nombre AS tipoCtrl, d.Docs_fechareg AS fechareg,
       d.Docs_fecini AS fechaini, d.Docs_fecfin AS Fechacaduca, d.Docs_costo AS costo, d.Docs_Observacion AS observacion,
       CASE WHEN d.Docs_fecfin >= CONVERT(date, GETDATE()) THEN 'Vigente' ELSE 'Caducado' END AS estado
FROM Docs_Buses d
INNER JOIN T_Buses b ON b.bus_id = d.Docs_bus_id
INNER JOIN CtrlMTC c ON c.ctrlmtc_id = d.Docs_ctrlmtc_id
GO
CREATE PROCEDURE spTolerancia0 @tipo nvarchar(30)
AS
BEGIN
    SET NOCOUNT ON
    SELECT ISNULL(d.Docs_Id, 0) AS Docs_id, b.bus_nro AS Unidad, b.bus_placa AS Placa, @tipo AS Documento,
           ISNULL(d.Docs_fecini, '19000101') AS FechaInicio, ISNULL(d.Docs_fecfin, '19000101') AS FechaFin,
           CASE WHEN d.Docs_Id IS NULL THEN 'Sin Registro' WHEN d.Docs_fecfin < CONVERT(date, GETDATE()) THEN 'Caducado'
                WHEN d.Docs_fecfin < DATEADD(DAY, 15, CONVERT(date, GETDATE())) THEN 'Por Vencer' ELSE 'Vigente' END AS Estado,
           d.Docs_costo AS Costo
    FROM T_Buses b
    LEFT JOIN Docs_Buses d ON d.Docs_Id = (SELECT MAX(x.Docs_Id) FROM Docs_Buses x INNER JOIN CtrlMTC c ON c.ctrlmtc_id = x.Docs_ctrlmtc_id
                                           WHERE x.Docs_bus_id = b.bus_id AND c.ctrlmtc_nombre = @tipo)
    WHERE b.bus_estado <> 'INACTIVO'
    ORDER BY b.bus_placa
END
GO
CREATE TABLE Identificador (ident_id int NOT NULL PRIMARY KEY, ident_nro nvarchar(20) NOT NULL, ident_capacidad int NULL, ident_estado nvarchar(20) NULL)
GO
-- ===== Attendance and extra services =====
CREATE TABLE ModoAsistencia (
    ModAsis_id int NOT NULL PRIMARY KEY,
    ModAsis_Nombre nvarchar(30) NOT NULL,
    ModAsis_Justifica nvarchar(50) NOT NULL,
    ModAsis_Estado nvarchar(20) NULL,
    ModAsis_Nivel int NULL
)
GO
CREATE TABLE MasterAsistencia (MAsis_id int NOT NULL PRIMARY KEY, MAsis_sede nvarchar(100) NOT NULL, MAsis_fecha date NOT NULL, MAsis_estado nvarchar(20) NULL)
GO
CREATE TABLE Asistencia (
    Asis_id int NOT NULL PRIMARY KEY,
    Asis_empid int NOT NULL,
    Asis_sede nvarchar(100) NOT NULL,
    Asis_fecentrada date NOT NULL,
    Asis_Estado nvarchar(30) NULL,
    Asis_Justifica nvarchar(50) NULL,
    Asis_Observa nvarchar(5) NULL
)
GO
CREATE VIEW V_Asistencia AS
SELECT a.Asis_id AS id, a.Asis_empid AS emp_id, e.Documento, e.Emp_Datos AS Nombres, a.Asis_Estado AS Estado, a.Asis_Justifica AS Justifica,
       a.Asis_sede AS Sede, a.Asis_Observa AS Observa, e.Cargo, a.Asis_fecentrada AS FEntrada, e.Modalidad
FROM Asistencia a INNER JOIN V_Empleados e ON e.emp_id = a.Asis_empid
GO
CREATE VIEW V_AsistenciaPlan AS
SELECT e.Documento AS Dni, e.Emp_Datos AS Nombres, e.Cargo, e.Fechaing AS FecIng,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 1 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D01,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 2 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D02,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 3 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D03,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 4 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D04,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 5 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D05,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 6 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D06,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 7 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D07,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 8 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D08,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 9 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D09,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 10 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D10,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 11 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D11,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 12 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D12,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 13 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D13,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 14 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D14,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 15 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D15,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 16 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D16,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 17 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D17,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 18 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D18,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 19 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D19,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 20 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D20,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 21 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D21,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 22 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D22,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 23 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D23,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 24 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D24,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 25 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D25,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 26 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D26,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 27 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D27,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 28 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D28,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 29 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D29,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 30 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D30,
       MAX(CASE WHEN DAY(a.Asis_fecentrada) = 31 THEN ISNULL(NULLIF(a.Asis_Justifica, ''), a.Asis_Estado) END) AS D31,
       a.Asis_sede AS Local, MONTH(a.Asis_fecentrada) AS Mes, YEAR(a.Asis_fecentrada) AS Año
FROM Asistencia a INNER JOIN V_Empleados e ON e.emp_id = a.Asis_empid
GROUP BY e.Documento, e.Emp_Datos, e.Cargo, e.Fechaing, a.Asis_sede, MONTH(a.Asis_fecentrada), YEAR(a.Asis_fecentrada)
GO
CREATE TABLE MontoServicio (mser_id int NOT NULL PRIMARY KEY, mser_loc_id int NOT NULL, mser_estasist nvarchar(5) NOT NULL, mser_monto decimal(18,2) NOT NULL)
GO
CREATE VIEW V_MontoServicio AS
SELECT m.mser_id, m.mser_monto AS Monto, m.mser_estasist AS EstAsist, l.loc_nombre AS Sede
FROM MontoServicio m INNER JOIN Locales l ON l.loc_id = m.mser_loc_id
GO
CREATE TABLE ServicioAdicional (
    SerAdd_id int NOT NULL PRIMARY KEY,
    SerAdd_asis_id int NOT NULL,
    SerAdd_emp_id int NOT NULL,
    SerAdd_fecha date NOT NULL,
    SerAdd_importe decimal(18,2) NULL,
    SerAdd_sede nvarchar(100) NULL,
    SerAdd_cliente int NULL,
    SerAdd_addasis nvarchar(10) NULL
)
GO
CREATE VIEW V_ServicioAdicional AS
SELECT s.SerAdd_id, s.SerAdd_asis_id, s.SerAdd_sede, s.SerAdd_fecha, s.SerAdd_importe, s.SerAdd_addasis, c.clicorp_nombre, e.Emp_Datos
FROM ServicioAdicional s
LEFT JOIN CCostoClicorp c ON c.ccclicorp_id = s.SerAdd_cliente
LEFT JOIN V_Empleados e ON e.emp_id = s.SerAdd_emp_id
GO
-- ===== Work orders: activities, plans, alerts, clients =====
CREATE TABLE CLIENTES2 (
    cli_id int NOT NULL PRIMARY KEY,
    cli_doc nvarchar(11) NULL,
    cli_Apellidos nvarchar(150) NULL,
    cli_Nombres nvarchar(150) NULL,
    cli_dir nvarchar(200) NULL,
    cli_telefono nvarchar(50) NULL,
    cli_correo nvarchar(100) NULL,
    cli_estado nvarchar(20) NULL,
    cli_codigo int NULL,
    cli_tpdoc nvarchar(1) NULL
)
GO
CREATE PROCEDURE spClienteInsert @nombres nvarchar(150), @razon nvarchar(150), @doc nvarchar(11), @dir nvarchar(200), @tel nvarchar(50),
    @estado nvarchar(20), @codigo int, @tpdoc nvarchar(1), @correo nvarchar(100)
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @id int
    SELECT @id = ISNULL(MAX(cli_id), 0) + 1 FROM CLIENTES2
    INSERT INTO CLIENTES2 VALUES (@id, @doc, @razon, @nombres, @dir, @tel, @correo, @estado, @codigo, @tpdoc)
    SELECT @id
END
GO
CREATE PROCEDURE spClienteUpdate @id int, @nombres nvarchar(150), @razon nvarchar(150), @doc nvarchar(11), @dir nvarchar(200), @tel nvarchar(50),
    @estado nvarchar(20), @codigo int, @tpdoc nvarchar(1), @correo nvarchar(100)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE CLIENTES2 SET cli_doc = @doc, cli_Apellidos = @razon, cli_Nombres = @nombres, cli_dir = @dir, cli_telefono = @tel,
        cli_correo = @correo, cli_estado = @estado, cli_codigo = @codigo, cli_tpdoc = @tpdoc WHERE cli_id = @id
END
GO
CREATE TABLE MasResponsables (resp_id int NOT NULL PRIMARY KEY, resp_ot_id int NOT NULL, resp_emp_id int NOT NULL, resp_principal int NULL)
GO
CREATE VIEW V_OrdenTrabajo AS
SELECT o.ot_id AS ID, b.bus_nro AS NroBus, b.bus_placa AS Placa, o.ot_fechaIngreso AS FApertura, o.ot_FechaSalida AS FCierre,
       t.tipoman_nombre AS TManten, ISNULL(c.Emp_Datos, '') AS Conductor, ISNULL(m.Emp_Datos, '') AS Mecanico, l.loc_nombre AS Taller, o.ot_km AS Km,
       o.ot_Comentario AS Comenta, o.ot_estado AS Estado, mo.mod_nombre AS Modelo, o.ot_inversion AS Inversion,
       o.ot_horomet AS Horometro, o.ot_cliente AS Cliente, o.ot_bus_id AS bus_id
FROM OrdenTrabajo o
LEFT JOIN T_Buses b ON b.bus_id = o.ot_bus_id
LEFT JOIN ModeloBus mo ON mo.mod_id = b.bus_mod_id
LEFT JOIN TipoMantenimiento t ON t.tipoman_id = o.ot_tipoMante
LEFT JOIN V_Empleados c ON c.emp_id = o.ot_emp_id
LEFT JOIN V_Empleados m ON m.emp_id = o.ot_emp_id2
LEFT JOIN Locales l ON l.loc_id = o.ot_loc_id
GO
CREATE TABLE Alertas (alert_id int NOT NULL PRIMARY KEY, alert_otid int NOT NULL, alert_bus_id int NULL, alert_tipoman_id int NULL, alert_fecha datetime NULL)
GO
CREATE TABLE DetAlerta (
    detalert_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    detalert_alert_id int NOT NULL,
    detalert_pm_id int NULL,
    detalert_fecha datetime NULL,
    detalert_km decimal(18,2) NULL
)
GO
CREATE PROCEDURE spAlerta_insert @ot_id int, @bus_id int, @tipoman_id int
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @id int
    SELECT @id = ISNULL(MAX(alert_id), 0) + 1 FROM Alertas
    INSERT INTO Alertas VALUES (@id, @ot_id, @bus_id, @tipoman_id, GETDATE())
END
GO
CREATE PROCEDURE spDetAlerta_Insert @alert_id int, @pm_id int, @fecha datetime, @km decimal(18,2)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO DetAlerta (detalert_alert_id, detalert_pm_id, detalert_fecha, detalert_km) VALUES (@alert_id, @pm_id, @fecha, @km)
END
GO
CREATE PROCEDURE spMMante_insert @bus_id int
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO MonitorMante (mmant_bus_id, mmant_pm_id, mmant_sem_id, mmant_km, mmant_fecha)
    SELECT @bus_id, p.pm_id, 1, ISNULL((SELECT MAX(k.ckm_km) FROM ControlKM k WHERE k.ckm_bus_id = @bus_id), 0), GETDATE()
    FROM PlanMantenimiento p
    WHERE p.pm_id <= 8 AND p.pm_estado = 'Activo' AND ISNULL(p.pm_kmAviso, 0) > 0
      AND NOT EXISTS (SELECT 1 FROM MonitorMante m WHERE m.mmant_bus_id = @bus_id AND m.mmant_pm_id = p.pm_id)
END
GO
CREATE TABLE Conceptos (
    concepto_id int NOT NULL PRIMARY KEY,
    Concepto_Nombre nvarchar(150) NOT NULL,
    Concepto_area_id int NULL,
    Concepto_sist_id int NULL,
    Concepto_Notas nvarchar(500) NULL,
    Concepto_Estado nvarchar(20) NULL,
    Concepto_Tiempo int NULL,
    Concepto_Alcance nvarchar(10) NULL
)
GO
CREATE VIEW V_Conceptos AS
SELECT c.concepto_id, c.Concepto_Nombre AS Nombre, a.area_nombre AS AreaTaller, s.sist_nombre AS Sistema, c.Concepto_Notas AS Notas,
       t.tipoman_nombre AS Mantenimiento, c.Concepto_Estado AS Estado, c.Concepto_Tiempo AS Tiempo
FROM Conceptos c
LEFT JOIN AreasTaller a ON a.area_id = c.Concepto_area_id
LEFT JOIN BusSistemas s ON s.sist_id = c.Concepto_sist_id
LEFT JOIN TipoMantenimiento t ON t.tipoman_ncorto = c.Concepto_Alcance
GO
CREATE PROCEDURE sp_concepto_insert @nombre nvarchar(150), @area_id int, @sist_id int, @notas nvarchar(500), @estado nvarchar(20), @tiempo int, @tipoman nvarchar(10)
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @id int
    SELECT @id = ISNULL(MAX(concepto_id), 0) + 1 FROM Conceptos
    INSERT INTO Conceptos VALUES (@id, @nombre, @area_id, @sist_id, @notas, @estado, @tiempo, @tipoman)
    SELECT @id
END
GO
CREATE PROCEDURE sp_concepto_Update @id int, @nombre nvarchar(150), @area_id int, @sist_id int, @notas nvarchar(500), @estado nvarchar(20), @tipoman nvarchar(10)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE Conceptos SET Concepto_Nombre = @nombre, Concepto_area_id = @area_id, Concepto_sist_id = @sist_id, Concepto_Notas = @notas,
        Concepto_Estado = @estado, Concepto_Alcance = @tipoman
    WHERE concepto_id = @id
    SELECT @id
END
GO
CREATE TABLE PlanManteModelo (
    pmm_id int NOT NULL PRIMARY KEY,
    pmm_mod_id int NOT NULL,
    pmm_pm_id int NOT NULL,
    pmm_concepto_id int NOT NULL,
    pmm_kmmaximo decimal(18,2) NULL
)
GO
CREATE VIEW V_PlanManteModelo AS
SELECT mo.mod_nombre AS Modelo, p.pm_nombre AS PlanM, p.pm_id, p.pm_prioridad AS prioridad, c.concepto_id, c.Nombre AS Actividad,
       c.AreaTaller AS Area, c.Sistema, ISNULL(x.pmm_kmmaximo, 0) AS Km_Maximo, x.pmm_mod_id AS mod_id
FROM PlanManteModelo x
INNER JOIN ModeloBus mo ON mo.mod_id = x.pmm_mod_id
INNER JOIN PlanMantenimiento p ON p.pm_id = x.pmm_pm_id
INNER JOIN V_Conceptos c ON c.concepto_id = x.pmm_concepto_id
GO
CREATE TABLE OTActividades (
    Act_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Act_Ot_Id int NOT NULL,
    Act_pm_id int NULL,
    Act_Concepto_id int NOT NULL,
    Act_Cantidad int NULL,
    Act_FecInicio datetime NULL,
    Act_FecTermino datetime NULL,
    Act_Observacion nvarchar(500) NULL,
    Act_Estado nvarchar(20) NULL,
    Act_Comodin1 int NULL,
    Act_KmMax decimal(18,2) NULL,
    Act_FechaEntrega datetime NULL,
    Act_HoraInicio datetime NULL,
    Act_TiempoEjec decimal(18,2) NULL,
    Act_EstadoTiempo nvarchar(20) NULL
)
GO
CREATE PROCEDURE spOTActividad_insert @ot_id int, @pm_id int, @concepto_id int, @cantidad int, @fecinicio datetime, @fectermino datetime,
    @observacion nvarchar(500), @estado nvarchar(20), @us_id int, @kmmax decimal(18,2) = 0
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO OTActividades (Act_Ot_Id, Act_pm_id, Act_Concepto_id, Act_Cantidad, Act_FecInicio, Act_FecTermino, Act_Observacion, Act_Estado,
        Act_Comodin1, Act_KmMax, Act_TiempoEjec)
    VALUES (@ot_id, @pm_id, @concepto_id, @cantidad, @fecinicio, @fectermino, @observacion, @estado, @us_id, @kmmax, 0)
END
GO
CREATE VIEW V_OTActividades AS
SELECT a.Act_id, a.Act_Ot_Id AS OT, o.ot_fechaIngreso AS FechaOt, o.ot_km AS KM, b.bus_placa AS Placa, l.loc_nombre AS Sede,
       p.pm_nombre AS TipoPlan, c.Mantenimiento AS TipoMant, a.Act_pm_id AS TipoMant_id, c.Nombre AS Actividad, c.Sistema, c.AreaTaller AS Area,
       a.Act_Concepto_id AS concepto_id, a.Act_FecInicio AS FechaInicio, a.Act_FecTermino AS FechaTermino, a.Act_Cantidad AS NroDias,
       a.Act_TiempoEjec AS Tiempo_Ejec, a.Act_Observacion AS Observacion, a.Act_Estado AS Estado, ISNULL(a.Act_EstadoTiempo, 'Pendiente') AS EstadoTiempo,
       CASE WHEN ISNULL(a.Act_KmMax, 0) > 0 THEN o.ot_km ELSE 0 END AS Km_Rev, a.Act_FecTermino AS Fec_Rev, a.Act_KmMax AS Km_Maximo,
       CAST(ISNULL(c.Tiempo, 0) / 60.0 AS decimal(18,2)) AS TiempoEstimado,
       CAST(ISNULL(c.Tiempo, 0) / 60.0 - ISNULL(a.Act_TiempoEjec, 0) AS decimal(18,2)) AS DifTiempo, o.ot_bus_id AS bus_id
FROM OTActividades a
LEFT JOIN OrdenTrabajo o ON o.ot_id = a.Act_Ot_Id
LEFT JOIN T_Buses b ON b.bus_id = o.ot_bus_id
LEFT JOIN Locales l ON l.loc_id = o.ot_loc_id
LEFT JOIN PlanMantenimiento p ON p.pm_id = a.Act_pm_id
LEFT JOIN V_Conceptos c ON c.concepto_id = a.Act_Concepto_id
GO
CREATE VIEW V_AlertaPreventiva AS
SELECT x.Placa, x.Fec_Rev, x.Km_Rev, x.ProxRevKM, x.Actividad, x.Sistema, x.Area, x.TipoMant,
       CASE WHEN x.Km_Rev = 0 THEN 1 WHEN x.ProxRevKM <= 0 THEN 3 WHEN x.ProxRevKM <= 1000 THEN 2 ELSE 1 END AS ValorSemaforo,
       x.Estado, x.Sede
FROM (SELECT a.Placa, a.Fec_Rev, a.Km_Rev, a.Actividad, a.Sistema, a.Area, a.TipoMant, a.Estado, a.Sede,
             CASE WHEN a.Km_Rev = 0 THEN 0
                  ELSE a.Km_Rev + a.Km_Maximo - ISNULL((SELECT MAX(k.ckm_km) FROM ControlKM k WHERE k.ckm_bus_id = a.bus_id), a.Km_Rev) END AS ProxRevKM
      FROM V_OTActividades a WHERE a.OT > 0) x
GO
CREATE TABLE historicoMant (
    hm_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    hm_bus_id int NOT NULL,
    hm_pm_id int NOT NULL,
    hm_fecha datetime NOT NULL,
    hm_ot_id int NULL,
    hm_km int NULL
)
GO
CREATE VIEW V_VencimientoMante AS
SELECT mo.mod_nombre AS Modelo, p.pm_nombre AS TipoPlan, b.bus_nro AS Unidad, MAX(h.hm_fecha) AS UltimoCambio,
       ISNULL(p.pm_kmAviso, 0) AS Km_Maximo
FROM historicoMant h
INNER JOIN T_Buses b ON b.bus_id = h.hm_bus_id
INNER JOIN PlanMantenimiento p ON p.pm_id = h.hm_pm_id
LEFT JOIN ModeloBus mo ON mo.mod_id = b.bus_mod_id
GROUP BY mo.mod_nombre, p.pm_nombre, b.bus_nro, p.pm_kmAviso
GO
CREATE FUNCTION dbo.fnrecorrido (@unidad nvarchar(20), @desde datetime)
RETURNS decimal(18,2)
AS
BEGIN
    DECLARE @bus int, @ini decimal(18,2), @fin decimal(18,2)
    SELECT @bus = bus_id FROM T_Buses WHERE bus_nro = @unidad
    SELECT @fin = MAX(ckm_km) FROM ControlKM WHERE ckm_bus_id = @bus
    SELECT TOP 1 @ini = ckm_km FROM ControlKM WHERE ckm_bus_id = @bus AND ckm_fecha <= @desde ORDER BY ckm_fecha DESC
    IF @ini IS NULL SELECT @ini = MIN(ckm_km) FROM ControlKM WHERE ckm_bus_id = @bus
    RETURN @fin - @ini
END
GO
-- ===== Articles, warehouse, inventory and kardex =====
CREATE PROCEDURE spClases_insert @id int, @nombre nvarchar(50), @debe nvarchar(20), @haber nvarchar(20), @sistcont nvarchar(2), @codtrib nvarchar(10)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO ClasesArt VALUES (@id, @nombre, @debe, @haber, @sistcont, @codtrib)
END
GO
CREATE PROCEDURE spClases_update @id int, @nombre nvarchar(50), @debe nvarchar(20), @haber nvarchar(20), @sistcont nvarchar(2), @codtrib nvarchar(10)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE ClasesArt SET clas_nombre = @nombre, clas_ctaDebe = @debe, clas_ctaHaber = @haber, clas_sistcont = @sistcont, clas_CodTributo = @codtrib
    WHERE clas_id = @id
END
GO
CREATE TABLE Articulos (
    art_id int NOT NULL PRIMARY KEY,
    art_codigo nvarchar(20) NULL,
    art_nombre nvarchar(200) NOT NULL,
    art_fam_id int NULL,
    art_mar_id int NULL,
    art_clas_id int NULL,
    art_um_id int NULL,
    art_precio decimal(18,2) NULL,
    art_stockmin decimal(18,2) NULL,
    art_stock decimal(18,2) NULL,
    art_pres_id int NULL,
    art_fecvcto decimal(18,2) NULL,
    art_kmvcto decimal(18,2) NULL,
    art_estado nvarchar(20) NULL,
    art_sist_id int NULL,
    art_alias1 nvarchar(100) NULL,
    art_alias2 nvarchar(100) NULL,
    art_ubicacion nvarchar(50) NULL
)
GO
CREATE PROCEDURE spArticulo_insert @codigo nvarchar(20), @nombre nvarchar(200), @fam_id int, @mar_id int, @clas_id int, @um_id int, @precio decimal(18,2),
    @stockmin decimal(18,2), @stock decimal(18,2), @pres_id int, @fecvcto decimal(18,2), @kmvcto decimal(18,2), @estado nvarchar(20), @sist_id int,
    @alias1 nvarchar(100), @alias2 nvarchar(100), @ubicacion nvarchar(50)
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @id int
    SELECT @id = ISNULL(MAX(art_id), 0) + 1 FROM Articulos
    INSERT INTO Articulos VALUES (@id, @codigo, @nombre, @fam_id, @mar_id, @clas_id, @um_id, @precio, @stockmin, @stock, @pres_id, @fecvcto, @kmvcto,
        @estado, @sist_id, @alias1, @alias2, @ubicacion)
    SELECT @id
END
GO
CREATE PROCEDURE spArticulo_update @id int, @codigo nvarchar(20), @nombre nvarchar(200), @fam_id int, @mar_id int, @clas_id int, @um_id int,
    @stockmin decimal(18,2), @pres_id int, @fecvcto decimal(18,2), @kmvcto decimal(18,2), @estado nvarchar(20), @sist_id int,
    @alias1 nvarchar(100), @alias2 nvarchar(100), @ubicacion nvarchar(50)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE Articulos SET art_codigo = @codigo, art_nombre = @nombre, art_fam_id = @fam_id, art_mar_id = @mar_id, art_clas_id = @clas_id,
        art_um_id = @um_id, art_stockmin = @stockmin, art_pres_id = @pres_id, art_fecvcto = @fecvcto, art_kmvcto = @kmvcto, art_estado = @estado,
        art_sist_id = @sist_id, art_alias1 = @alias1, art_alias2 = @alias2, art_ubicacion = @ubicacion
    WHERE art_id = @id
END
GO
CREATE TABLE ArticuloAlmacen (
    ArtAlm_id int NOT NULL PRIMARY KEY,
    ArtAlm_Art_id int NOT NULL,
    ArtAlm_Alm_id int NOT NULL,
    ArtAlm_stock decimal(18,2) NOT NULL DEFAULT 0
)
GO
CREATE PROCEDURE spArtAlm_insert @art_id int, @alm_id int
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @id int
    SELECT @id = ArtAlm_id FROM ArticuloAlmacen WHERE ArtAlm_Art_id = @art_id AND ArtAlm_Alm_id = @alm_id
    IF @id IS NULL
    BEGIN
        SELECT @id = ISNULL(MAX(ArtAlm_id), 0) + 1 FROM ArticuloAlmacen
        INSERT INTO ArticuloAlmacen VALUES (@id, @art_id, @alm_id, 0)
    END
    SELECT @id
END
GO
CREATE PROCEDURE spArtAlm_update @id int, @cantidad decimal(18,2)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE ArticuloAlmacen SET ArtAlm_stock = ArtAlm_stock + @cantidad WHERE ArtAlm_id = @id
END
GO
CREATE VIEW V_Articulos AS
SELECT a.art_id, a.art_codigo AS codigo, a.art_nombre AS Articulo, a.art_nombre + ISNULL(' - ' + m.mar_nombre, '') AS Descripcion,
       f.fam_nombre AS Familia, m.mar_nombre AS Marca, a.art_precio AS PrecioCompra, a.art_stockmin AS stockmin,
       ISNULL((SELECT SUM(x.ArtAlm_stock) FROM ArticuloAlmacen x WHERE x.ArtAlm_Art_id = a.art_id), 0) AS Stock, u.um_nombre AS UMedida,
       p.pres_nombre AS Presentacion, c.clas_nombre AS ClaseCatego, a.art_fecvcto AS FecVcto, a.art_kmvcto AS kmvcto, a.art_estado AS Estado,
       s.sist_nombre AS Sistema, a.art_alias1 AS Alias1, a.art_alias2 AS Alias2, a.art_ubicacion AS Ubicacion, c.clas_ctaDebe AS CtaDebe,
       c.clas_ctaHaber AS CtaHaber, c.clas_CodTributo AS CodTrib
FROM Articulos a
LEFT JOIN FamiliaArt f ON f.fam_id = a.art_fam_id
LEFT JOIN Marcas m ON m.mar_id = a.art_mar_id
LEFT JOIN UnidadMedida u ON u.um_id = a.art_um_id
LEFT JOIN Presentacion p ON p.pres_id = a.art_pres_id
LEFT JOIN ClasesArt c ON c.clas_id = a.art_clas_id
LEFT JOIN BusSistemas s ON s.sist_id = a.art_sist_id
GO
CREATE VIEW V_ArticuloAlmacen AS
SELECT x.ArtAlm_id, x.ArtAlm_Art_id AS art_id, x.ArtAlm_Alm_id AS loc_id, l.loc_nombre AS Almacen, x.ArtAlm_stock AS Stock,
       ISNULL(a.art_precio, 0) AS Precio
FROM ArticuloAlmacen x
INNER JOIN Locales l ON l.loc_id = x.ArtAlm_Alm_id
INNER JOIN Articulos a ON a.art_id = x.ArtAlm_Art_id
GO
CREATE TABLE MovInventario (
    movinv_id int NOT NULL PRIMARY KEY,
    movinv_fecha datetime NULL,
    movinv_motivo_id int NULL,
    movinv_operacion int NULL,
    movinv_numdoc nvarchar(30) NULL,
    movinv_ot_id int NULL,
    movinv_cc_id int NULL,
    movinv_loc_origen int NULL,
    movinv_loc_destino int NULL,
    movinv_emp_id int NULL,
    movinv_monto decimal(18,2) NULL,
    movinv_usuario nvarchar(50) NULL,
    movinv_local nvarchar(100) NULL,
    movinv_estado nvarchar(20) NULL,
    movinv_observa nvarchar(500) NULL,
    movinv_area_id int NULL
)
GO
CREATE PROCEDURE spMovInventario_insert @fecha datetime, @motivo_id int, @operacion int, @numdoc nvarchar(30), @ot_id int, @cc_id int, @origen int,
    @destino int, @emp_id int, @monto decimal(18,2), @usuario nvarchar(50), @local nvarchar(100), @estado nvarchar(20), @observa nvarchar(500), @area_id int
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @id int
    SELECT @id = ISNULL(MAX(movinv_id), 0) + 1 FROM MovInventario
    INSERT INTO MovInventario VALUES (@id, @fecha, @motivo_id, @operacion, @numdoc, @ot_id, @cc_id, @origen, @destino, @emp_id, @monto, @usuario,
        @local, @estado, @observa, @area_id)
    SELECT @id
END
GO
CREATE PROCEDURE spMovInventario_update @id int, @fecha datetime, @motivo_id int, @operacion int, @numdoc nvarchar(30), @ot_id int, @cc_id int,
    @origen int, @destino int, @emp_id int, @monto decimal(18,2), @usuario nvarchar(50), @local nvarchar(100), @estado nvarchar(20),
    @observa nvarchar(500), @area_id int
AS
BEGIN
    SET NOCOUNT ON
    UPDATE MovInventario SET movinv_fecha = @fecha, movinv_motivo_id = @motivo_id, movinv_operacion = @operacion, movinv_numdoc = @numdoc,
        movinv_ot_id = @ot_id, movinv_cc_id = @cc_id, movinv_loc_origen = @origen, movinv_loc_destino = @destino, movinv_emp_id = @emp_id,
        movinv_monto = @monto, movinv_usuario = @usuario, movinv_local = @local, movinv_estado = @estado, movinv_observa = @observa,
        movinv_area_id = @area_id
    WHERE movinv_id = @id
    SELECT @id
END
GO
CREATE PROCEDURE spOtArticulo_insert @fecha datetime, @motivo_id int, @operacion int, @numdoc nvarchar(30), @ot_id int, @cc_id int, @origen int,
    @destino int, @emp_id int, @monto decimal(18,2), @usuario nvarchar(50), @local nvarchar(100), @estado nvarchar(20), @observa nvarchar(500), @area_id int
AS
BEGIN
    SET NOCOUNT ON
    EXEC spMovInventario_insert @fecha, @motivo_id, @operacion, @numdoc, @ot_id, @cc_id, @origen, @destino, @emp_id, @monto, @usuario, @local,
        @estado, @observa, @area_id
END
GO
CREATE PROCEDURE spOtArticulo_update @id int, @fecha datetime, @motivo_id int, @operacion int, @numdoc nvarchar(30), @ot_id int, @cc_id int,
    @origen int, @destino int, @emp_id int, @monto decimal(18,2), @usuario nvarchar(50), @local nvarchar(100), @estado nvarchar(20),
    @observa nvarchar(500), @area_id int
AS
BEGIN
    SET NOCOUNT ON
    EXEC spMovInventario_update @id, @fecha, @motivo_id, @operacion, @numdoc, @ot_id, @cc_id, @origen, @destino, @emp_id, @monto, @usuario, @local,
        @estado, @observa, @area_id
END
GO
CREATE VIEW V_MovInventario AS
SELECT m.movinv_id, m.movinv_fecha AS Fecha, t.TipoInv_Nombre AS Motivo, m.movinv_numdoc AS Numdoc, l.loc_nombre AS Origen,
       c.cc_nombre AS CCosto, m.movinv_observa AS observa, m.movinv_motivo_id AS TipoInvID, m.movinv_ot_id AS NroOt, m.movinv_estado AS Estado
FROM MovInventario m
LEFT JOIN TipoInventario t ON t.TipoInv_id = m.movinv_motivo_id
LEFT JOIN Locales l ON l.loc_id = m.movinv_loc_origen
LEFT JOIN CCostos c ON c.cc_id = m.movinv_cc_id
GO
CREATE TABLE Inventario (
    inv_id int NOT NULL PRIMARY KEY,
    inv_alm_id int NOT NULL,
    inv_doc_id int NOT NULL,
    inv_fecha datetime NOT NULL,
    inv_tipoinv_id int NOT NULL,
    inv_art_id int NOT NULL,
    inv_cantidad decimal(18,2) NOT NULL,
    inv_precio decimal(18,2) NULL,
    inv_tpmoneda int NULL,
    inv_cc_id int NULL,
    inv_area_id int NULL,
    inv_bus_id int NULL,
    inv_tc decimal(18,4) NULL,
    inv_kard_id int NULL
)
GO
CREATE TABLE Kardex (
    kard_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    kard_prod_id int NOT NULL,
    kard_loc_id int NOT NULL,
    kard_tipoInv_id int NOT NULL,
    kard_docES_id int NULL,
    kard_tpdoc nvarchar(2) NULL,
    kard_numdoc nvarchar(30) NULL,
    kard_fecha datetime NOT NULL,
    kard_cantidad decimal(18,2) NOT NULL,
    kard_precio decimal(18,4) NULL,
    kard_saldo decimal(18,2) NULL,
    kard_ultimocoto decimal(18,4) NULL,
    kard_costopromedio decimal(18,4) NULL,
    kard_bus_id int NULL
)
GO
CREATE PROCEDURE sprKardex @art_id int, @fecha varchar(8)
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @desde datetime = DATEADD(DAY, 1, CAST(@fecha AS datetime))
    DECLARE @inv int, @loc int, @tipo int, @mov int, @doc int, @fec datetime, @cant decimal(18,2), @precio decimal(18,4), @bus int
    DECLARE @saldo decimal(18,2), @prom decimal(18,4), @ult decimal(18,4), @num nvarchar(30), @tpdoc nvarchar(2)
    DELETE Kardex WHERE kard_prod_id = @art_id AND kard_fecha >= @desde AND kard_tipoInv_id <> 16
    DECLARE cur CURSOR LOCAL FAST_FORWARD FOR
        SELECT i.inv_id, i.inv_alm_id, i.inv_tipoinv_id, t.TipoInv_Mov, i.inv_doc_id, i.inv_fecha, i.inv_cantidad,
               ISNULL(i.inv_precio, 0) * CASE WHEN i.inv_tpmoneda = 1 THEN ISNULL(i.inv_tc, 1) ELSE 1 END, i.inv_bus_id
        FROM Inventario i INNER JOIN TipoInventario t ON t.TipoInv_id = i.inv_tipoinv_id
        WHERE i.inv_art_id = @art_id AND NOT EXISTS (SELECT 1 FROM Kardex k WHERE k.kard_id = i.inv_kard_id)
        ORDER BY i.inv_fecha, i.inv_id
    OPEN cur
    FETCH NEXT FROM cur INTO @inv, @loc, @tipo, @mov, @doc, @fec, @cant, @precio, @bus
    WHILE @@FETCH_STATUS = 0
    BEGIN
        SELECT @saldo = 0, @prom = 0, @ult = 0, @num = NULL, @tpdoc = NULL
        SELECT TOP 1 @saldo = kard_saldo, @prom = kard_costopromedio, @ult = kard_ultimocoto FROM Kardex
        WHERE kard_prod_id = @art_id AND kard_loc_id = @loc AND kard_fecha <= @fec ORDER BY kard_fecha DESC, kard_id DESC
        -- kard_ultimocoto is the average unit cost, kard_costopromedio the value of the balance
        IF @tipo = 16
            SELECT @saldo = @cant, @ult = @precio, @prom = @cant * @precio
        ELSE IF @mov = 1
        BEGIN
            SET @saldo = @saldo + @cant
            SET @prom = @prom + @cant * @precio
            IF @saldo <> 0 SET @ult = @prom / @saldo
        END
        ELSE
        BEGIN
            SET @saldo = @saldo - @cant
            SELECT @precio = @ult, @prom = @saldo * @ult
        END
        IF @tipo = 1
            SELECT @num = oc_factura, @tpdoc = RIGHT('0' + CAST(oc_tipodocumento AS varchar(2)), 2) FROM Compras WHERE oc_id = @doc
        ELSE
            SELECT @num = movinv_numdoc, @tpdoc = '00' FROM MovInventario WHERE movinv_id = @doc
        INSERT INTO Kardex (kard_prod_id, kard_loc_id, kard_tipoInv_id, kard_docES_id, kard_tpdoc, kard_numdoc, kard_fecha, kard_cantidad, kard_precio,
            kard_saldo, kard_ultimocoto, kard_costopromedio, kard_bus_id)
        VALUES (@art_id, @loc, @tipo, CASE WHEN @tipo = 1 THEN @doc END, @tpdoc, @num, @fec, @cant, @precio, @saldo, @ult, @prom, @bus)
        UPDATE Inventario SET inv_kard_id = SCOPE_IDENTITY() WHERE inv_id = @inv
        FETCH NEXT FROM cur INTO @inv, @loc, @tipo, @mov, @doc, @fec, @cant, @precio, @bus
    END
    CLOSE cur
    DEALLOCATE cur
END
GO
CREATE PROCEDURE spInventario_Insert @loc_id int, @doc_id int, @fecha datetime, @tipoinv_id int, @art_id int, @cantidad decimal(18,2),
    @precio decimal(18,2), @area_id int, @bus_id int, @tc decimal(18,4) = 1, @moneda int = 0
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @id int, @mov int, @artalm int, @antes varchar(8)
    SELECT @id = ISNULL(MAX(inv_id), 0) + 1 FROM Inventario
    SELECT @mov = TipoInv_Mov FROM TipoInventario WHERE TipoInv_id = @tipoinv_id
    INSERT INTO Inventario (inv_id, inv_alm_id, inv_doc_id, inv_fecha, inv_tipoinv_id, inv_art_id, inv_cantidad, inv_precio, inv_tpmoneda, inv_cc_id,
        inv_area_id, inv_bus_id, inv_tc)
    VALUES (@id, @loc_id, @doc_id, @fecha, @tipoinv_id, @art_id, @cantidad, @precio, @moneda, NULL, @area_id, @bus_id, @tc)
    IF @tipoinv_id = 1
        UPDATE Articulos SET art_precio = @precio * CASE WHEN @moneda = 1 THEN @tc ELSE 1 END WHERE art_id = @art_id
    ELSE
    BEGIN
        SELECT @artalm = ArtAlm_id FROM ArticuloAlmacen WHERE ArtAlm_Art_id = @art_id AND ArtAlm_Alm_id = @loc_id
        IF @artalm IS NULL
        BEGIN
            SELECT @artalm = ISNULL(MAX(ArtAlm_id), 0) + 1 FROM ArticuloAlmacen
            INSERT INTO ArticuloAlmacen VALUES (@artalm, @art_id, @loc_id, 0)
        END
        UPDATE ArticuloAlmacen SET ArtAlm_stock = ArtAlm_stock + CASE WHEN @mov = 2 THEN -@cantidad ELSE @cantidad END WHERE ArtAlm_id = @artalm
    END
    SET @antes = CONVERT(varchar(8), DATEADD(DAY, -1, @fecha), 112)
    EXEC sprKardex @art_id, @antes
END
GO
CREATE VIEW V_Inventario AS
SELECT i.inv_id, i.inv_doc_id AS doc_id, i.inv_doc_id AS DocId, i.inv_doc_id, i.inv_tipoinv_id AS TipoInvId, i.inv_tipoinv_id,
       t.TipoInv_Nombre AS tipoInventario, i.inv_art_id AS art_id, a.art_codigo AS codigo, a.art_nombre AS Articulo, m.mar_nombre AS Marca,
       u.um_nombre AS Umedida, i.inv_cantidad AS Cantidad, i.inv_precio AS Precio,
       CAST(i.inv_precio * CASE WHEN i.inv_tpmoneda = 1 THEN ISNULL(i.inv_tc, 1) ELSE 1 END AS decimal(18,2)) AS ValorSoles,
       CAST(i.inv_cantidad * i.inv_precio AS decimal(18,2)) AS Importe, i.inv_fecha AS Fecha, l.loc_nombre AS Almacen, i.inv_bus_id AS bus_id
FROM Inventario i
INNER JOIN TipoInventario t ON t.TipoInv_id = i.inv_tipoinv_id
INNER JOIN Articulos a ON a.art_id = i.inv_art_id
LEFT JOIN Marcas m ON m.mar_id = a.art_mar_id
LEFT JOIN UnidadMedida u ON u.um_id = a.art_um_id
LEFT JOIN Locales l ON l.loc_id = i.inv_alm_id
GO
CREATE VIEW V_Kardex AS
SELECT k.kard_id, k.kard_prod_id AS art_id, k.kard_loc_id AS Loc_id, l.loc_nombre AS Almacen, k.kard_fecha AS Fecha, k.kard_tpdoc AS tpdocSunat,
       k.kard_numdoc AS Documento, t.TipoInv_CodSunat AS tpOperacion,
       CASE WHEN k.kard_tipoInv_id = 16 THEN t.TipoInv_Nombre WHEN t.TipoInv_Mov = 1 THEN 'Compras' ELSE 'Ventas' END AS Descripcion,
       CASE WHEN t.TipoInv_Mov = 1 THEN k.kard_cantidad ELSE 0 END AS CantE,
       CAST(CASE WHEN t.TipoInv_Mov = 1 THEN k.kard_precio ELSE 0 END AS decimal(18,2)) AS PrecioUe,
       CAST(CASE WHEN t.TipoInv_Mov = 1 THEN k.kard_cantidad * k.kard_precio ELSE 0 END AS decimal(18,2)) AS TotalEnt,
       CASE WHEN t.TipoInv_Mov = 2 THEN k.kard_cantidad ELSE 0 END AS CantSal,
       CAST(CASE WHEN t.TipoInv_Mov = 2 THEN k.kard_precio ELSE 0 END AS decimal(18,2)) AS PrecioSal,
       CAST(CASE WHEN t.TipoInv_Mov = 2 THEN k.kard_cantidad * k.kard_precio ELSE 0 END AS decimal(18,2)) AS TotalSal,
       k.kard_saldo AS CantTotal, CAST(k.kard_ultimocoto AS decimal(18,2)) AS PrecioProm,
       CAST(k.kard_costopromedio AS decimal(18,2)) AS TotalProm, t.TipoInv_Mov AS TipoMov, a.art_codigo AS CodArt,
       a.art_nombre AS Articulo, CASE WHEN t.TipoInv_Mov = 2 THEN b.bus_placa END AS Placa, k.kard_bus_id AS bus_id
FROM Kardex k
INNER JOIN TipoInventario t ON t.TipoInv_id = k.kard_tipoInv_id
INNER JOIN Articulos a ON a.art_id = k.kard_prod_id
LEFT JOIN Locales l ON l.loc_id = k.kard_loc_id
LEFT JOIN T_Buses b ON b.bus_id = k.kard_bus_id
GO
CREATE VIEW V_SistContable AS
SELECT v.Fecha AS fecha, v.Loc_id, c.clas_ctaHaber AS Clas_ctaHaber, c.clas_ctaDebe, v.TotalSal AS PrecioSal, c.clas_nombre AS NombreClase,
       ISNULL(b.bus_codigocc, '') AS bus_ccbus
FROM V_Kardex v
INNER JOIN Articulos a ON a.art_id = v.art_id
INNER JOIN ClasesArt c ON c.clas_id = a.art_clas_id
LEFT JOIN T_Buses b ON b.bus_id = v.bus_id
WHERE v.TipoMov = 2 AND c.clas_sistcont = 'SI'
GO
CREATE PROCEDURE spKardexSaldo @fecha varchar(8), @loc_id int
AS
BEGIN
    SET NOCOUNT ON
    SELECT ROW_NUMBER() OVER (ORDER BY a.art_nombre) AS row, a.art_codigo AS CodArt, a.art_nombre AS ARTICULO, u.um_nombre AS UMedida,
           k.kard_saldo AS CantTotal, CAST(k.kard_ultimocoto AS decimal(18,2)) AS C_Unit,
           CAST(k.kard_costopromedio AS decimal(18,2)) AS CostoTotal
    FROM Kardex k
    INNER JOIN Articulos a ON a.art_id = k.kard_prod_id
    LEFT JOIN UnidadMedida u ON u.um_id = a.art_um_id
    WHERE k.kard_loc_id = @loc_id
      AND k.kard_id = (SELECT TOP 1 x.kard_id FROM Kardex x WHERE x.kard_prod_id = k.kard_prod_id AND x.kard_loc_id = @loc_id
                       AND x.kard_fecha < DATEADD(DAY, 1, CAST(@fecha AS datetime)) ORDER BY x.kard_fecha DESC, x.kard_id DESC)
END
GO
CREATE PROCEDURE spKardexCostoVenta @desde datetime, @hasta datetime, @loc_id int
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @fin datetime = DATEADD(DAY, 1, @hasta)
    SELECT ROW_NUMBER() OVER (ORDER BY x.ARTICULO) AS row, x.CodArt, x.codCont, x.ARTICULO, x.CantidadINV, x.TotalInv, x.CantEnt, x.TotEnt,
           x.CantSal, x.TotalSal, x.CantidadINV + x.CantEnt - x.CantSal AS CantSaldo, x.TotalInv + x.TotEnt - x.TotalSal AS TotalSaldo,
           CAST(CASE WHEN x.CantidadINV + x.CantEnt - x.CantSal <> 0
                     THEN (x.TotalInv + x.TotEnt - x.TotalSal) / (x.CantidadINV + x.CantEnt - x.CantSal) ELSE 0 END AS decimal(18,2)) AS PrecioUnit,
           x.TotalSal AS TotalCVenta
    FROM (SELECT a.art_codigo AS CodArt, c.clas_ctaDebe AS codCont, a.art_nombre AS ARTICULO,
                 ISNULL((SELECT TOP 1 k.kard_saldo FROM Kardex k WHERE k.kard_prod_id = a.art_id AND k.kard_loc_id = @loc_id AND k.kard_fecha < @desde
                         ORDER BY k.kard_fecha DESC, k.kard_id DESC), 0) AS CantidadINV,
                 ISNULL((SELECT TOP 1 CAST(k.kard_costopromedio AS decimal(18,2)) FROM Kardex k WHERE k.kard_prod_id = a.art_id
                         AND k.kard_loc_id = @loc_id AND k.kard_fecha < @desde ORDER BY k.kard_fecha DESC, k.kard_id DESC), 0) AS TotalInv,
                 ISNULL((SELECT SUM(v.CantE) FROM V_Kardex v WHERE v.art_id = a.art_id AND v.Loc_id = @loc_id AND v.Fecha >= @desde AND v.Fecha < @fin), 0) AS CantEnt,
                 ISNULL((SELECT SUM(v.TotalEnt) FROM V_Kardex v WHERE v.art_id = a.art_id AND v.Loc_id = @loc_id AND v.Fecha >= @desde AND v.Fecha < @fin), 0) AS TotEnt,
                 ISNULL((SELECT SUM(v.CantSal) FROM V_Kardex v WHERE v.art_id = a.art_id AND v.Loc_id = @loc_id AND v.Fecha >= @desde AND v.Fecha < @fin), 0) AS CantSal,
                 ISNULL((SELECT SUM(v.TotalSal) FROM V_Kardex v WHERE v.art_id = a.art_id AND v.Loc_id = @loc_id AND v.Fecha >= @desde AND v.Fecha < @fin), 0) AS TotalSal
          FROM Articulos a LEFT JOIN ClasesArt c ON c.clas_id = a.art_clas_id
          WHERE EXISTS (SELECT 1 FROM Kardex k WHERE k.kard_prod_id = a.art_id AND k.kard_loc_id = @loc_id AND k.kard_fecha < @fin)) x
END
GO
CREATE VIEW V_SalidaRptos AS
SELECT i.inv_doc_id AS doc_id, l.loc_nombre AS Almacen, i.inv_fecha AS Fecha, b.bus_nro AS Bus, b.bus_placa AS Placa, i.inv_cantidad AS Cantidad,
       a.art_nombre AS Repuesto, i.inv_precio AS Precio, CAST(i.inv_cantidad * i.inv_precio AS decimal(18,2)) AS Importe, m.movinv_numdoc AS Serie,
       m.movinv_ot_id AS NroOt
FROM Inventario i
INNER JOIN TipoInventario t ON t.TipoInv_id = i.inv_tipoinv_id
INNER JOIN Articulos a ON a.art_id = i.inv_art_id
LEFT JOIN MovInventario m ON m.movinv_id = i.inv_doc_id
LEFT JOIN T_Buses b ON b.bus_id = i.inv_bus_id
LEFT JOIN Locales l ON l.loc_id = i.inv_alm_id
WHERE t.TipoInv_Mov = 2
GO
CREATE VIEW V_SalidaRepuestos AS
SELECT doc_id, Almacen, Fecha, Bus, Placa, Cantidad, Repuesto, Precio, Importe FROM V_SalidaRptos
GO
CREATE VIEW V_OTBusArticulos AS
SELECT NroOt, Fecha, Placa, Repuesto AS Repuestos, Cantidad AS Cant, Precio, Importe FROM V_SalidaRptos WHERE NroOt > 0
GO
CREATE PROCEDURE spGastosBus_mes @anio int, @mes1 int, @mes2 int
AS
BEGIN
    SET NOCOUNT ON
    SELECT Bus AS Unidad, Placa, MONTH(Fecha) AS NroMes, DATENAME(MONTH, Fecha) AS Mes, SUM(Importe) AS Importe
    FROM V_SalidaRptos
    WHERE YEAR(Fecha) = @anio AND MONTH(Fecha) BETWEEN @mes1 AND @mes2
    GROUP BY Bus, Placa, MONTH(Fecha), DATENAME(MONTH, Fecha)
    ORDER BY Bus, NroMes
END
GO
CREATE TABLE GuiaTraslado (
    guia_id int NOT NULL PRIMARY KEY,
    guia_fecha datetime NOT NULL,
    guia_loc_origen int NOT NULL,
    guia_loc_destino int NOT NULL,
    guia_motivo nvarchar(200) NULL,
    guia_us_id int NULL,
    guia_loc_id int NULL,
    guia_transportista nvarchar(100) NULL,
    guia_placa nvarchar(20) NULL,
    guia_observacion nvarchar(200) NULL,
    guia_estado nvarchar(20) NULL
)
GO
-- ===== Suppliers, requests, purchase orders, payments =====
CREATE TABLE Proveedores (
    prov_id int NOT NULL PRIMARY KEY,
    prov_nombre nvarchar(150) NOT NULL,
    prov_doc nvarchar(11) NULL,
    prov_contacto nvarchar(100) NULL,
    prov_ubigeo_id int NULL,
    prov_direccion nvarchar(200) NULL,
    prov_telefono nvarchar(50) NULL,
    prov_correo nvarchar(100) NULL,
    prov_estado nvarchar(20) NULL,
    prov_diapago int NULL
)
GO
CREATE PROCEDURE sp_Provee_insert @nombre nvarchar(150), @doc nvarchar(11), @contacto nvarchar(100), @ubigeo_id int, @dir nvarchar(200),
    @tel nvarchar(50), @correo nvarchar(100), @estado nvarchar(20), @diapago int
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @id int
    SELECT @id = ISNULL(MAX(prov_id), 0) + 1 FROM Proveedores
    INSERT INTO Proveedores VALUES (@id, @nombre, @doc, @contacto, @ubigeo_id, @dir, @tel, @correo, @estado, @diapago)
END
GO
CREATE PROCEDURE sp_Provee_update @id int, @nombre nvarchar(150), @doc nvarchar(11), @contacto nvarchar(100), @ubigeo_id int, @dir nvarchar(200),
    @tel nvarchar(50), @correo nvarchar(100), @estado nvarchar(20), @diapago int
AS
BEGIN
    SET NOCOUNT ON
    UPDATE Proveedores SET prov_nombre = @nombre, prov_doc = @doc, prov_contacto = @contacto, prov_ubigeo_id = @ubigeo_id, prov_direccion = @dir,
        prov_telefono = @tel, prov_correo = @correo, prov_estado = @estado, prov_diapago = @diapago
    WHERE prov_id = @id
END
GO
CREATE VIEW V_Proveedor AS
SELECT p.prov_id AS Prov_id, p.prov_doc AS NroRuc, p.prov_nombre AS Proveedor, p.prov_contacto AS Contacto, p.prov_direccion AS Direccion,
       p.prov_telefono AS Telefono, p.prov_correo AS Correo, p.prov_estado AS Estado, u.ubigeo_Departamento AS Departamento,
       u.ubigeo_Provincia AS Provincia, u.ubigeo_Distrito AS Distrito,
       CASE p.prov_diapago WHEN 1 THEN 'Domingo' WHEN 2 THEN 'Lunes' WHEN 3 THEN 'Martes' WHEN 4 THEN 'Miércoles' WHEN 5 THEN 'Jueves'
            WHEN 6 THEN 'Viernes' WHEN 7 THEN 'Sábado' ELSE '' END AS DiaPago
FROM Proveedores p LEFT JOIN Ubigeo u ON u.ubigeo_id = p.prov_ubigeo_id
GO
CREATE TABLE CuentasProveedor (
    ctaprov_id int NOT NULL PRIMARY KEY,
    ctaprov_prov_id int NOT NULL,
    ctaprov_ban_id int NULL,
    ctaprov_moneda nvarchar(10) NULL,
    ctaprov_nrocuenta nvarchar(30) NULL,
    ctaprov_cci nvarchar(30) NULL
)
GO
CREATE TABLE PedidosTaller (
    ped_id int NOT NULL PRIMARY KEY,
    ped_ot_id int NULL,
    ped_fechasol datetime NULL,
    ped_cc_id int NULL,
    ped_bus_id int NULL,
    ped_loc_id int NULL,
    ped_emp_id int NULL,
    ped_local nvarchar(100) NULL,
    ped_usuario nvarchar(50) NULL,
    ped_tipopedido nvarchar(20) NULL,
    ped_observacion nvarchar(500) NULL,
    ped_estado nvarchar(20) NULL,
    ped_fechaautoriza datetime NULL,
    ped_monto decimal(18,2) NULL,
    ped_importancia int NULL,
    ped_NroCompra int NULL,
    ped_dtformapago nvarchar(200) NULL
)
GO
CREATE PROCEDURE sppedidostaller_insert @id int, @ot_id int, @fecha datetime, @cc_id int, @bus_id int, @loc_id int, @emp_id int, @local nvarchar(100),
    @usuario nvarchar(50), @tipo nvarchar(20), @obs nvarchar(500), @estado nvarchar(20)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO PedidosTaller (ped_id, ped_ot_id, ped_fechasol, ped_cc_id, ped_bus_id, ped_loc_id, ped_emp_id, ped_local, ped_usuario, ped_tipopedido,
        ped_observacion, ped_estado, ped_fechaautoriza, ped_monto, ped_importancia, ped_NroCompra, ped_dtformapago)
    VALUES (@id, @ot_id, @fecha, @cc_id, @bus_id, @loc_id, @emp_id, @local, @usuario, @tipo, @obs, @estado, '19000101', 0, 1, 0, '')
END
GO
CREATE PROCEDURE sppedidostaller_update @id int, @fecha datetime, @cc_id int, @bus_id int, @loc_id int, @emp_id int, @local nvarchar(100),
    @usuario nvarchar(50), @tipo nvarchar(20), @obs nvarchar(500), @estado nvarchar(20)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE PedidosTaller SET ped_fechasol = @fecha, ped_cc_id = @cc_id, ped_bus_id = @bus_id, ped_loc_id = @loc_id, ped_emp_id = @emp_id,
        ped_local = @local, ped_usuario = @usuario, ped_tipopedido = @tipo, ped_observacion = @obs, ped_estado = @estado
    WHERE ped_id = @id
END
GO
CREATE PROCEDURE spPedtallerEstado_update @id int, @estado nvarchar(20)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE PedidosTaller SET ped_estado = @estado WHERE ped_id = @id
END
GO
CREATE TABLE DTPedidosTaller (
    dtp_id int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    dtp_ped_id int NOT NULL,
    dtp_oc int NULL,
    dtp_art_id int NOT NULL,
    dtp_cantsol decimal(18,2) NULL,
    dtp_cantcomp decimal(18,2) NULL,
    dtp_precio decimal(18,2) NULL,
    dtp_estado nvarchar(20) NULL,
    dtp_kardex decimal(18,2) NULL
)
GO
CREATE PROCEDURE spDtpedidos_insert @ped_id int, @art_id int, @precio decimal(18,2), @cantidad decimal(18,2), @kardex decimal(18,2)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO DTPedidosTaller (dtp_ped_id, dtp_oc, dtp_art_id, dtp_cantsol, dtp_cantcomp, dtp_precio, dtp_estado, dtp_kardex)
    VALUES (@ped_id, 0, @art_id, @cantidad, @cantidad, @precio, 'Pedido', @kardex)
END
GO
CREATE PROCEDURE spDtpedidosSolicita_insert @ped_id int, @art_id int, @precio decimal(18,2), @cantidad decimal(18,2), @kardex decimal(18,2)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO DTPedidosTaller (dtp_ped_id, dtp_oc, dtp_art_id, dtp_cantsol, dtp_cantcomp, dtp_precio, dtp_estado, dtp_kardex)
    VALUES (@ped_id, 0, @art_id, @cantidad, @cantidad, @precio, 'Solicita', @kardex)
END
GO
CREATE PROCEDURE spDtpedidos_update @id int, @cantcomp decimal(18,2), @precio decimal(18,2)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE DTPedidosTaller SET dtp_cantcomp = @cantcomp, dtp_precio = @precio WHERE dtp_id = @id
END
GO
CREATE PROCEDURE spDtCotizacion_insert @ped_id int, @art_id int, @precio decimal(18,2), @cantsol decimal(18,2), @cantcomp decimal(18,2), @oc_id int
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO DTPedidosTaller (dtp_ped_id, dtp_oc, dtp_art_id, dtp_cantsol, dtp_cantcomp, dtp_precio, dtp_estado, dtp_kardex)
    VALUES (@ped_id, @oc_id, @art_id, @cantsol, @cantcomp, @precio, 'Cotizacion', 0)
END
GO
CREATE PROCEDURE spDtPDtC_update @id int, @oc_id int, @estado nvarchar(20)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE DTPedidosTaller SET dtp_oc = @oc_id, dtp_estado = @estado WHERE dtp_id = @id
END
GO
CREATE TABLE Compras (
    oc_id int NOT NULL PRIMARY KEY,
    oc_ped_id int NULL,
    oc_prov_id int NULL,
    oc_cc_id int NULL,
    oc_formapago_id int NULL,
    oc_tipodocumento int NULL,
    oc_empautoriza_id int NULL,
    oc_dependecia int NULL,
    oc_correlativo int NULL,
    oc_nropagos int NULL,
    oc_tc decimal(18,4) NULL,
    oc_monto decimal(18,2) NULL,
    oc_fechaorden datetime NULL,
    oc_fechaautoriza datetime NULL,
    oc_fechacompra datetime NULL,
    oc_fechaabono datetime NULL,
    oc_serie nvarchar(20) NULL,
    oc_tipomoneda nvarchar(10) NULL,
    oc_estado nvarchar(20) NULL,
    oc_estadopago nvarchar(20) NULL,
    oc_usuarioautoriza nvarchar(50) NULL,
    oc_usuariolog nvarchar(500) NULL,
    oc_locallog nvarchar(100) NULL,
    oc_localsol nvarchar(100) NULL,
    oc_dtformapago nvarchar(200) NULL,
    oc_nrocotprov nvarchar(50) NULL,
    oc_factura nvarchar(50) NULL,
    oc_guia nvarchar(50) NULL,
    oc_tipopedido nvarchar(20) NULL
)
GO
SELECT * INTO TmpCompras FROM Compras WHERE 1 = 0
GO
CREATE PROCEDURE spPedidoCompra_insert @ped_id int, @prov_id int, @moneda nvarchar(10), @serie nvarchar(20), @estado nvarchar(20) = 'Cotizacion'
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @id int
    SELECT @id = ISNULL(MAX(oc_id), 0) + 1 FROM Compras
    INSERT INTO Compras (oc_id, oc_ped_id, oc_prov_id, oc_cc_id, oc_formapago_id, oc_tipodocumento, oc_empautoriza_id, oc_dependecia, oc_correlativo,
        oc_nropagos, oc_tc, oc_monto, oc_fechaorden, oc_fechaautoriza, oc_fechacompra, oc_fechaabono, oc_serie, oc_tipomoneda, oc_estado,
        oc_estadopago, oc_usuarioautoriza, oc_usuariolog, oc_locallog, oc_localsol, oc_dtformapago, oc_nrocotprov, oc_factura, oc_guia, oc_tipopedido)
    SELECT @id, @ped_id, @prov_id, p.ped_cc_id, 1, 1, 0, 0, 0, 1, 1, 0, '19000101', '19000101', GETDATE(), '19000101', @serie, @moneda, @estado,
        'Pendiente', NULL, '', '', p.ped_local, p.ped_dtformapago, '', '', '', p.ped_tipopedido
    FROM PedidosTaller p WHERE p.ped_id = @ped_id
END
GO
CREATE PROCEDURE spPedidoCompraD_insert @ped_id int, @prov_id int, @moneda nvarchar(10), @serie nvarchar(20)
AS
BEGIN
    SET NOCOUNT ON
    EXEC spPedidoCompra_insert @ped_id, @prov_id, @moneda, @serie, 'OrdenDirecta'
END
GO
CREATE PROCEDURE spPedidoCompra_update @id int, @prov_id int, @moneda nvarchar(10), @serie nvarchar(20)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE Compras SET oc_prov_id = @prov_id, oc_tipomoneda = @moneda, oc_serie = @serie WHERE oc_id = @id
END
GO
CREATE TABLE ProvisionPagos (
    prov_id int NOT NULL PRIMARY KEY,
    prov_fecha datetime NULL,
    prov_cc_id int NULL,
    prov_origen_id nvarchar(20) NULL,
    prov_prov_id int NULL,
    prov_tpdoc_id int NULL,
    prov_nrodoc nvarchar(30) NULL,
    prov_observa nvarchar(200) NULL,
    prov_fechavence datetime NULL,
    prov_moneda nvarchar(10) NULL,
    prov_monto decimal(18,2) NULL,
    prov_estado nvarchar(20) NULL,
    prov_norden int NULL,
    prov_pedido nvarchar(30) NULL,
    prov_estadopago nvarchar(20) NULL,
    prov_nrocuota int NULL,
    prov_formapago nvarchar(20) NULL,
    prov_tipo nvarchar(20) NULL,
    prov_porcentaje decimal(18,2) NULL
)
GO
CREATE VIEW V_ProvisionPagos AS
SELECT v.prov_id AS ID, v.prov_origen_id AS OrigenId, v.prov_fechavence AS FechaVcto, v.prov_monto AS Monto, v.prov_nrocuota AS NroCuota,
       v.prov_formapago AS FormaPago, v.prov_porcentaje AS Porcentaje, p.prov_nombre AS Proveedor, v.prov_estado AS Estado, v.prov_moneda AS Moneda
FROM ProvisionPagos v LEFT JOIN Proveedores p ON p.prov_id = v.prov_prov_id
GO
CREATE TABLE Letras (
    Let_id int NOT NULL PRIMARY KEY,
    Let_Prov_id int NULL,
    Let_Estado nvarchar(20) NULL,
    Let_Importe decimal(18,2) NULL,
    Let_Moneda nvarchar(10) NULL,
    Let_FecVence datetime NULL,
    Let_FecGiro datetime NULL,
    Let_Sede nvarchar(100) NULL,
    Let_Numero nvarchar(30) NULL,
    Let_Referencia nvarchar(100) NULL,
    Let_Lugar nvarchar(100) NULL
)
GO
CREATE TABLE DetalleOcLetras (OcLet_Id int NOT NULL PRIMARY KEY, OCLet_LetId int NOT NULL, OcLet_OcId int NOT NULL, OcLet_Importe decimal(18,2) NULL)
GO
CREATE VIEW V_Letras AS
SELECT l.Let_id AS Id, p.prov_nombre AS Proveedor, l.Let_Numero AS Numero, l.Let_Referencia AS Referencia, l.Let_FecGiro AS FGiro,
       l.Let_Lugar AS LGiro, l.Let_FecVence AS Vencimiento, l.Let_Moneda AS Moneda, l.Let_Importe AS Importe,
       (SELECT MAX(v.prov_fechavence) FROM ProvisionPagos v WHERE v.prov_formapago = 'Letras' AND v.prov_origen_id = CAST(l.Let_id AS nvarchar(20))) AS FPago,
       (SELECT SUM(v.prov_monto) FROM ProvisionPagos v WHERE v.prov_formapago = 'Letras' AND v.prov_origen_id = CAST(l.Let_id AS nvarchar(20))) AS IPago,
       l.Let_Sede AS Sede, l.Let_Estado AS EstLet
FROM Letras l LEFT JOIN Proveedores p ON p.prov_id = l.Let_Prov_id
GO
CREATE VIEW V_DetalleLetra AS
SELECT d.OcLet_Id AS ID, d.OCLet_LetId AS LetID, c.oc_ped_id AS NroPedido, c.oc_factura AS Factura, c.oc_tipomoneda AS Tipomoneda,
       d.OcLet_Importe AS Monto, d.OcLet_OcId AS Oc_id
FROM DetalleOcLetras d LEFT JOIN Compras c ON c.oc_id = d.OcLet_OcId
GO
-- ===== Expenses and cash =====
CREATE TABLE Egresos (
    egr_id int NOT NULL PRIMARY KEY,
    egr_fecha datetime NULL,
    egr_cc_id int NULL,
    egr_refdoc_id int NULL,
    egr_tpegr_id int NULL,
    egr_tipodoc_id int NULL,
    egr_serie nvarchar(20) NULL,
    egr_nrodoc nvarchar(30) NULL,
    egr_descripcion nvarchar(500) NULL,
    egr_monto decimal(18,2) NULL,
    egr_detraccion decimal(18,2) NULL,
    egr_retencion decimal(18,2) NULL,
    egr_local nvarchar(100) NULL,
    egr_usuario nvarchar(50) NULL,
    egr_estado nvarchar(20) NULL
)
GO
CREATE PROCEDURE spEgresos_insert @id int, @fecha datetime, @cc_id int, @refdoc_id int, @tpegr_id int, @tipodoc_id int, @serie nvarchar(20),
    @nrodoc nvarchar(30), @descripcion nvarchar(500), @monto decimal(18,2), @detraccion decimal(18,2), @retencion decimal(18,2),
    @local nvarchar(100), @usuario nvarchar(50)
AS
BEGIN
    SET NOCOUNT ON
    IF @id > 0 AND EXISTS (SELECT 1 FROM Egresos WHERE egr_id = @id)
        UPDATE Egresos SET egr_fecha = @fecha, egr_cc_id = @cc_id, egr_refdoc_id = @refdoc_id, egr_tpegr_id = @tpegr_id, egr_tipodoc_id = @tipodoc_id,
            egr_serie = @serie, egr_nrodoc = @nrodoc, egr_descripcion = @descripcion, egr_monto = @monto, egr_detraccion = @detraccion,
            egr_retencion = @retencion, egr_local = @local, egr_usuario = @usuario, egr_estado = 'Modificado'
        WHERE egr_id = @id
    ELSE
    BEGIN
        SELECT @id = ISNULL(MAX(egr_id), 0) + 1 FROM Egresos
        INSERT INTO Egresos VALUES (@id, @fecha, @cc_id, @refdoc_id, @tpegr_id, @tipodoc_id, @serie, @nrodoc, @descripcion, @monto, @detraccion,
            @retencion, @local, @usuario, 'Registrado')
    END
    IF @refdoc_id > 0
        UPDATE Compras SET oc_estadopago = 'CANCELADO', oc_fechaabono = @fecha WHERE oc_id = @refdoc_id
    SELECT @id
END
GO
CREATE VIEW V_Egresos AS
SELECT e.egr_id AS Id, e.egr_fecha AS Fecha, c.cc_nombre AS Ccostos, t.tpegr_nombre AS TipoEgreso, e.egr_refdoc_id AS refdocumento,
       e.egr_descripcion AS Descripcion, d.tipodoc_nombre AS Tipodoc, e.egr_serie AS Serie, e.egr_nrodoc AS NroDoc, e.egr_monto AS Monto,
       e.egr_local AS Nlocal, e.egr_usuario AS Usuario, CAST(e.egr_monto * e.egr_detraccion / 100 AS decimal(18,2)) AS Detraccion,
       CAST(e.egr_monto * e.egr_retencion / 100 AS decimal(18,2)) AS Retencion, e.egr_detraccion AS DetPorcentaje, e.egr_retencion AS RetPorcentaje,
       CAST(e.egr_monto - e.egr_monto * (e.egr_detraccion + e.egr_retencion) / 100 AS decimal(18,2)) AS Neto, e.egr_estado AS Estado
FROM Egresos e
LEFT JOIN CCostos c ON c.cc_id = e.egr_cc_id
LEFT JOIN TipoEgreso t ON t.tpegr_id = e.egr_tpegr_id
LEFT JOIN TipoDocumento d ON d.tipodoc_id = e.egr_tipodoc_id
GO
CREATE TABLE Liquidacion (
    liq_id int NOT NULL PRIMARY KEY,
    liq_fecha datetime NOT NULL,
    liq_loc_id int NOT NULL,
    liq_venta decimal(18,2) NULL,
    liq_depositos decimal(18,2) NULL,
    liq_tarjetas decimal(18,2) NULL,
    liq_efectivo decimal(18,2) NULL,
    liq_gastos decimal(18,2) NULL
)
GO
CREATE PROCEDURE spLiquidacion_Insert @id int, @fecha datetime, @loc_id int, @venta decimal(18,2), @depositos decimal(18,2), @tarjetas decimal(18,2),
    @efectivo decimal(18,2), @gastos decimal(18,2)
AS
BEGIN
    SET NOCOUNT ON
    IF @id > 0 AND EXISTS (SELECT 1 FROM Liquidacion WHERE liq_id = @id)
        UPDATE Liquidacion SET liq_fecha = @fecha, liq_loc_id = @loc_id, liq_venta = @venta, liq_depositos = @depositos, liq_tarjetas = @tarjetas,
            liq_efectivo = @efectivo, liq_gastos = @gastos
        WHERE liq_id = @id
    ELSE
    BEGIN
        SELECT @id = ISNULL(MAX(liq_id), 0) + 1 FROM Liquidacion
        INSERT INTO Liquidacion VALUES (@id, @fecha, @loc_id, @venta, @depositos, @tarjetas, @efectivo, @gastos)
    END
END
GO
CREATE VIEW V_Liquidaciones AS
SELECT q.liq_id, q.liq_fecha AS Fecha, l.loc_nombre AS Agencia, q.liq_venta AS VentaTotal, q.liq_depositos AS Depositos, q.liq_tarjetas AS Tarjetas,
       q.liq_efectivo AS Efectivo, q.liq_gastos AS Gastos, q.liq_venta - q.liq_gastos AS Neto
FROM Liquidacion q LEFT JOIN Locales l ON l.loc_id = q.liq_loc_id
GO
-- ===== Views of requests and purchases =====
CREATE VIEW V_DTPedidos AS
SELECT d.dtp_id, d.dtp_ped_id AS ped_id, NULLIF(d.dtp_oc, 0) AS NroOc, d.dtp_art_id AS art_id, a.art_nombre AS Articulo, d.dtp_cantsol AS cantsol,
       d.dtp_cantcomp AS cantcomp, d.dtp_precio AS Precio, CAST(d.dtp_cantcomp * d.dtp_precio AS decimal(18,2)) AS importe, d.dtp_estado AS estadodetalle
FROM DTPedidosTaller d LEFT JOIN Articulos a ON a.art_id = d.dtp_art_id
GO
CREATE VIEW V_PedidoDetallado AS
SELECT d.dtp_ped_id AS Pedido, d.dtp_art_id AS art_id, a.art_nombre AS Articulo, d.dtp_cantcomp AS Cantidad, d.dtp_precio AS Precio,
       d.dtp_estado AS est_articulo
FROM DTPedidosTaller d LEFT JOIN Articulos a ON a.art_id = d.dtp_art_id
GO
CREATE VIEW V_Pedidos AS
SELECT p.ped_id, p.ped_fechasol AS fechasol, p.ped_fechaautoriza AS FechaAutoriza, c.oc_fechaorden AS fechaorden, cc.cc_nombre AS ccostos,
       b.bus_nro AS unidad, b.bus_placa AS placa, l.loc_nombre AS nomtaller, e.Emp_Datos AS empsol, p.ped_usuario AS usuariosol,
       p.ped_estado AS estado, CASE p.ped_importancia WHEN 3 THEN 'Alto' WHEN 2 THEN 'Medio' ELSE 'Normal' END AS importancia,
       p.ped_tipopedido AS TPedido, p.ped_dtformapago AS DTFormapago, p.ped_NroCompra AS NroCompra, pr.prov_nombre AS Proveedor,
       pr.prov_doc AS RucProv, f.forma_nombre AS FormaPago, c.oc_tipomoneda AS Tipomoneda, p.ped_ot_id AS NroOt, p.ped_local AS Sede
FROM PedidosTaller p
LEFT JOIN CCostos cc ON cc.cc_id = p.ped_cc_id
LEFT JOIN T_Buses b ON b.bus_id = p.ped_bus_id
LEFT JOIN Locales l ON l.loc_id = p.ped_loc_id
LEFT JOIN V_Empleados e ON e.emp_id = p.ped_emp_id
LEFT JOIN Compras c ON c.oc_id = (SELECT MAX(x.oc_id) FROM Compras x WHERE x.oc_ped_id = p.ped_id)
LEFT JOIN Proveedores pr ON pr.prov_id = c.oc_prov_id
LEFT JOIN FormaPago f ON f.forma_id = c.oc_formapago_id
GO
CREATE VIEW V_RepEstPedido AS
SELECT p.ped_id AS NroPedido, p.fechasol AS Fechasol, p.fechaorden AS FechaOrden, p.FechaAutoriza, p.estado AS Estado, p.ccostos AS CCostos,
       p.unidad AS Unidad, p.placa AS Placa, p.nomtaller AS NomTaller, p.ccostos AS Cliente, a.art_codigo AS Codigo, d.dtp_cantsol AS Cantidad,
       a.art_nombre AS Articulo, d.dtp_estado AS Est_Articulo, p.empsol AS Empsol
FROM V_Pedidos p
INNER JOIN DTPedidosTaller d ON d.dtp_ped_id = p.ped_id
LEFT JOIN Articulos a ON a.art_id = d.dtp_art_id
GO
CREATE VIEW V_Compras AS
SELECT c.oc_id AS Oc_id, c.oc_ped_id AS NroPedido, c.oc_fechacompra AS FechaCompra, p.ped_fechasol AS fechasol, c.oc_fechaautoriza AS FechaAutoriza,
       c.oc_fechaorden AS FechaOrden, ISNULL(c.oc_tipopedido, p.ped_tipopedido) AS TPedido, l.loc_nombre AS Areataller, cc.cc_nombre AS CCostos,
       ISNULL(p.ped_local, c.oc_localsol) AS Sede, b.bus_nro AS Unidad, b.bus_placa AS Placa,
       ISNULL((SELECT TOP 1 la.loc_nombre FROM Inventario i INNER JOIN Locales la ON la.loc_id = i.inv_alm_id
        WHERE i.inv_doc_id = c.oc_id AND i.inv_tipoinv_id = 1), '') AS locAlmacen,
       l.loc_nombre AS NomTaller, c.oc_nrocotprov AS Nrocotiza, c.oc_guia AS Guia, c.oc_factura AS Factura,
       c.oc_serie + CAST(c.oc_correlativo AS varchar(10)) AS CorrelativoOC, c.oc_correlativo AS Correlativo, c.oc_serie AS DocSerie,
       c.oc_id AS NroOrden, td.tipodoc_nombre AS TIPODOCUMENTO, pr.prov_nombre AS Proveedor,
       pr.prov_doc AS RucProv, c.oc_tipomoneda AS Tipomoneda, c.oc_tc AS TC, f.forma_nombre AS FormaPago, c.oc_dtformapago AS DTFormapago,
       c.oc_monto AS Monto, CAST(c.oc_monto * CASE WHEN c.oc_tipomoneda = 'DOLAR' THEN c.oc_tc ELSE 1 END AS decimal(18,2)) AS MontoSoles,
       CASE WHEN c.oc_tipomoneda = 'DOLAR' THEN c.oc_monto ELSE 0 END AS MontoDolares,
       CAST(c.oc_monto * CASE WHEN c.oc_tipomoneda = 'DOLAR' THEN c.oc_tc ELSE 1 END * ISNULL(g.egr_detraccion, 0) / 100 AS decimal(18,2)) AS Detraccion,
       CAST(c.oc_monto * CASE WHEN c.oc_tipomoneda = 'DOLAR' THEN c.oc_tc ELSE 1 END * ISNULL(g.egr_retencion, 0) / 100 AS decimal(18,2)) AS Retencion,
       ISNULL(g.egr_detraccion, 0) AS DetPorcentaje, ISNULL(g.egr_retencion, 0) AS RetPorcentaje, c.oc_estado AS Estado,
       CASE p.ped_importancia WHEN 3 THEN 'Alto' WHEN 2 THEN 'Medio' ELSE 'Normal' END AS importancia, c.oc_locallog AS locallog,
       c.oc_usuariolog AS usuarioLog, c.oc_estadopago AS EstadoPago, c.oc_fechaabono AS FechaAbono, c.oc_nropagos AS NroCuotas,
       p.ped_ot_id AS NroOt, e.Emp_Datos AS EmpSol, c.oc_usuarioautoriza AS UsuarioAutoriza, g.egr_local AS Caja, g.egr_descripcion AS DepositoA
FROM Compras c
LEFT JOIN PedidosTaller p ON p.ped_id = c.oc_ped_id
LEFT JOIN Locales l ON l.loc_id = p.ped_loc_id
LEFT JOIN CCostos cc ON cc.cc_id = ISNULL(c.oc_cc_id, p.ped_cc_id)
LEFT JOIN T_Buses b ON b.bus_id = p.ped_bus_id
LEFT JOIN TipoDocumento td ON td.tipodoc_cod = c.oc_tipodocumento
LEFT JOIN Proveedores pr ON pr.prov_id = c.oc_prov_id
LEFT JOIN FormaPago f ON f.forma_id = c.oc_formapago_id
LEFT JOIN V_Empleados e ON e.emp_id = p.ped_emp_id
LEFT JOIN Egresos g ON g.egr_id = (SELECT MAX(x.egr_id) FROM Egresos x WHERE x.egr_refdoc_id = c.oc_id AND x.egr_estado <> 'Anulado')
GO
CREATE VIEW V_PedidosAutoriza AS
SELECT c.NroPedido, c.fechasol AS Fechasol, p.ped_fechaautoriza AS FechaAutoriza, c.Sede, c.CCostos, c.Unidad, c.Placa, c.NomTaller, c.usuarioLog,
       c.importancia AS Importancia, c.TPedido, p.ped_NroCompra AS NroCompra, p.ped_estado AS Estado, c.Monto, c.NroCuotas, c.Oc_id
FROM V_Compras c INNER JOIN PedidosTaller p ON p.ped_id = c.NroPedido
GO
CREATE VIEW V_ComprasMov AS
SELECT NroPedido, Correlativo, CASE WHEN RIGHT(DocSerie, 1) = '-' THEN LEFT(DocSerie, LEN(DocSerie) - 1) ELSE DocSerie END AS Serie, NroOrden, fechasol, FechaOrden, FechaAutoriza, FechaAbono, CCostos AS ccostos, Unidad AS unidad,
       Placa AS placa, Proveedor, RucProv, NomTaller AS nomtaller, FormaPago, DTFormapago, NroCuotas, Nrocotiza AS LocalAutoriza, Estado AS estado,
       Monto, TC, locallog AS LocalLog, importancia, Tipomoneda, Factura, Guia, Caja, UsuarioAutoriza, usuarioLog AS usuariolog, Oc_id
FROM V_Compras
GO
CREATE VIEW V_ComprasMovDet AS
SELECT m.*, d.dtp_cantcomp AS Cantidad, a.art_nombre AS Articulo, d.dtp_precio AS Precio
FROM V_ComprasMov m
INNER JOIN DTPedidosTaller d ON d.dtp_oc = m.Oc_id
LEFT JOIN Articulos a ON a.art_id = d.dtp_art_id
GO
CREATE VIEW V_ComprasProv AS
SELECT Oc_id, NroPedido, RucProv, Proveedor, Tipomoneda, FechaAutoriza, FechaOrden, CCostos, NomTaller, EmpSol, Placa, Unidad,
       Nrocotiza AS LocalAutoriza, Correlativo, FormaPago, Sede, CASE WHEN RIGHT(DocSerie, 1) = '-' THEN LEFT(DocSerie, LEN(DocSerie) - 1) ELSE DocSerie END AS Serie, NroOt
FROM V_Compras
GO
CREATE VIEW V_ComprasEnc AS
SELECT Oc_id, FechaCompra, RucProv AS Ruc, Proveedor, Factura AS NroDocumento, Tipomoneda AS Moneda, Monto AS Importe, TC AS Tc, NroPedido,
       Sede AS NLocal
FROM V_Compras
GO
CREATE VIEW V_ComprasEst AS
SELECT NroPedido, NroOrden, Estado, Monto, Tipomoneda AS Moneda, EstadoPago, FechaAbono, Caja, DepositoA FROM V_Compras
GO
CREATE VIEW V_DetalleCompras AS
SELECT c.NroPedido, 'OS' + CAST(c.Correlativo AS varchar(10)) AS NroOrden, c.fechasol AS Fechasol, c.FechaOrden, c.FechaAutoriza, c.FechaAbono,
       c.NomTaller, c.CCostos, c.Unidad, c.Placa, c.EmpSol AS Empsol, c.RucProv, c.Proveedor, c.Estado, c.FormaPago, c.DTFormapago AS FormaPago1,
       c.TPedido, a.art_nombre AS Articulo, d.dtp_cantcomp AS Cantidad, c.Tipomoneda, c.TC,
       CASE WHEN c.Tipomoneda = 'DOLAR' THEN d.dtp_precio ELSE 0 END AS Precio_Dolar,
       CAST(CASE WHEN c.Tipomoneda = 'DOLAR' THEN d.dtp_precio * d.dtp_cantcomp ELSE 0 END AS decimal(18,2)) AS Importe_Dolar,
       CAST(d.dtp_precio * CASE WHEN c.Tipomoneda = 'DOLAR' THEN c.TC ELSE 1 END AS decimal(18,2)) AS Precio_Soles,
       CAST(d.dtp_precio * d.dtp_cantcomp * CASE WHEN c.Tipomoneda = 'DOLAR' THEN c.TC ELSE 1 END AS decimal(18,2)) AS Importe_Soles, c.Guia, c.Factura
FROM V_Compras c
INNER JOIN DTPedidosTaller d ON d.dtp_oc = c.Oc_id
LEFT JOIN Articulos a ON a.art_id = d.dtp_art_id
GO
CREATE VIEW V_ComprasUnidad AS
SELECT i.inv_doc_id AS NroCompra, i.inv_fecha AS Fecha, b.bus_nro AS Bus, b.bus_placa AS Placa, i.inv_cantidad AS Cantidad, a.art_nombre AS Repuesto,
       CAST(i.inv_cantidad * i.inv_precio AS decimal(18,2)) AS Importe, CASE WHEN i.inv_tpmoneda = 1 THEN 'DOLAR' ELSE 'SOLES' END AS inv_tpmoneda,
       i.inv_precio AS Precio, l.loc_nombre AS Almacen
FROM Inventario i
INNER JOIN Compras c ON c.oc_id = i.inv_doc_id
INNER JOIN PedidosTaller p ON p.ped_id = c.oc_ped_id
INNER JOIN T_Buses b ON b.bus_id = p.ped_bus_id
INNER JOIN Articulos a ON a.art_id = i.inv_art_id
LEFT JOIN Locales l ON l.loc_id = i.inv_alm_id
WHERE i.inv_tipoinv_id = 1
GO
CREATE VIEW V_OTServicios AS
SELECT p.ped_ot_id AS NroOt, p.ped_fechasol AS Fecha, b.bus_placa AS Placa, p.ped_id AS Pedido, cc.cc_nombre AS Cliente, a.art_nombre AS Servicio,
       CAST(d.dtp_cantcomp * d.dtp_precio AS decimal(18,2)) AS Importe, d.dtp_precio AS Precio, d.dtp_cantcomp AS Cantidad
FROM PedidosTaller p
INNER JOIN DTPedidosTaller d ON d.dtp_ped_id = p.ped_id
LEFT JOIN Articulos a ON a.art_id = d.dtp_art_id
LEFT JOIN T_Buses b ON b.bus_id = p.ped_bus_id
LEFT JOIN CCostos cc ON cc.cc_id = p.ped_cc_id
WHERE p.ped_tipopedido = 'Servicio' AND p.ped_ot_id > 0 AND d.dtp_estado NOT LIKE 'ANULADO%'
GO
CREATE VIEW HistoricoBSA AS
SELECT d.dtp_cantcomp AS cant, a.art_nombre AS descripcion, c.Unidad AS bus, c.Placa AS placa, c.Sede AS sede, c.CCostos AS ccostos,
       c.Proveedor AS proveedor, c.FechaAutoriza AS fecautorizacion
FROM V_Compras c
INNER JOIN DTPedidosTaller d ON d.dtp_oc = c.Oc_id
LEFT JOIN Articulos a ON a.art_id = d.dtp_art_id
WHERE c.Estado IN ('AUTORIZADO', 'REGISTRADO', 'FACTURADO', 'SUSTENTADO')
GO
-- ===== Routes, trip sheets and fuel =====
CREATE TABLE Tramos (
    tram_id int NOT NULL PRIMARY KEY,
    tram_codigo nvarchar(20) NULL,
    tram_nombre nvarchar(100) NOT NULL,
    tram_origen int NULL,
    tram_destino int NULL,
    tram_kms decimal(18,2) NULL,
    tram_localOrigen nvarchar(100) NULL,
    tram_observa nvarchar(200) NULL,
    tram_estado nvarchar(20) NULL
)
GO
CREATE PROCEDURE spTramos_Insert @id int, @codigo nvarchar(20), @nombre nvarchar(100), @origen int, @destino int, @kms decimal(18,2),
    @locorigen nvarchar(100), @obs nvarchar(200), @estado nvarchar(20)
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO Tramos VALUES (@id, @codigo, @nombre, @origen, @destino, @kms, @locorigen, @obs, @estado)
END
GO
CREATE PROCEDURE spTramos_Update @id int, @codigo nvarchar(20), @nombre nvarchar(100), @origen int, @destino int, @kms decimal(18,2),
    @locorigen nvarchar(100), @obs nvarchar(200), @estado nvarchar(20)
AS
BEGIN
    SET NOCOUNT ON
    UPDATE Tramos SET tram_codigo = @codigo, tram_nombre = @nombre, tram_origen = @origen, tram_destino = @destino, tram_kms = @kms,
        tram_localOrigen = @locorigen, tram_observa = @obs, tram_estado = @estado
    WHERE tram_id = @id
END
GO
CREATE VIEW V_Tramos AS
SELECT t.tram_id, t.tram_codigo AS codigo, t.tram_nombre AS Nombre, o.dest_nombre AS Origen, d.dest_nombre AS destino, t.tram_kms AS distanciakms,
       t.tram_localOrigen AS LocOrigen, t.tram_observa AS observa, t.tram_estado AS Estado
FROM Tramos t
LEFT JOIN T_Destinos o ON o.dest_id = t.tram_origen
LEFT JOIN T_Destinos d ON d.dest_id = t.tram_destino
GO
CREATE TABLE HojaRuta (
    hr_id int NOT NULL PRIMARY KEY,
    hr_nrodoc nvarchar(30) NULL,
    hr_fecha datetime NULL,
    hr_HoraSalida datetime NULL,
    hr_HoraLlegada datetime NULL,
    hr_bus_id int NULL,
    hr_tiposerv_id int NULL,
    hr_tram_id int NULL,
    hr_cc_id int NULL,
    hr_emp_id int NULL,
    hr_recorrido nvarchar(10) NULL,
    hr_observacion nvarchar(500) NULL,
    hr_us_id int NULL,
    hr_loc_id int NULL,
    hr_estado nvarchar(20) NULL,
    hr_HoraViaje datetime NULL
)
GO
CREATE PROCEDURE spHojaRuta_insert @nrodoc nvarchar(30), @fecha datetime, @salida datetime, @llegada datetime, @bus_id int, @tiposerv_id int,
    @tram_id int, @cc_id int, @emp_id int, @recorrido nvarchar(10), @obs nvarchar(500), @us_id int, @loc_id int, @estado nvarchar(20)
AS
BEGIN
    SET NOCOUNT ON
    DECLARE @id int
    SELECT @id = ISNULL(MAX(hr_id), 0) + 1 FROM HojaRuta
    INSERT INTO HojaRuta VALUES (@id, @nrodoc, @fecha, @salida, @llegada, @bus_id, @tiposerv_id, @tram_id, @cc_id, @emp_id, @recorrido, @obs, @us_id,
        @loc_id, @estado, @salida)
END
GO
CREATE VIEW V_HojaRuta AS
SELECT h.hr_id, h.hr_id AS viaje, h.hr_nrodoc AS NroDoc, h.hr_fecha AS Fecha, h.hr_HoraSalida AS HraSalida, h.hr_HoraLlegada AS HraLlegada,
       h.hr_HoraSalida AS Horasalida, b.bus_nro AS hr_bus, l.loc_nombre AS LocOperacion, t.tram_nombre AS RutaTramo, c.cc_nombre AS CCostos,
       b.bus_placa AS Placa, b.bus_nro AS Unidad, e.Emp_Datos AS Conductor, h.hr_recorrido AS Recorrido, h.hr_observacion AS Observa,
       h.hr_estado AS Estado, s.tiposerv_nombre AS TpServicio, u.us_usuario AS Usuario
FROM HojaRuta h
LEFT JOIN T_Buses b ON b.bus_id = h.hr_bus_id
LEFT JOIN Locales l ON l.loc_id = h.hr_loc_id
LEFT JOIN Tramos t ON t.tram_id = h.hr_tram_id
LEFT JOIN CCostos c ON c.cc_id = h.hr_cc_id
LEFT JOIN V_Empleados e ON e.emp_id = h.hr_emp_id
LEFT JOIN TipoServicio s ON s.tiposerv_id = h.hr_tiposerv_id
LEFT JOIN Usuarios u ON u.us_id = h.hr_us_id
GO
CREATE TABLE Combustible (
    comb_id int NOT NULL PRIMARY KEY,
    comb_fecha datetime NOT NULL,
    comb_bus_id int NOT NULL,
    comb_tipodoc nvarchar(30) NULL,
    comb_numdoc nvarchar(30) NULL,
    comb_cantidad decimal(18,2) NOT NULL,
    comb_precio decimal(18,2) NULL,
    comb_prov_id int NULL,
    comb_usuario nvarchar(50) NULL,
    comb_cc_id int NULL,
    comb_km decimal(18,2) NULL
)
GO
CREATE VIEW V_Petroleo AS
SELECT c.comb_id AS pet_id, c.comb_fecha AS Fecha, c.comb_fecha AS Hora, b.bus_nro AS Bus, b.bus_placa AS Placa, c.comb_tipodoc AS TipoDocumento,
       c.comb_numdoc AS NumDoc, c.comb_cantidad AS Cantidad, c.comb_precio AS Precio, CAST(c.comb_cantidad * c.comb_precio AS decimal(18,2)) AS Importe,
       p.prov_nombre AS Proveedor, c.comb_usuario AS Usuario, cc.cc_nombre AS CCostos, c.comb_km AS Km
FROM Combustible c
INNER JOIN T_Buses b ON b.bus_id = c.comb_bus_id
LEFT JOIN Proveedores p ON p.prov_id = c.comb_prov_id
LEFT JOIN CCostos cc ON cc.cc_id = c.comb_cc_id
GO
CREATE VIEW V_Combustiblebus AS
SELECT b.bus_nro AS bus, b.bus_placa AS placa, c.comb_fecha AS fecha, c.comb_cantidad AS cantidad
FROM Combustible c INNER JOIN T_Buses b ON b.bus_id = c.comb_bus_id
GO
CREATE PROCEDURE spCtrlD2 @fecha datetime
AS
BEGIN
    SET NOCOUNT ON
    SELECT bus AS Bus, fecha AS Fecha, cantidad AS Galones FROM V_Combustiblebus WHERE fecha < DATEADD(DAY, 1, @fecha) ORDER BY bus, fecha DESC
END
GO
CREATE PROCEDURE spHistoricoBus @fecha datetime, @placa nvarchar(20)
AS
BEGIN
    SET NOCOUNT ON
    SELECT FApertura AS Fecha, Placa, Modelo, Taller, Comenta AS Motivo FROM V_OrdenTrabajo
    WHERE Placa = @placa AND FApertura >= @fecha ORDER BY FApertura
    SELECT FechaOt AS Fecha, Placa, OT, TipoPlan, Actividad FROM V_OTActividades
    WHERE Placa = @placa AND FechaOt >= @fecha ORDER BY FechaOt, Act_id
    SELECT p.fechasol AS Fecha, p.placa AS Placa, p.ped_id AS Pedido, p.ccostos AS Cliente, d.Articulo AS Servicio FROM V_Pedidos p
    INNER JOIN V_DTPedidos d ON d.ped_id = p.ped_id
    WHERE p.placa = @placa AND p.TPedido = 'Servicio' AND p.fechasol >= @fecha ORDER BY p.fechasol
    SELECT Fecha, Placa, Repuesto, Cantidad FROM V_SalidaRptos WHERE Placa = @placa AND Fecha >= @fecha ORDER BY Fecha
END
GO
-- ===== Rows a first start needs =====
INSERT INTO Locales VALUES (1, 'Sistemas', 'Todos', 'Operaciones', 'Activo', '', '', 'Sistemas', 1)
INSERT INTO Locales VALUES (2, 'Operaciones', 'Todos', 'Operaciones', 'Activo', '', '', 'Operaciones', 1)
INSERT INTO Locales VALUES (3, 'Logistica', 'Todos', 'Almacen', 'Activo', '', '', 'Logistica', 1)
INSERT INTO Locales VALUES (4, 'Gerencia', 'Todos', 'Operaciones', 'Activo', '', 'RRHH', 'Gerencia', 1)
INSERT INTO Locales VALUES (5, 'Administracion', 'Todos', 'Operaciones', 'Activo', '', 'RRHH', 'Administracion', 1)
INSERT INTO Locales VALUES (6, 'Taller-Lurin', 'Taller', 'Operaciones', 'Activo', '', '', 'Operaciones', 1)
INSERT INTO Locales VALUES (7, 'Taller-PtePiedra', 'Taller', 'Operaciones', 'Activo', '', '', 'Operaciones', 1)
INSERT INTO Locales VALUES (8, 'Almacen Central', 'Almacen', 'Almacen', 'Activo', '', '', 'Logistica', 1)
INSERT INTO Locales VALUES (9, 'Terminal Lima', 'Terminal', 'Operaciones', 'Activo', 'Lima', 'RRHH', 'Operaciones', 1)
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
-- ===== Lookup values the forms need =====
INSERT INTO Marcas VALUES (1, 'Mercedes Benz'), (2, 'Volvo'), (3, 'Scania'), (4, 'Bosch'), (5, 'Mobil')
INSERT INTO ModeloBus VALUES (1, 'O500 RSD', 'Activo'), (2, 'B420R', 'Activo'), (3, 'K410', 'Activo')
INSERT INTO TipoCarroceria VALUES (1, 'Marcopolo Paradiso', 'Activo'), (2, 'Irizar i6', 'Activo')
INSERT INTO CLASESERVICIO VALUES (1, 'Interprovincial', 'Activo'), (2, 'Personal', 'Activo'), (3, 'Turismo', 'Activo')
INSERT INTO EstadoUnidad VALUES (1, 'OPERATIVO'), (2, 'INOPERATIVO'), (3, 'INACTIVO')
INSERT INTO CCostos VALUES (1, 'GENERAL', 'Activo'), (2, 'Operaciones Lima', 'Activo'), (3, 'Taller-Lurin', 'Activo'), (4, 'Taller-PtePiedra', 'Activo'),
    (5, 'Administracion', 'Activo'), (6, 'Minera Norte', 'Activo'), (7, 'Ruta Lima-Huacho', 'Activo')
INSERT INTO AreasTaller VALUES (1, 'Mecanica', 'ACTIVO'), (2, 'Electricidad', 'ACTIVO'), (3, 'Planchado y Pintura', 'ACTIVO')
INSERT INTO BusSistemas VALUES (1, 'Motor'), (2, 'Frenos'), (3, 'Suspension'), (4, 'Electrico'), (5, 'Transmision')
INSERT INTO FamiliaArt VALUES (1, 'REPUESTOS'), (2, 'LUBRICANTES'), (3, 'SERVICIOS'), (4, 'NEUMATICOS')
INSERT INTO UnidadMedida VALUES (1, 'UND'), (2, 'GLN'), (3, 'LT'), (4, 'JGO')
INSERT INTO Presentacion VALUES (1, 'Unidad'), (2, 'Caja'), (3, 'Balde')
INSERT INTO ClasesArt VALUES (1, 'Repuestos', '6032', '2011', 'SI', '01'), (2, 'Lubricantes', '6031', '2012', 'SI', '01'),
    (3, 'Servicios', '6390', '4212', 'NO', '02')
INSERT INTO TipoInventario VALUES (1, 'Compra Nacional', 1, '02'), (2, 'Salida', 2, '10'), (3, 'Devolucion', 1, '24'),
    (4, 'Ingreso por Transferencia', 1, '21'), (5, 'Salida por Transferencia', 2, '11'), (13, 'Asignacion a Personal', 2, '13'),
    (16, 'Inventario Inicial', 1, '16')
INSERT INTO TipoDocumento VALUES (1, 'Factura', '01', '1234'), (2, 'Guia de Salida', NULL, '4'), (3, 'Boleta de Venta', '03', '1234'),
    (4, 'Nota de Pedido', NULL, '4'), (5, 'Recibo por Honorarios', '02', '123')
INSERT INTO FormaPago VALUES (1, 'Contado'), (2, 'Credito'), (3, 'Letras')
INSERT INTO TipoEgreso VALUES (1, 'Pago a Proveedores', 'Activo'), (2, 'Caja Chica', 'Activo'), (3, 'Servicios Generales', 'Activo')
INSERT INTO TipoServicio VALUES (1, 'Normal'), (2, 'Especial')
INSERT INTO ProcesosOT VALUES (1, 'OT Aperturada'), (2, 'OT Aperturada - Espera Repuestos'), (3, 'OT Concluida')
INSERT INTO CtrlMTC VALUES (1, 'SOAT'), (2, 'Extintor'), (3, 'CITV')
INSERT INTO T_Destinos VALUES (1, 'Lima', 'Activo'), (2, 'Huacho', 'Activo'), (3, 'Ica', 'Activo')
INSERT INTO Bancos VALUES (1, 'BCP', 'Activo'), (2, 'BBVA', 'Activo'), (3, 'Interbank', 'Activo')
INSERT INTO Turnos VALUES (1, 'Diurno'), (2, 'Nocturno')
INSERT INTO TipoMantenimiento VALUES (1, 'Preventivo', 'PM'), (2, 'Correctivo', 'MC'), (3, 'Correctivo Prg', 'MCP')
INSERT INTO PlanMantenimiento VALUES (1, 'MP-A', 'Activo', 1, 5000), (2, 'MP-B', 'Activo', 2, 10000), (3, 'MP-C', 'Activo', 3, 20000),
    (4, 'MP-D', 'Activo', 4, 40000), (9, 'MCP', 'Activo', NULL, 0), (10, 'MC', 'Activo', NULL, 0)
GO
INSERT INTO TPDocIdent VALUES (1, 'DNI'), (2, 'Carnet de Extranjeria'), (3, 'Pasaporte')
INSERT INTO T_Cargos VALUES (1, 'CONDUCTOR', 'Conductor'), (2, 'MECANICO', 'Taller'), (3, 'Jefe de Taller', 'Taller'), (4, 'LOGISTICA', 'Logistica'),
    (5, 'ADMINISTRADOR', 'Administración'), (6, 'SUPERVISOR', 'Operaciones'), (7, 'GESTION HUMANA', 'Administración'), (8, 'Gerente General', 'Gerencia')
INSERT INTO Ubigeo VALUES (1, 15, 'Lima', 'Lima', 'Lima'), (2, 15, 'Lima', 'Lima', 'Lurin'), (3, 15, 'Lima', 'Lima', 'Puente Piedra'),
    (4, 15, 'Lima', 'Huaura', 'Huacho'), (5, 11, 'Ica', 'Ica', 'Ica'), (6, 26, 'Nacionalidad', 'Peruana', ''), (7, 26, 'Nacionalidad', 'Extranjera', '')
INSERT INTO Afps VALUES (1, 'Integra', 'AFP', 'Activo'), (2, 'Prima', 'AFP', 'Activo'), (3, 'Habitat', 'AFP', 'Activo'), (4, 'ONP', 'ONP', 'Activo')
INSERT INTO AfpComision VALUES (1, 1, 'Flujo', 1.55), (2, 1, 'Mixta', 0), (3, 2, 'Flujo', 1.60), (4, 2, 'Mixta', 0.18), (5, 3, 'Flujo', 1.47), (6, 4, 'ONP', 13)
INSERT INTO ESTRUCTPAGOS VALUES (1, 'Mensual', 'Activo'), (2, 'Quincenal', 'Activo')
INSERT INTO GRPEmpresarial VALUES (1, 'Empresa Principal', 'Activo')
INSERT INTO MODLaboral VALUES (1, 'Plazo Fijo', 'Activo'), (2, 'Indeterminado', 'Activo')
INSERT INTO MotivoSalidaPersonal VALUES (1, 'Renuncia', 'Activo'), (2, 'Termino de Contrato', 'Activo')
INSERT INTO SITLaboral VALUES (1, 'Activo', 'Activo'), (2, 'Suspendido', 'Activo')
INSERT INTO DocRenovable VALUES (1, 'Licencia de Conducir'), (2, 'Examen Medico'), (3, 'Certificado de Antecedentes')
INSERT INTO ModoAsistencia VALUES (1, 'Asistio', 'Diurno', 'Activo', 1), (2, 'Asistio', 'Descanso Laboral Trabajado', 'Activo', 1),
    (3, 'Asistio', 'Nocturno', 'Activo', 1), (4, 'Asistio', 'Apoyo Diurno', 'Activo', 2), (5, 'Asistio', 'Apoyo Nocturno', 'Activo', 3),
    (6, 'Descanso', 'Descanso', 'Activo', 1), (7, 'Falta', 'Falto', 'Activo', 1), (8, 'Vacaciones', 'Vacaciones', 'Activo', 1),
    (9, 'Falta Justificada', 'Descanso Medico', 'Activo', 1), (10, 'Falta Justificada', 'Permiso', 'Activo', 1), (11, 'Falta Justificada', 'Suspendido', 'Activo', 1)
INSERT INTO CCostoClicorp VALUES (1, 'GENERAL', 9, 'Activo'), (2, 'Minera Norte', 9, 'Activo'), (3, 'Ruta Lima-Huacho', 9, 'Activo'),
    (4, 'GENERAL', 1, 'Activo'), (5, 'Minera Norte', 1, 'Activo'), (6, 'Ruta Lima-Huacho', 1, 'Activo'),
    (7, 'GENERAL', 2, 'Activo'), (8, 'Minera Norte', 2, 'Activo'), (9, 'Ruta Lima-Huacho', 2, 'Activo'),
    (10, 'GENERAL', 3, 'Activo'), (11, 'Minera Norte', 3, 'Activo'), (12, 'Ruta Lima-Huacho', 3, 'Activo'),
    (13, 'GENERAL', 4, 'Activo'), (14, 'Minera Norte', 4, 'Activo'), (15, 'Ruta Lima-Huacho', 4, 'Activo'),
    (16, 'GENERAL', 5, 'Activo'), (17, 'Minera Norte', 5, 'Activo'), (18, 'Ruta Lima-Huacho', 5, 'Activo'),
    (19, 'GENERAL', 6, 'Activo'), (20, 'Minera Norte', 6, 'Activo'), (21, 'Ruta Lima-Huacho', 6, 'Activo'),
    (22, 'GENERAL', 7, 'Activo'), (23, 'Minera Norte', 7, 'Activo'), (24, 'Ruta Lima-Huacho', 7, 'Activo')
INSERT INTO MontoServicio VALUES (1, 9, 'A', 15), (2, 9, 'DLT', 30), (3, 9, 'BSD', 20), (4, 9, 'BC', 10)
GO
-- ===== Demo data =====
INSERT INTO T_Empleados (emp_id, emp_apellidos, emp_nombres, emp_tpdoc_id, emp_documento, emp_estadocivil, emp_nhijos, emp_hijosmenores, emp_fechanac,
    emp_nacionalidad, emp_carg_id, emp_catlicencia, emp_nrolicencia, emp_puntoslic, emp_estado, emp_dirubi_id, emp_direccion, emp_fechaing,
    emp_areacost_id, emp_local_id, emp_sistPensionario, emp_afp_id, emp_sueldobasico)
VALUES (1, 'Quispe Huaman', 'Juan', 1, '40112233', 'C', 2, 1, '19850312', 'Peruana', 1, 'AIIIC', 'Q40112233', 0, 'Activo', 1, 'Jr. Las Flores 120', '20200115', 2, 9, 'AFP', 1, 2500),
    (2, 'Rojas Campos', 'Pedro', 1, '41223344', 'S', 0, 0, '19900720', 'Peruana', 2, '', '', 0, 'Activo', 2, 'Av. Lima 340', '20210301', 3, 6, 'ONP', 4, 2200),
    (3, 'Torres Vega', 'Maria', 1, '42334455', 'S', 0, 0, '19920105', 'Peruana', 4, '', '', 0, 'Activo', 1, 'Calle Los Pinos 88', '20220610', 5, 3, 'AFP', 2, 2300)
-- No form writes T_PrivEmpleado: the user 'adicionales' is linked here to an employee of Terminal Lima.
INSERT INTO T_PrivEmpleado VALUES (3, 1)
INSERT INTO T_Buses VALUES (1, '20220101', '101', 'C5A-951', 1, 1, 'CH-9BM001', 'MT-OM457-01', '2019', 'Blanco', 50, 50, 'Interprovincial', '', 80, 8, 'GPS-101',
        'TUC-101', '3', 'OPERATIVO', 'Propio', 1, '50 pasajeros', 'CC-101'),
    (2, '20220101', '102', 'D3B-742', 2, 2, 'CH-YV3002', 'MT-D13-02', '2020', 'Azul', 44, 44, 'Interprovincial', '', 90, 7.5, 'GPS-102', 'TUC-102', '3',
        'OPERATIVO', 'Propio', 2, '44 pasajeros', 'CC-102'),
    (3, '20230301', '103', 'F2C-318', 3, 3, 'CH-9BS003', 'MT-DC13-03', '2021', 'Gris', 40, 40, 'Personal', '', 85, 8.2, 'GPS-103', 'TUC-103', '2',
        'OPERATIVO', 'Propio', 1, '40 pasajeros', 'CC-103')
INSERT INTO CCBUS VALUES (2, 1, '20220101', '19000101', 'Activo'), (3, 2, '20220101', '19000101', 'Activo'), (2, 3, '20230301', '19000101', 'Activo')
INSERT INTO ControlKM (ckm_bus_id, ckm_fecha, ckm_km, ckm_us_id) VALUES (1, '20240601 08:00', 120000, 1), (2, '20240601 08:10', 85000, 1),
    (3, '20240601 08:20', 64000, 1)
INSERT INTO MonitorMante (mmant_bus_id, mmant_pm_id, mmant_sem_id, mmant_km, mmant_fecha) VALUES (1, 1, 1, 114000, '20240115'),
    (1, 2, 1, 112000, '20231120'), (2, 1, 1, 80400, '20240301'), (3, 1, 1, 63500, '20240520')
INSERT INTO Docs_Buses VALUES (1, 1, 1, '20240101', '20240101', '20301231', 250, '', 'Activo'), (2, 2, 1, '20230501', '20230501', '20240430', 240, '', 'Activo')
INSERT INTO Conceptos VALUES (1, 'Cambio de aceite de motor', 1, 1, '', 'Activo', 120, 'PM'), (2, 'Cambio de filtros', 1, 1, '', 'Activo', 60, 'PM'),
    (3, 'Revision de frenos', 1, 2, '', 'Activo', 120, 'MC'), (4, 'Cambio de pastillas de freno', 1, 2, '', 'Activo', 180, 'MCP'),
    (5, 'Revision de sistema electrico', 2, 4, '', 'Activo', 120, 'MC')
INSERT INTO PlanManteModelo VALUES (1, 1, 1, 1, 5000), (2, 1, 1, 2, 5000), (3, 1, 2, 3, 10000), (4, 1, 9, 4, 20000), (5, 2, 1, 1, 5000),
    (6, 2, 9, 4, 20000), (7, 3, 1, 1, 5000)
INSERT INTO OrdenTrabajo VALUES (1, '20240115 08:00', 1, 1, 1, 2, '20240115 18:00', 'Mantenimiento preventivo MP-A', '', 'Admin', 'OT Concluida', 114000, 6, 0, 0, ''),
    (2, '20240610 09:00', 2, 2, 1, 2, '19000101', 'Ruido en frenos delanteros', '', 'Admin', 'OT Aperturada', 84500, 6, 0, 0, '')
INSERT INTO MasResponsables VALUES (1, 1, 2, 1)
INSERT INTO Alertas VALUES (1, 1, 1, 1, '20240115'), (2, 2, 2, 2, '20240610')
INSERT INTO OTActividades (Act_Ot_Id, Act_pm_id, Act_Concepto_id, Act_Cantidad, Act_FecInicio, Act_FecTermino, Act_Observacion, Act_Estado, Act_Comodin1,
    Act_KmMax, Act_TiempoEjec, Act_EstadoTiempo)
VALUES (1, 1, 1, 1, '20240115', '20240115', '', 'FINALIZADO', 1, 0, 2, 'Terminado'), (1, 1, 2, 1, '20240115', '20240115', '', 'FINALIZADO', 1, 0, 1, 'Terminado'),
    (2, 10, 3, 1, '20240610', '19000101', '', 'PROGRAMADO', 1, 0, 0, NULL)
INSERT INTO historicoMant VALUES (1, 1, '20240115 18:00', 1, 114000)
INSERT INTO CLIENTES2 VALUES (1, '20100000001', 'Minera Norte S.A.C.', '', 'Av. Industrial 500', '014000100', 'contacto@example.com', 'Activo', 1001, '6')
INSERT INTO Proveedores VALUES (1, 'Repuestos Lima S.A.C.', '20500000001', 'Carlos Ruiz', 1, 'Av. Argentina 1234', '014000001', 'ventas1@example.com', 'Activo', 6),
    (2, 'Lubricantes del Sur S.A.', '20500000002', 'Ana Diaz', 2, 'Av. Lima 456', '014000002', 'ventas2@example.com', 'Activo', 3),
    (3, 'Grifo Central E.I.R.L.', '20500000003', 'Jorge Soto', 4, 'Panamericana Norte km 150', '014000003', 'ventas3@example.com', 'Activo', 2)
INSERT INTO Articulos VALUES (1, '1001', 'Filtro de aceite', 1, 4, 1, 1, 45, 5, 0, 1, 0, 10000, 'Activo', 1, '', '', 'A-01'),
    (2, '1002', 'Aceite de motor 15W40', 2, 5, 2, 2, 120, 4, 0, 3, 0, 10000, 'Activo', 1, '', '', 'B-01'),
    (3, '2001', 'Pastillas de freno', 1, 4, 1, 4, 180, 2, 0, 2, 0, 40000, 'Activo', 2, '', '', 'A-02'),
    (4, '4001', 'Servicio de rectificado de discos', 3, NULL, 3, 1, 350, 0, 0, 1, 0, 0, 'Activo', 2, '', '', '')
INSERT INTO Tramos VALUES (1, 'LIM-HCH', 'Lima - Huacho', 1, 2, 150, 'Terminal Lima', '', 'Activo'), (2, 'HCH-LIM', 'Huacho - Lima', 2, 1, 150, 'Terminal Lima', '', 'Activo')
INSERT INTO HojaRuta VALUES (1, 'HR-0001', '20240602', '20240602 06:00', '20240602 10:00', 1, 1, 1, 2, 1, 'Ida', '', 1, 9, 'Finalizado', '20240602 10:00')
INSERT INTO Combustible VALUES (1, '20240601 07:30', 1, 'Ticket', 'T-1001', 60, 15.5, 3, 'Admin', 2, 119900), (2, '20240605 07:45', 1, 'Ticket', 'T-1042', 58, 15.5, 3, 'Admin', 2, 120300),
    (3, '20240603 06:50', 2, 'Ticket', 'T-1020', 55, 15.5, 3, 'Admin', 3, 84800)
INSERT INTO TipoCambio VALUES ('20240610', 3.7400, 3.7500)
-- December 2026: refuellings and trips of the buses whose GPS readings the tracking service holds (Control D2)
INSERT INTO Combustible VALUES (4, '20261201 05:00', 1, 'Ticket', 'T-2001', 70, 16.2, 3, 'Admin', 2, 184230), (5, '20261207 23:00', 1, 'Ticket', 'T-2040', 175.5, 16.2, 3, 'Admin', 2, 185902),
    (6, '20261203 05:00', 2, 'Ticket', 'T-2010', 60, 16.2, 3, 'Admin', 3, 97706), (7, '20261213 23:00', 2, 'Ticket', 'T-2077', 260, 16.2, 3, 'Admin', 3, 100075),
    (8, '20261205 05:00', 3, 'Ticket', 'T-2021', 65, 16.2, 3, 'Admin', 2, 251929), (9, '20261211 23:00', 3, 'Ticket', 'T-2066', 150, 16.2, 3, 'Admin', 2, 253772)
INSERT INTO HojaRuta VALUES (2, 'HR-0101', '20261201', '20261201 06:00', '20261201 22:00', 1, 1, 1, 2, 1, 'Ida', '', 1, 9, 'Finalizado', '20261201 22:00'),
    (3, 'HR-0102', '20261203', '20261203 06:00', '20261203 22:00', 1, 1, 2, 2, 1, 'Vuelta', '', 1, 9, 'Finalizado', '20261203 22:00'),
    (4, 'HR-0103', '20261205', '20261205 06:00', '20261205 22:00', 1, 1, 1, 2, 1, 'Ida', '', 1, 9, 'Finalizado', '20261205 22:00'),
    (5, 'HR-0201', '20261203', '20261203 06:00', '20261203 22:00', 2, 1, 1, 3, 1, 'Ida', '', 1, 9, 'Finalizado', '20261203 22:00'),
    (6, 'HR-0202', '20261209', '20261209 06:00', '20261209 22:00', 2, 1, 2, 3, 1, 'Vuelta', '', 1, 9, 'Finalizado', '20261209 22:00'),
    (7, 'HR-0301', '20261207', '20261207 06:00', '20261207 22:00', 3, 2, 1, 2, 1, 'Ida', '', 1, 9, 'Finalizado', '20261207 22:00'),
    (8, 'HR-0302', '20261213', '20261213 06:00', '20261213 22:00', 3, 2, 2, 2, 1, 'Vuelta', '', 1, 9, 'Finalizado', '20261213 22:00')
GO
EXEC spInventario_Insert 8, 0, '20240101', 16, 1, 20, 45, 0, 0
EXEC spInventario_Insert 8, 0, '20240101', 16, 2, 10, 120, 0, 0
EXEC spInventario_Insert 8, 0, '20240101', 16, 3, 6, 180, 0, 0
GO
INSERT INTO PedidosTaller VALUES (1, 2, '20240610 10:00', 3, 2, 6, 2, 'Taller-Lurin', 'jefetaller', 'Compra', 'Pastillas para OT 2', 'AUTORIZADO', '20240611', 360, 2, 1, ''),
    (2, 2, '20240612 11:00', 3, 2, 6, 2, 'Taller-Lurin', 'jefetaller', 'Compra', 'Aceite para OT 2', 'PREPEDIDO', '19000101', 0, 1, 0, '')
INSERT INTO DTPedidosTaller (dtp_ped_id, dtp_oc, dtp_art_id, dtp_cantsol, dtp_cantcomp, dtp_precio, dtp_estado, dtp_kardex)
VALUES (1, 1, 3, 2, 2, 180, 'AUTORIZADO', 0), (2, 0, 2, 1, 1, 120, 'Pedido', 0)
INSERT INTO Compras VALUES (1, 1, 1, 3, 1, 1, 1, 0, 1, 1, 1, 360, '20240610', '20240611', '20240611', '19000101', '2024-PO-', 'SOLES', 'AUTORIZADO', 'Pendiente',
    'FINALIZADO', '', 'Administracion', 'Taller-Lurin', 'CONTADO', 'COT-001', '', '', 'Compra')
INSERT INTO ProvisionPagos VALUES (1, '20240610', 3, '1', 1, 0, '', '0', '20240617', 'SOLES', 360, 'AUTORIZADO', 0, '', 'PENDIENTE', 1, 'Contado', 'Compra', 0)
GO
