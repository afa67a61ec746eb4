-- SIGC's database, in MariaDB (the engine behind the SQL Server stand-in of stubs/).
-- Loaded by stubs/start.sh into the database sigc. Tables, the three procedures the program calls,
-- and the rows a first run needs (branches, users, doctors, shifts, and the agenda's free slots
-- for the days around the day it is loaded).

-- Agenda: one row per day, branch, cubicle and 15-minute period.
CREATE TABLE fsAgendaCitas (
  id INT AUTO_INCREMENT PRIMARY KEY,
  fecha DATE NOT NULL, sucursal VARCHAR(50) NOT NULL DEFAULT '', cubiculo INT NOT NULL DEFAULT 0,
  periodo INT NOT NULL DEFAULT 0, rango VARCHAR(20) NOT NULL DEFAULT '', dentista VARCHAR(250) NOT NULL DEFAULT '',
  especialidad VARCHAR(50) NOT NULL DEFAULT '', cliente_clave VARCHAR(20) NOT NULL DEFAULT '',
  cliente_nombre VARCHAR(200) NOT NULL DEFAULT '', estado VARCHAR(300) NOT NULL DEFAULT '',
  notas VARCHAR(1000) NOT NULL DEFAULT '', duracion INT NOT NULL DEFAULT 0, telefono VARCHAR(20) NOT NULL DEFAULT '',
  fsusuario VARCHAR(50) NOT NULL DEFAULT '', tipocita VARCHAR(20) NOT NULL DEFAULT '',
  calificacion VARCHAR(50) NOT NULL DEFAULT '', id_cita VARCHAR(50) NOT NULL DEFAULT '',
  mediocontacto VARCHAR(50) NOT NULL DEFAULT '', reasignaciones INT NOT NULL DEFAULT 0, orden INT NOT NULL DEFAULT 0,
  KEY (fecha, sucursal, cubiculo, periodo), KEY (id_cita), KEY (telefono)
);
CREATE TABLE FsAgendaMirror LIKE fsAgendaCitas;

CREATE TABLE fmsnoconfirmadas (
  id INT AUTO_INCREMENT PRIMARY KEY,
  fecha DATE NOT NULL, sucursal VARCHAR(50) NOT NULL DEFAULT '', cubiculo INT NOT NULL DEFAULT 0,
  dentista VARCHAR(250) NOT NULL DEFAULT '', periodo INT NOT NULL DEFAULT 0, rango VARCHAR(20) NOT NULL DEFAULT '',
  especialidad VARCHAR(50) NOT NULL DEFAULT '', cliente_clave VARCHAR(20) NOT NULL DEFAULT '',
  cliente_nombre VARCHAR(200) NOT NULL DEFAULT '', estado VARCHAR(300) NOT NULL DEFAULT '',
  notas VARCHAR(1000) NOT NULL DEFAULT '', duracion INT NOT NULL DEFAULT 0, telefono VARCHAR(20) NOT NULL DEFAULT '',
  fsusuario VARCHAR(50) NOT NULL DEFAULT '', tipocita VARCHAR(20) NOT NULL DEFAULT '',
  calificacion VARCHAR(50) NOT NULL DEFAULT '', id_cita VARCHAR(50) NOT NULL DEFAULT '',
  mediocontacto VARCHAR(50) NOT NULL DEFAULT '', reasignaciones INT NOT NULL DEFAULT 0, orden INT NOT NULL DEFAULT 0,
  idagenda INT NOT NULL DEFAULT 0, idpdtes INT NOT NULL DEFAULT 0, regStatus VARCHAR(20) NOT NULL DEFAULT ''
);

