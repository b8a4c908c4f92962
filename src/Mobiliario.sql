-- Esquema de la base de datos del inventario de la dependencia (Mobiliario.mdb), en SQLite:
-- el acceso a datos por OleDb del programa va sobre SQLite (véase stubs/OleDb).
-- sqlite3 Mobiliario.mdb < src/Mobiliario.sql

CREATE TABLE Cat_Dependencia (
    Cve_Dep VARCHAR(5) NOT NULL PRIMARY KEY
);

CREATE TABLE Cat_YearEjercicio (
    YearEjercicio INTEGER NOT NULL PRIMARY KEY
);

CREATE TABLE Tbl_CedulaAlta (
    Id_Cedula VARCHAR(15) NOT NULL PRIMARY KEY,
    Cve_Dep VARCHAR(5) NOT NULL,
    YearGenerado SMALLINT NOT NULL,
    NoCedula SMALLINT NOT NULL,
    Fecha_Mov DATETIME NOT NULL,
    Status VARCHAR(1),
    Observaciones TEXT,
    Fecha_Proceso DATETIME,
    Autenticidad VARCHAR(128)
);

CREATE TABLE Tbl_CedulaBaja (
    Id_Cedula VARCHAR(15) NOT NULL PRIMARY KEY,
    Cve_Dep VARCHAR(5) NOT NULL,
    YearGenerado SMALLINT NOT NULL,
    NoCedula SMALLINT NOT NULL,
    Fecha_Mov DATETIME NOT NULL,
    Status VARCHAR(1),
    Observaciones TEXT,
    Fecha_Proceso DATETIME,
    Autenticidad VARCHAR(128)
);

CREATE TABLE Tbl_CedulaTransferencia (
    Id_Cedula VARCHAR(15) NOT NULL PRIMARY KEY,
    Cve_Dep VARCHAR(5) NOT NULL,
    CveDepReceptora VARCHAR(5) NOT NULL,
    YearGenerado SMALLINT NOT NULL,
    NoCedula SMALLINT NOT NULL,
    Fecha_Mov DATETIME NOT NULL,
    Status VARCHAR(1),
    Observaciones TEXT,
    Fecha_Proceso DATETIME,
    Autenticidad VARCHAR(50)
);

CREATE TABLE Tbl_RelacionBaja (
    Id_Cedula VARCHAR(15) NOT NULL,
    Id_Inventario VARCHAR(13) NOT NULL,
    Observaciones TEXT,
    PRIMARY KEY (Id_Cedula, Id_Inventario)
);

CREATE TABLE Tbl_RelacionTransferencia (
    Id_Cedula VARCHAR(15) NOT NULL,
    Id_Inventario VARCHAR(13) NOT NULL,
    Observaciones TEXT,
    PRIMARY KEY (Id_Cedula, Id_Inventario)
);

CREATE TABLE Tbl_MobEquipo (
    Id_Inventario VARCHAR(13) NOT NULL PRIMARY KEY,
    Cve_Area VARCHAR(15) NOT NULL,
    Cve_Dep VARCHAR(5) NOT NULL,
    Cve_Empleado SMALLINT,
    Cve_Mun SMALLINT NOT NULL,
    Estado VARCHAR(1) NOT NULL,
    Fecha_Alta DATETIME NOT NULL,
    Fecha_Mov DATETIME NOT NULL,
    Fecha_Resguardo DATETIME,
    Historial VARCHAR(50),
    Id_Articulo SMALLINT NOT NULL,
    Id_Cedula VARCHAR(15) NOT NULL,
    Id_Clasificacion SMALLINT NOT NULL,
    Id_Movimiento SMALLINT NOT NULL,
    Marca VARCHAR(30),
    Modelo VARCHAR(30),
    NoFactura VARCHAR(20),
    Observaciones TEXT,
    PerteneceA VARCHAR(13),
    Precio CURRENCY NOT NULL,
    Serie VARCHAR(30),
    TipMov VARCHAR(1) NOT NULL,
    Tipo_Material VARCHAR(2) NOT NULL,
    TipoAlta VARCHAR(1) NOT NULL,
    TipoMob VARCHAR(1) NOT NULL,
    YearEjercicio SMALLINT
);