CREATE TABLE FmsPendientesEsp (
  id INT AUTO_INCREMENT PRIMARY KEY,
  Fecha_Captura DATE, Clinica VARCHAR(50) NOT NULL DEFAULT '', cubiculo INT NOT NULL DEFAULT 0,
  dentista VARCHAR(250) NOT NULL DEFAULT '', periodo INT NOT NULL DEFAULT 0, rango VARCHAR(20) NOT NULL DEFAULT '',
  especialidad VARCHAR(50) NOT NULL DEFAULT '', telefono VARCHAR(20) NOT NULL DEFAULT '',
  cliente_clave VARCHAR(20) NOT NULL DEFAULT '', cliente_nombre VARCHAR(200) NOT NULL DEFAULT '',
  estado VARCHAR(300) NOT NULL DEFAULT '', notas VARCHAR(1000) NOT NULL DEFAULT '', duracion INT NOT NULL DEFAULT 0,
  fsusuario VARCHAR(50) NOT NULL DEFAULT '', procedimiento VARCHAR(20) NOT NULL DEFAULT '',
  Calificacion VARCHAR(50) NOT NULL DEFAULT '', ID_CITA VARCHAR(50) NOT NULL DEFAULT '',
  medioContacto VARCHAR(50) NOT NULL DEFAULT '', reasignaciones INT NOT NULL DEFAULT 0, orden INT NOT NULL DEFAULT 0,
  recep_login VARCHAR(50) NOT NULL DEFAULT '', Recepcionista VARCHAR(50) NOT NULL DEFAULT '',
  OG_Refiere VARCHAR(250) NOT NULL DEFAULT '', Telefono2 VARCHAR(20) NOT NULL DEFAULT '',
  Especialista VARCHAR(250) NOT NULL DEFAULT '', Comentarios VARCHAR(1000) NOT NULL DEFAULT '',
  regStatus VARCHAR(20) NOT NULL DEFAULT '', origen VARCHAR(30) NOT NULL DEFAULT '',
  sigmesllam VARCHAR(30) NOT NULL DEFAULT '', ultimodif VARCHAR(100) NOT NULL DEFAULT '', idnocf INT NOT NULL DEFAULT 0
);

CREATE TABLE fmsPxSinCitaProx (
  id INT AUTO_INCREMENT PRIMARY KEY, RangoPx VARCHAR(17) NOT NULL DEFAULT '',
  fecha DATE, clinica VARCHAR(50) NOT NULL DEFAULT '', cubiculo INT NOT NULL DEFAULT 0,
  nombrepaciente VARCHAR(200) NOT NULL DEFAULT '', telefono VARCHAR(20) NOT NULL DEFAULT '',
  pacienteclave VARCHAR(20) NOT NULL DEFAULT '', rangoproximo VARCHAR(17) NOT NULL DEFAULT '',
  concita VARCHAR(10) NOT NULL DEFAULT '', regstatus VARCHAR(20) NOT NULL DEFAULT ''
);

-- Filled by INSERT ... SELECT with no column list: these columns, in this order.
CREATE TABLE fmsEspecsLibres (
  fecha DATE, clinica VARCHAR(50) NOT NULL DEFAULT '', especialidad VARCHAR(50) NOT NULL DEFAULT '',
  especialista VARCHAR(250) NOT NULL DEFAULT '', disponibles INT NOT NULL DEFAULT 0
);
CREATE TABLE fmsConteoEspacios (
  fecha DATE, dia INT NOT NULL DEFAULT 0, nombredia VARCHAR(30) NOT NULL DEFAULT '',
  ttlespacios INT NOT NULL DEFAULT 0, asignados INT NOT NULL DEFAULT 0, disponibles INT NOT NULL DEFAULT 0
);

-- Work tables of the procedures.
CREATE TABLE fmsCitasDiaEspejo (
  fecha DATE, sucursal VARCHAR(50) NOT NULL DEFAULT '', periodo INT NOT NULL DEFAULT 0,
  rango VARCHAR(20) NOT NULL DEFAULT '', c1_estatus VARCHAR(500) NOT NULL DEFAULT '---',
  c2_estatus VARCHAR(500) NOT NULL DEFAULT '---', c3_estatus VARCHAR(500) NOT NULL DEFAULT '---',
  c4_estatus VARCHAR(500) NOT NULL DEFAULT '---'
);
CREATE TABLE FmsEspecsDisponibles (
  fecha DATE, sucursal VARCHAR(50) NOT NULL DEFAULT '', cubiculo INT NOT NULL DEFAULT 0,
  periodo INT NOT NULL DEFAULT 0, rango VARCHAR(20) NOT NULL DEFAULT '',
  especialidad VARCHAR(50) NOT NULL DEFAULT '', dentista VARCHAR(250) NOT NULL DEFAULT ''
);
CREATE TABLE fms_CapacidadCitas (Ren INT NOT NULL DEFAULT 0, sucursal VARCHAR(50) NOT NULL DEFAULT '', espacios INT NOT NULL DEFAULT 0);
CREATE TABLE fms_DisponibleCitas LIKE fms_CapacidadCitas;
CREATE TABLE fms_CapacidadEspacios (Ren INT NOT NULL DEFAULT 0, sucursal VARCHAR(50) NOT NULL DEFAULT '',
  cubiculo INT NOT NULL DEFAULT 0, espacios INT NOT NULL DEFAULT 0);
CREATE TABLE fms_DisponibleEspacios LIKE fms_CapacidadEspacios;
CREATE TABLE FMSESPACIOSLIBRES (id INT AUTO_INCREMENT PRIMARY KEY);

-- Movement log, written by GrabaLog.
CREATE TABLE fmsmovslog (
  id INT AUTO_INCREMENT PRIMARY KEY,
  fecha DATE, hora TIME, sucursal VARCHAR(50) NOT NULL DEFAULT '', fecha_afecta DATE,
  cubiculo INT NOT NULL DEFAULT 0, periodo INT NOT NULL DEFAULT 0, ESTADO VARCHAR(300) NOT NULL DEFAULT '',
  especialidad VARCHAR(50) NOT NULL DEFAULT '', duracion INT NOT NULL DEFAULT 0, telefono VARCHAR(20) NOT NULL DEFAULT '',
  usuario VARCHAR(50) NOT NULL DEFAULT '', id_cita VARCHAR(50) NOT NULL DEFAULT '',
  mediocontacto VARCHAR(50) NOT NULL DEFAULT ''
);

CREATE TABLE fmsCitasCanceladas (
  id INT AUTO_INCREMENT PRIMARY KEY,
  FECHA DATE, SUCURSAL VARCHAR(50) NOT NULL DEFAULT '', CUBICULO INT NOT NULL DEFAULT 0, PERIODO INT NOT NULL DEFAULT 0,
  ESPECIALIDAD VARCHAR(50) NOT NULL DEFAULT '', CLIENTE_NOMBRE VARCHAR(200) NOT NULL DEFAULT '',
  TELEFONO VARCHAR(20) NOT NULL DEFAULT '', FECHA_CANCELA DATETIME, ESTADO VARCHAR(300) NOT NULL DEFAULT '',
  NOTAS VARCHAR(1000) NOT NULL DEFAULT ''
);

CREATE TABLE FMSCONCENTRADO (
  id INT AUTO_INCREMENT PRIMARY KEY,
  anio INT NOT NULL DEFAULT 0, mes_num INT NOT NULL DEFAULT 0, mes VARCHAR(15) NOT NULL DEFAULT '',
  dia INT NOT NULL DEFAULT 0, especialidad VARCHAR(50) NOT NULL DEFAULT '', especialista VARCHAR(250) NOT NULL DEFAULT '',
  lista VARCHAR(200) NOT NULL DEFAULT '', clinica VARCHAR(50) NOT NULL DEFAULT '',
  inicio TIME NOT NULL DEFAULT '00:00:00', fin TIME NOT NULL DEFAULT '00:00:00', horas INT NOT NULL DEFAULT 0
);

CREATE TABLE FMSCITASSOLICITUD (
  id INT AUTO_INCREMENT PRIMARY KEY,
  fechaMovto DATE, horaMovto TIME, origenFecha DATE, origenClinica VARCHAR(50) NOT NULL DEFAULT '',
  origenCubiculo INT NOT NULL DEFAULT 0, origenPeriodo INT NOT NULL DEFAULT 0, origenHorario VARCHAR(20) NOT NULL DEFAULT '',
  origenDuracion INT NOT NULL DEFAULT 0, origenEspecialidad VARCHAR(50) NOT NULL DEFAULT '',
  origenDentista VARCHAR(250) NOT NULL DEFAULT '', origenUsuario VARCHAR(50) NOT NULL DEFAULT '',
  fechaDeseada DATE, clinicaDeseada VARCHAR(50) NOT NULL DEFAULT '', cubiculoDeseado INT NOT NULL DEFAULT 0,
  periodoDeseado INT NOT NULL DEFAULT 0, horarioDeseado VARCHAR(20) NOT NULL DEFAULT '',
  duracionDeseada INT NOT NULL DEFAULT 0, especialidadDeseada VARCHAR(50) NOT NULL DEFAULT '',
  dentistaDeseado VARCHAR(250) NOT NULL DEFAULT '', tipoCita VARCHAR(20) NOT NULL DEFAULT '',
  recepcionista VARCHAR(50) NOT NULL DEFAULT '', fsusuario VARCHAR(50) NOT NULL DEFAULT '',
  telefono VARCHAR(20) NOT NULL DEFAULT '', cliente_id VARCHAR(20) NOT NULL DEFAULT '',
  cliente_nombre VARCHAR(200) NOT NULL DEFAULT '', notas VARCHAR(1000) NOT NULL DEFAULT '',
  estatus VARCHAR(20) NOT NULL DEFAULT '', userLastMov VARCHAR(50) NOT NULL DEFAULT '', Motivo VARCHAR(50) NOT NULL DEFAULT ''
);