CREATE TABLE Tbl_Software (
    Id_Inventario VARCHAR(13) NOT NULL PRIMARY KEY,
    Almacenamiento VARCHAR(20) NOT NULL,
    Cantidad TINYINT,
    CodigoFuente BIT NOT NULL,
    Completo BIT NOT NULL,
    LicenciasReal INTEGER NOT NULL,
    LicenciasUso INTEGER NOT NULL,
    ManualTecnico BIT NOT NULL,
    ManualUsuario BIT NOT NULL,
    NombreProducto VARCHAR(50) NOT NULL,
    Objetivo TEXT,
    Original BIT NOT NULL,
    Plataforma VARCHAR(50),
    Prestado BIT NOT NULL,
    TipoUsuario VARCHAR(1) NOT NULL,
    Version VARCHAR(20) NOT NULL
);

CREATE TABLE Tbl_Hardware (
    Id_Inventario VARCHAR(13) NOT NULL PRIMARY KEY,
    DiscoDuro VARCHAR(20) NOT NULL,
    Memoria VARCHAR(20) NOT NULL,
    Nodo BIT NOT NULL,
    Procesador VARCHAR(20) NOT NULL,
    Velocidad VARCHAR(20) NOT NULL
);

CREATE TABLE Tbl_MobEquipoDetalleHistorial (
    Id_Inventario VARCHAR(13) NOT NULL,
    Id_Movimiento SMALLINT NOT NULL,
    Cve_Area VARCHAR(15) NOT NULL,
    Cve_Dep VARCHAR(5) NOT NULL,
    Cve_Empleado SMALLINT,
    Cve_Mun SMALLINT NOT NULL,
    Estado VARCHAR(1) NOT NULL,
    Fecha_Mov DATETIME NOT NULL,
    Fecha_Resguardo DATETIME,
    Historial VARCHAR(50),
    Observaciones TEXT,
    PerteneceA VARCHAR(13),
    Precio CURRENCY NOT NULL,
    TipMov VARCHAR(1) NOT NULL,
    YearEjercicio SMALLINT,
    PRIMARY KEY (Id_Inventario, Id_Movimiento)
);

CREATE TABLE Tmp_MobEquipo (
    Id_Inventario VARCHAR(13) NOT NULL PRIMARY KEY,
    Cve_Area VARCHAR(15) NOT NULL,
    Cve_Dep VARCHAR(5) NOT NULL,
    Cve_Empleado SMALLINT,
    Cve_Mun SMALLINT NOT NULL,
    Estado VARCHAR(1) NOT NULL,
    Fecha_Alta DATETIME NOT NULL,
    Fecha_Mov DATETIME NOT NULL,
    Fecha_Resguardo DATETIME,
    Historial VARCHAR(50),
    Id_Articulo SMALLINT NOT NULL,
    Id_Cedula VARCHAR(15) NOT NULL,
    Id_Clasificacion SMALLINT NOT NULL,
    Id_Movimiento SMALLINT NOT NULL,
    Marca VARCHAR(30),
    Modelo VARCHAR(30),
    NoFactura VARCHAR(20),
    Observaciones TEXT,
    PerteneceA VARCHAR(13),
    Precio CURRENCY NOT NULL,
    Serie VARCHAR(30),
    TipMov VARCHAR(1) NOT NULL,
    Tipo_Material VARCHAR(2) NOT NULL,
    TipoAlta VARCHAR(1) NOT NULL,
    TipoMob VARCHAR(1) NOT NULL,
    YearEjercicio SMALLINT
);

CREATE TABLE Tmp_Software (
    Id_Inventario VARCHAR(13) NOT NULL PRIMARY KEY,
    Almacenamiento VARCHAR(20) NOT NULL,
    Cantidad TINYINT,
    CodigoFuente BIT NOT NULL,
    Completo BIT NOT NULL,
    LicenciasReal INTEGER NOT NULL,
    LicenciasUso INTEGER NOT NULL,
    ManualTecnico BIT NOT NULL,
    ManualUsuario BIT NOT NULL,
    NombreProducto VARCHAR(50) NOT NULL,
    Objetivo TEXT,
    Original BIT NOT NULL,
    Plataforma VARCHAR(50),
    Prestado BIT NOT NULL,
    TipoUsuario VARCHAR(1) NOT NULL,
    Version VARCHAR(20) NOT NULL
);

CREATE TABLE Tmp_Hardware (
    Id_Inventario VARCHAR(13) NOT NULL PRIMARY KEY,
    Completo BIT NOT NULL,
    DiscoDuro VARCHAR(20) NOT NULL,
    Memoria VARCHAR(20) NOT NULL,
    Nodo BIT NOT NULL,
    Procesador VARCHAR(20) NOT NULL,
    Velocidad VARCHAR(20) NOT NULL
);