CREATE TABLE FMSOGPDTES (
  id INT AUTO_INCREMENT PRIMARY KEY,
  Fecha_Captura DATE, Clinica VARCHAR(50) NOT NULL DEFAULT '', recep_login VARCHAR(50) NOT NULL DEFAULT '',
  Recepcionista VARCHAR(50) NOT NULL DEFAULT '', Odontologo VARCHAR(250) NOT NULL DEFAULT '',
  pac_NombreCompleto VARCHAR(200) NOT NULL DEFAULT '', Telefono VARCHAR(20) NOT NULL DEFAULT '',
  Telefono2 VARCHAR(20) NOT NULL DEFAULT '', especialidad VARCHAR(50) NOT NULL DEFAULT '',
  procedimiento VARCHAR(20) NOT NULL DEFAULT '', Comentarios VARCHAR(1000) NOT NULL DEFAULT '',
  regStatus VARCHAR(20) NOT NULL DEFAULT '', origen VARCHAR(30) NOT NULL DEFAULT ''
);

CREATE TABLE FmsPromesasdePago (
  ID INT AUTO_INCREMENT PRIMARY KEY,
  fechaMovto DATE, Fecha DATE, Clinica VARCHAR(50) NOT NULL DEFAULT '', Cubiculo INT NOT NULL DEFAULT 0,
  Periodo INT NOT NULL DEFAULT 0, Horario VARCHAR(20) NOT NULL DEFAULT '', Duracion INT NOT NULL DEFAULT 0,
  Especialidad VARCHAR(50) NOT NULL DEFAULT '', Dentista VARCHAR(250) NOT NULL DEFAULT '',
  tipoCita VARCHAR(20) NOT NULL DEFAULT '', recepcionista VARCHAR(50) NOT NULL DEFAULT '',
  fsusuario VARCHAR(50) NOT NULL DEFAULT '', telefono VARCHAR(20) NOT NULL DEFAULT '',
  cliente_id VARCHAR(20) NOT NULL DEFAULT '', cliente_nombre VARCHAR(200) NOT NULL DEFAULT '',
  notas VARCHAR(1000) NOT NULL DEFAULT '', estatus VARCHAR(20) NOT NULL DEFAULT '',
  importe DECIMAL(12,2) NOT NULL DEFAULT 0, userlastmov VARCHAR(50) NOT NULL DEFAULT '', motivo VARCHAR(50) NOT NULL DEFAULT ''
);

CREATE TABLE fmsListaEspera (
  id INT AUTO_INCREMENT PRIMARY KEY,
  pac_clave VARCHAR(20) NOT NULL DEFAULT '', telefono VARCHAR(20) NOT NULL DEFAULT '',
  pac_nombre VARCHAR(100) NOT NULL DEFAULT '', pac_paterno VARCHAR(100) NOT NULL DEFAULT '',
  pac_materno VARCHAR(100) NOT NULL DEFAULT '', especialidad VARCHAR(50) NOT NULL DEFAULT '',
  notas VARCHAR(1000) NOT NULL DEFAULT '', duracion INT NOT NULL DEFAULT 0, fsusuario VARCHAR(50) NOT NULL DEFAULT '',
  fecha DATE, sucursal VARCHAR(50) NOT NULL DEFAULT ''
);

-- Catalogues, users and settings.
CREATE TABLE fmsdoctores (
  id INT AUTO_INCREMENT PRIMARY KEY,
  doc_nombre VARCHAR(100) NOT NULL DEFAULT '', doc_apellidos VARCHAR(100) NOT NULL DEFAULT '',
  doc_especialista VARCHAR(10) NOT NULL DEFAULT '', doc_sucursal VARCHAR(50) NOT NULL DEFAULT '',
  doc_cubiculo INT NOT NULL DEFAULT 0, doc_especialidad VARCHAR(50) NOT NULL DEFAULT '',
  doc_tratamientos VARCHAR(200) NOT NULL DEFAULT '', doc_categoria VARCHAR(10) NOT NULL DEFAULT '',
  activo VARCHAR(2) NOT NULL DEFAULT '', porcentaje INT NOT NULL DEFAULT 0, turno VARCHAR(10) NOT NULL DEFAULT ''
);

CREATE TABLE fsusuarios (
  login VARCHAR(50) NOT NULL PRIMARY KEY, nombre VARCHAR(150) NOT NULL DEFAULT '', area VARCHAR(30) NOT NULL DEFAULT '',
  sucursal VARCHAR(50) NOT NULL DEFAULT '', loginsec VARCHAR(50) NOT NULL DEFAULT '', password VARCHAR(50) NOT NULL DEFAULT ''
);

CREATE TABLE fmspacientes (
  id INT AUTO_INCREMENT PRIMARY KEY,
  pac_telefono VARCHAR(20) NOT NULL DEFAULT '', pac_nombre VARCHAR(100) NOT NULL DEFAULT '',
  pac_APPaterno VARCHAR(100) NOT NULL DEFAULT '', pac_APmaterno VARCHAR(100) NOT NULL DEFAULT '',
  pac_nombrecompleto VARCHAR(300) NOT NULL DEFAULT ''
);

CREATE TABLE FMSCLIENTES (
  CTE_CLAVE VARCHAR(20) NOT NULL PRIMARY KEY, CTE_NOMBRE VARCHAR(200) NOT NULL DEFAULT '', CTE_TELEFONO VARCHAR(20) NOT NULL DEFAULT ''
);

CREATE TABLE fs_contacto_inicial (
  id INT AUTO_INCREMENT PRIMARY KEY,
  fecha DATE, hora TIME, telefono VARCHAR(20) NOT NULL DEFAULT '', nombre VARCHAR(200) NOT NULL DEFAULT '',
  camp_nombre VARCHAR(100) NOT NULL DEFAULT '', tipo_contacto VARCHAR(50) NOT NULL DEFAULT '',
  resultado VARCHAR(100) NOT NULL DEFAULT '', comentario VARCHAR(1000) NOT NULL DEFAULT '', usuario VARCHAR(50) NOT NULL DEFAULT ''
);

CREATE TABLE fmsPxComentarios (
  id INT AUTO_INCREMENT PRIMARY KEY,
  TELEFONO VARCHAR(20) NOT NULL DEFAULT '', FECHA DATE, COMENTARIO VARCHAR(1000) NOT NULL DEFAULT ''
);

CREATE TABLE fmsSucursales (
  id INT AUTO_INCREMENT PRIMARY KEY,
  nombre VARCHAR(50) NOT NULL UNIQUE, urlserver VARCHAR(200) NOT NULL DEFAULT '',
  instancia VARCHAR(100) NOT NULL DEFAULT '', apikey VARCHAR(200) NOT NULL DEFAULT ''
);

CREATE TABLE RALVIDORClinicasCubs (
  id INT AUTO_INCREMENT PRIMARY KEY,
  id_clinica INT NOT NULL DEFAULT 0, nombre_clinica VARCHAR(50) NOT NULL DEFAULT '', cubiculo INT NOT NULL DEFAULT 0,
  turno VARCHAR(20) NOT NULL DEFAULT '', horainicio VARCHAR(8) NOT NULL DEFAULT '', horafin VARCHAR(8) NOT NULL DEFAULT '',
  ultimacita VARCHAR(8) NOT NULL DEFAULT '', id_OG INT NOT NULL DEFAULT 0, nombre_og VARCHAR(250) NOT NULL DEFAULT '',
  horaComida VARCHAR(5) NOT NULL DEFAULT '', diaDescanso VARCHAR(15) NOT NULL DEFAULT ''
);

CREATE TABLE fmsturnos (
  turno VARCHAR(20) NOT NULL PRIMARY KEY, horainicio VARCHAR(8) NOT NULL DEFAULT '',
  horafin VARCHAR(8) NOT NULL DEFAULT '', horaultima VARCHAR(8) NOT NULL DEFAULT ''
);

CREATE TABLE Cat_Mensajes (
  id INT AUTO_INCREMENT PRIMARY KEY, NOMBRE VARCHAR(100) NOT NULL UNIQUE, MENSAJE TEXT NOT NULL
);

CREATE TABLE gtConfig (parametro VARCHAR(50) NOT NULL PRIMARY KEY, valor2 VARCHAR(50) NOT NULL DEFAULT '');

CREATE TABLE ASTICKETS (
  Id INT AUTO_INCREMENT PRIMARY KEY,
  FECHA_HORA DATETIME, CLINICA VARCHAR(50) NOT NULL DEFAULT '', LOGIN_SOLICITANTE VARCHAR(50) NOT NULL DEFAULT '',
  LOGIN_RESPONDIENTE VARCHAR(50) NOT NULL DEFAULT '', TIPO VARCHAR(20) NOT NULL DEFAULT '',
  PRIORIDAD VARCHAR(10) NOT NULL DEFAULT '', DESCRIPCION VARCHAR(200) NOT NULL DEFAULT '', DETALLE TEXT NOT NULL,
  ESTATUS VARCHAR(20) NOT NULL DEFAULT '', FECHA_CIERRE DATETIME
);

CREATE TABLE fmsTratamientosCatalogo (
  tipoTxClave VARCHAR(10) NOT NULL DEFAULT '', TxClave VARCHAR(20) NOT NULL PRIMARY KEY, TxNombre VARCHAR(200) NOT NULL DEFAULT '',
  TxPrecioEfe DECIMAL(12,2) NOT NULL DEFAULT 0, TxPrecioNor DECIMAL(12,2) NOT NULL DEFAULT 0,
  TxImporteEspec DECIMAL(12,2) NOT NULL DEFAULT 0
);
CREATE TABLE fmsEstudiosCatalogo (
  tipoTxClave VARCHAR(10) NOT NULL DEFAULT '', StudClave VARCHAR(20) NOT NULL PRIMARY KEY, StudNombre VARCHAR(200) NOT NULL DEFAULT '',
  StudPrecioEfe DECIMAL(12,2) NOT NULL DEFAULT 0, StudPrecioNor DECIMAL(12,2) NOT NULL DEFAULT 0,
  StudImporteEspec DECIMAL(12,2) NOT NULL DEFAULT 0
);
CREATE TABLE FMSTratamientosTipos (
  tipoTxClave VARCHAR(10) NOT NULL PRIMARY KEY, tipoTxNombre VARCHAR(100) NOT NULL DEFAULT '', tipoTxPorcentaje INT NOT NULL DEFAULT 0
);
CREATE TABLE fmsEstudiosTipos (
  tipoStClave VARCHAR(10) NOT NULL PRIMARY KEY, tipoStNombre VARCHAR(100) NOT NULL DEFAULT '', tipoStPorcentaje INT NOT NULL DEFAULT 0
);

DELIMITER //

-- The mirror agenda's day for one branch: a row per period, each cubicle as
-- "Anuncio-Estado-Especialidad-Calificación" (no dash inside a field).
CREATE PROCEDURE ArmaDiaEspejo(IN pFecha DATE, IN pSucursal VARCHAR(50))
BEGIN
  DELETE FROM fmsCitasDiaEspejo WHERE sucursal = pSucursal;
  INSERT INTO fmsCitasDiaEspejo (fecha, sucursal, periodo, rango, c1_estatus, c2_estatus, c3_estatus, c4_estatus)
  SELECT pFecha, pSucursal, periodo, MAX(rango),
         COALESCE(MAX(CASE WHEN cubiculo = 1 THEN celda END), '---'),
         COALESCE(MAX(CASE WHEN cubiculo = 2 THEN celda END), '---'),
         COALESCE(MAX(CASE WHEN cubiculo = 3 THEN celda END), '---'),
         COALESCE(MAX(CASE WHEN cubiculo = 4 THEN celda END), '---')
  FROM (SELECT periodo, rango, cubiculo,
               CONCAT(REPLACE(IF(cliente_nombre <> '', cliente_nombre, estado), '-', ' '), '-',
                      REPLACE(estado, '-', ' '), '-', REPLACE(especialidad, '-', ' '), '-',
                      REPLACE(calificacion, '-', ' ')) AS celda
        FROM FsAgendaMirror WHERE fecha = pFecha AND sucursal = pSucursal) d
  GROUP BY periodo;
END //

-- Slots reserved for a specialty (and specialist, when given) that are still free.
CREATE PROCEDURE ArmaEspecsDisponibles(IN pInicio DATE, IN pFin DATE, IN pClinica VARCHAR(50),
                                       IN pEspecialidad VARCHAR(50), IN pEspecialista VARCHAR(250))
BEGIN
  DELETE FROM FmsEspecsDisponibles;
  INSERT INTO FmsEspecsDisponibles (fecha, sucursal, cubiculo, periodo, rango, especialidad, dentista)
  SELECT fecha, sucursal, cubiculo, periodo, rango, especialidad, dentista FROM fsAgendaCitas
  WHERE fecha BETWEEN pInicio AND pFin AND (sucursal = pClinica OR pClinica = 'TODAS')
    AND especialidad = pEspecialidad AND (dentista = pEspecialista OR pEspecialista = '')
    AND estado LIKE 'RESERVADO%' AND cliente_nombre = ''
  ORDER BY fecha, sucursal, cubiculo, periodo;
END //

-- Capacity (slots open for appointments) and what is still free, per clinic and per cubicle.
CREATE PROCEDURE Espacios_Disponibles(IN pDesde DATE, IN pHasta DATE)
BEGIN
  DELETE FROM fms_CapacidadCitas; DELETE FROM fms_DisponibleCitas;
  DELETE FROM fms_CapacidadEspacios; DELETE FROM fms_DisponibleEspacios;
  CREATE TEMPORARY TABLE IF NOT EXISTS tmpAbiertos AS
    SELECT sucursal, cubiculo, (cliente_nombre = '') AS libre FROM fsAgendaCitas WHERE 1 = 0;
  DELETE FROM tmpAbiertos;
  INSERT INTO tmpAbiertos
    SELECT sucursal, cubiculo, (cliente_nombre = '') FROM fsAgendaCitas
    WHERE fecha BETWEEN pDesde AND pHasta
      AND (estado IN ('', 'LIBRE') OR estado LIKE 'RESERVADO%' OR cliente_nombre <> '')
      AND estado <> 'CANCELADA';
  INSERT INTO fms_CapacidadCitas SELECT ROW_NUMBER() OVER (ORDER BY sucursal), sucursal, COUNT(*) FROM tmpAbiertos GROUP BY sucursal;
  INSERT INTO fms_DisponibleCitas SELECT ROW_NUMBER() OVER (ORDER BY sucursal), sucursal, SUM(libre) FROM tmpAbiertos GROUP BY sucursal;
  INSERT INTO fms_CapacidadEspacios SELECT ROW_NUMBER() OVER (ORDER BY sucursal, cubiculo), sucursal, cubiculo, COUNT(*) FROM tmpAbiertos GROUP BY sucursal, cubiculo;
  INSERT INTO fms_DisponibleEspacios SELECT ROW_NUMBER() OVER (ORDER BY sucursal, cubiculo), sucursal, cubiculo, SUM(libre) FROM tmpAbiertos GROUP BY sucursal, cubiculo;
END //

DELIMITER ;

-- Data a first run needs.
INSERT INTO fmsSucursales (nombre) VALUES ('XOCHIMILCO'), ('LINDAVISTA'), ('CENTRO'), ('MIXCOAC'), ('IZTAPALAPA');
-- The WhatsApp API settings; stubs/start.sh points them at the stand-in on this machine.
INSERT INTO fmsSucursales (nombre, urlserver, instancia, apikey) VALUES ('NOTIFICACIONES', '', '', '');

INSERT INTO fsusuarios (login, nombre, area, sucursal, loginsec, password) VALUES
  ('RECEPCION1', 'ANA LOPEZ', 'RECEPCION', 'CENTRO', 'RECEPCION1B', 'recep1'),
  ('RECEPCION2', 'LUIS PEREZ', 'RECEPCION', 'XOCHIMILCO', '', 'recep2'),
  ('DOMINGO1', 'EVA RUIZ', 'RECEPCION DOMINGO', 'MIXCOAC', '', 'domingo1'),
  ('GERENTE1', 'MARIA GARCIA', 'GERENCIA', 'CENTRO', '', 'gerente1'),
  ('SISTEMAS', 'SOPORTE SISTEMAS', 'SISTEMAS', 'CENTRO', '', 'sistemas');

INSERT INTO fmsturnos VALUES ('MATUTINO', '07:00', '14:00', '13:30'), ('VESPERTINO', '14:00', '21:00', '20:30'),
  ('COMPLETO', '07:00', '21:00', '20:30');

INSERT INTO gtConfig VALUES ('NOCONF_ESPS', DATE_FORMAT(CURDATE(), '%Y-%m-%d'));

-- A general dentist per branch and cubicle 1-4, and a few specialists.
INSERT INTO fmsdoctores (doc_nombre, doc_apellidos, doc_especialista, doc_sucursal, doc_cubiculo, doc_especialidad,
                         doc_tratamientos, doc_categoria, activo, porcentaje, turno)
SELECT CONCAT('DR ', s.nombre, ' ', c.n), 'GENERAL', 'GENERAL', s.nombre, c.n, 'GENERAL', 'CONSULTA GENERAL',
       IF(c.n <= 2, 'SR', 'JR'), 'SI', 0, 'COMPLETO'
FROM fmsSucursales s JOIN (SELECT 1 n UNION SELECT 2 UNION SELECT 3 UNION SELECT 4) c
WHERE s.nombre <> 'NOTIFICACIONES' ORDER BY s.id, c.n;
INSERT INTO fmsdoctores (doc_nombre, doc_apellidos, doc_especialista, doc_sucursal, doc_cubiculo, doc_especialidad,
                         doc_tratamientos, doc_categoria, activo, porcentaje, turno) VALUES
  ('JORGE', 'MENDEZ', 'SI', 'CENTRO', 0, 'ENDODONCIA', 'ENDODONCIA', 'SR', 'SI', 40, 'COMPLETO'),
  ('PAOLA', 'RIOS', 'SI', 'XOCHIMILCO', 0, 'PEDIATRIA', 'PEDIATRIA', 'SR', 'SI', 40, 'TM'),
  ('RAUL', 'SOTO', 'SI', 'LINDAVISTA', 0, 'PERIODONCIA', 'PERIODONCIA', 'SR', 'SI', 40, 'TV'),
  ('SARA', 'VEGA', 'SI', 'MIXCOAC', 0, 'PROTESIS', 'PROTESIS', 'SR', 'SI', 40, 'COMPLETO'),
  ('IVAN', 'CRUZ', 'SI', 'IZTAPALAPA', 0, 'CX', 'CIRUGIA', 'SR', 'SI', 40, 'COMPLETO'),
  ('LAURA', 'DIAZ', 'SI', 'CENTRO', 0, 'ORTODONCIA', 'ORTODONCIA', 'SR', 'SI', 40, 'COMPLETO'),
  ('HUGO', 'LARA', 'SI', 'CENTRO', 0, 'PATOLOGÍA', 'PATOLOGIA', 'SR', 'SI', 40, 'TM'),
  ('SOFIA', 'RUIZ', 'SI', 'CENTRO', 0, 'AUDITORIA', 'AUDITORIA', 'SR', 'SI', 0, 'COMPLETO'),
  ('LUCIA', 'DIAZ', 'SI', 'CENTRO', 0, 'AUDITORIA', 'AUDITORIA', 'SR', 'SI', 0, 'COMPLETO');

-- The agenda's free slots: 56 periods of 15 minutes from 07:00, cubicles 1-4, every branch,
-- from 30 days before to 60 days after the day the database is loaded.
INSERT INTO fsAgendaCitas (fecha, sucursal, cubiculo, periodo, rango, orden, duracion)
WITH RECURSIVE dias(d) AS (SELECT CURDATE() - INTERVAL 30 DAY UNION ALL SELECT d + INTERVAL 1 DAY FROM dias WHERE d < CURDATE() + INTERVAL 60 DAY),
     periodos(p) AS (SELECT 1 UNION ALL SELECT p + 1 FROM periodos WHERE p < 56)
SELECT dias.d, s.nombre, c.n, periodos.p,
       CONCAT(TIME_FORMAT(SEC_TO_TIME(25200 + (periodos.p - 1) * 900), '%H:%i'), '-',
              TIME_FORMAT(SEC_TO_TIME(25200 + periodos.p * 900), '%H:%i')), 1, 1
FROM dias JOIN fmsSucursales s JOIN (SELECT 1 n UNION SELECT 2 UNION SELECT 3 UNION SELECT 4) c JOIN periodos
WHERE s.nombre <> 'NOTIFICACIONES';
INSERT INTO FsAgendaMirror SELECT * FROM fsAgendaCitas;

-- The message templates the agenda sends (FrmPlantillasMsj keeps them).
INSERT INTO Cat_Mensajes (NOMBRE, MENSAJE) VALUES
  ('CITA AGENDADA', 'HOLA [CLIENTE_NOMBRE], TU CITA DE [ESPECIALIDAD] QUEDÓ AGENDADA PARA EL [FECHA] A LAS [RANGO] EN LA SUCURSAL [SUCURSAL].'),
  ('REAGENDA CITA', 'HOLA [CLIENTE_NOMBRE], TU CITA SE REAGENDÓ PARA EL [FECHA] A LAS [RANGO] EN LA SUCURSAL [SUCURSAL].');
