Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports System.Math
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "


    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms.
    'No lo modifique con el editor de código.

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        '
        'OleDbInsertCommand9
        '
        Me.OleDbInsertCommand9.CommandText = "INSERT INTO Tmp_MobEquipo (Cve_Area, Cve_Dep, Cve_Empleado, Cve_Mun, Estado, Fecha_Alta, Fecha_" & _
            "Mov, Fecha_Resguardo, Historial, Id_Articulo, Id_Cedula, Id_Clasificacion, Id_Inventario, Id_Movi" & _
            "miento, Marca, Modelo, NoFactura, Observaciones, PerteneceA, Precio, Serie, TipM" & _
            "ov, Tipo_Material, TipoAlta, TipoMob, YearEjercicio) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?," & _
            " ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand9.Connection = Me.OleDBCNMobiliario
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Area", System.Data.OleDb.OleDbType.VarWChar, 15, "Cve_Area"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Dep", System.Data.OleDb.OleDbType.VarWChar, 5, "Cve_Dep"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Empleado", System.Data.OleDb.OleDbType.SmallInt, 0, "Cve_Empleado"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Mun", System.Data.OleDb.OleDbType.SmallInt, 0, "Cve_Mun"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Estado", System.Data.OleDb.OleDbType.VarWChar, 1, "Estado"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fecha_Alta", System.Data.OleDb.OleDbType.DBDate, 0, "Fecha_Alta"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fecha_Mov", System.Data.OleDb.OleDbType.DBDate, 0, "Fecha_Mov"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fecha_Resguardo", System.Data.OleDb.OleDbType.DBDate, 0, "Fecha_Resguardo"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Historial", System.Data.OleDb.OleDbType.VarWChar, 0, "Historial"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Articulo", System.Data.OleDb.OleDbType.SmallInt, 0, "Id_Articulo"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Cedula", System.Data.OleDb.OleDbType.VarWChar, 15, "Id_Cedula"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Clasificacion", System.Data.OleDb.OleDbType.SmallInt, 0, "Id_Clasificacion"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, "Id_Inventario"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Movimiento", System.Data.OleDb.OleDbType.SmallInt, 0, "Id_Movimiento"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Marca", System.Data.OleDb.OleDbType.VarWChar, 30, "Marca"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Modelo", System.Data.OleDb.OleDbType.VarWChar, 30, "Modelo"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("NoFactura", System.Data.OleDb.OleDbType.VarWChar, 20, "NoFactura"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Observaciones", System.Data.OleDb.OleDbType.VarWChar, 0, "Observaciones"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("PerteneceA", System.Data.OleDb.OleDbType.VarWChar, 13, "PerteneceA"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Precio", System.Data.OleDb.OleDbType.Currency, 0, "Precio"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Serie", System.Data.OleDb.OleDbType.VarWChar, 30, "Serie"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("TipMov", System.Data.OleDb.OleDbType.VarWChar, 1, "TipMov"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tipo_Material", System.Data.OleDb.OleDbType.VarWChar, 2, "Tipo_Material"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("TipoAlta", System.Data.OleDb.OleDbType.VarWChar, 1, "TipoAlta"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("TipoMob", System.Data.OleDb.OleDbType.VarWChar, 1, "TipoMob"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("YearEjercicio", System.Data.OleDb.OleDbType.SmallInt, 0, "YearEjercicio"))
        '
        'OleDbSelectCommand14
        '
        Me.OleDbSelectCommand14.CommandText = "SELECT Cve_Area, Cve_Dep, Cve_Empleado, Cve_Mun, Estado, Fecha_Alta, Fecha_Mov, " & _
            "Fecha_Resguardo, Historial, Id_Articulo, Id_Cedula, Id_Clasificacion, Id_Inventa" & _
            "rio, Id_Movimiento, Marca, Modelo, NoFactura, Observaciones, PerteneceA, Precio," & _
            " Serie, TipMov, Tipo_Material, TipoAlta, TipoMob, YearEjercicio FROM Tmp_MobEqui" & _
            "po"
        Me.OleDbSelectCommand14.Connection = Me.OleDBCNMobiliario
        '
        'OleDbUpdateCommand9
        '
        Me.OleDbUpdateCommand9.CommandText = "UPDATE Tmp_MobEquipo SET Cve_Area = ?, Cve_Dep = ?, Cve_Empleado = ?, Cve_Mun = ?" & _
            ", Estado = ?, Fecha_Alta = ?, Fecha_Mov = ?, Fecha_Resguardo = ?, Historial = ?, " & _
            "Id_Articulo = ?, Id_Cedula = ?, Id_Clasificacion = ?, Id_Inventario = ?, Id_Movi" & _
            "miento = ?, Marca = ?, Modelo = ?, NoFactura = ?, Observaciones = ?, PerteneceA " & _
            "= ?, Precio = ?, Serie = ?, TipMov = ?, Tipo_Material = ?, TipoAlta = ?, TipoMob" & _
            " = ?, YearEjercicio = ? WHERE (Id_Inventario = ?) AND (Cve_Area = ?) AND (Cve_De" & _
            "p = ?) AND (Cve_Empleado = ? OR ? IS NULL AND Cve_Empleado IS NULL) AND (Cve_Mun" & _
            " = ?) AND (Estado = ?) AND (Fecha_Alta = ?) AND (Fecha_Mov = ?) AND (Fecha_Resgu" & _
            "ardo = ? OR ? IS NULL AND Fecha_Resguardo IS NULL) AND (Id_Articulo = ?) AND (Id" & _
            "_Cedula = ?) AND (Id_Clasificacion = ?) AND (Id_Movimiento = ?) AND (Marca = ? O" & _
            "R ? IS NULL AND Marca IS NULL) AND (Modelo = ? OR ? IS NULL AND Modelo IS NULL) " & _
            "AND (NoFactura = ? OR ? IS NULL AND NoFactura IS NULL) AND (PerteneceA = ? OR ? " & _
            "IS NULL AND PerteneceA IS NULL) AND (Precio = ?) AND (Serie = ? OR ? IS NULL AND" & _
            " Serie IS NULL) AND (TipMov = ?) AND (TipoAlta = ?) AND (TipoMob = ?) AND (Tipo_" & _
            "Material = ?) AND (YearEjercicio = ? OR ? IS NULL AND YearEjercicio IS NULL)"
        Me.OleDbUpdateCommand9.Connection = Me.OleDBCNMobiliario
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Area", System.Data.OleDb.OleDbType.VarWChar, 15, "Cve_Area"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Dep", System.Data.OleDb.OleDbType.VarWChar, 5, "Cve_Dep"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Empleado", System.Data.OleDb.OleDbType.SmallInt, 0, "Cve_Empleado"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Mun", System.Data.OleDb.OleDbType.SmallInt, 0, "Cve_Mun"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Estado", System.Data.OleDb.OleDbType.VarWChar, 1, "Estado"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fecha_Alta", System.Data.OleDb.OleDbType.DBDate, 0, "Fecha_Alta"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fecha_Mov", System.Data.OleDb.OleDbType.DBDate, 0, "Fecha_Mov"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fecha_Resguardo", System.Data.OleDb.OleDbType.DBDate, 0, "Fecha_Resguardo"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Historial", System.Data.OleDb.OleDbType.VarWChar, 0, "Historial"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Articulo", System.Data.OleDb.OleDbType.SmallInt, 0, "Id_Articulo"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Cedula", System.Data.OleDb.OleDbType.VarWChar, 15, "Id_Cedula"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Clasificacion", System.Data.OleDb.OleDbType.SmallInt, 0, "Id_Clasificacion"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, "Id_Inventario"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Movimiento", System.Data.OleDb.OleDbType.SmallInt, 0, "Id_Movimiento"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Marca", System.Data.OleDb.OleDbType.VarWChar, 30, "Marca"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Modelo", System.Data.OleDb.OleDbType.VarWChar, 30, "Modelo"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("NoFactura", System.Data.OleDb.OleDbType.VarWChar, 20, "NoFactura"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Observaciones", System.Data.OleDb.OleDbType.VarWChar, 0, "Observaciones"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("PerteneceA", System.Data.OleDb.OleDbType.VarWChar, 13, "PerteneceA"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Precio", System.Data.OleDb.OleDbType.Currency, 0, "Precio"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Serie", System.Data.OleDb.OleDbType.VarWChar, 30, "Serie"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("TipMov", System.Data.OleDb.OleDbType.VarWChar, 1, "TipMov"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tipo_Material", System.Data.OleDb.OleDbType.VarWChar, 2, "Tipo_Material"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("TipoAlta", System.Data.OleDb.OleDbType.VarWChar, 1, "TipoAlta"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("TipoMob", System.Data.OleDb.OleDbType.VarWChar, 1, "TipoMob"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("YearEjercicio", System.Data.OleDb.OleDbType.SmallInt, 0, "YearEjercicio"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Inventario", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Area", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Area", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Dep", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Dep", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Empleado", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Empleado", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Empleado1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Empleado", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Mun", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Mun", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Estado", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Estado", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Alta", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Alta", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Mov", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Mov", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Resguardo", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Resguardo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Resguardo1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Resguardo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Articulo", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Articulo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Cedula", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Cedula", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Clasificacion", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Clasificacion", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Movimiento", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Movimiento", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Marca", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Marca", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Marca1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Marca", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Modelo", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Modelo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Modelo1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Modelo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NoFactura", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NoFactura", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NoFactura1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NoFactura", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PerteneceA", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PerteneceA", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PerteneceA1", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PerteneceA", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Precio", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Precio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Serie", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Serie", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Serie1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Serie", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TipMov", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TipMov", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TipoAlta", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TipoAlta", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TipoMob", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TipoMob", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Tipo_Material", System.Data.OleDb.OleDbType.VarWChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tipo_Material", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_YearEjercicio", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "YearEjercicio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_YearEjercicio1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "YearEjercicio", System.Data.DataRowVersion.Original, Nothing))
        '
        'AdapDepReceptoraSoftware
        '
        Me.AdapDepReceptoraSoftware.DeleteCommand = Me.OleDbDeleteCommand10
        Me.AdapDepReceptoraSoftware.InsertCommand = Me.OleDbInsertCommand10
        Me.AdapDepReceptoraSoftware.SelectCommand = Me.OleDbSelectCommand15
        Me.AdapDepReceptoraSoftware.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Tmp_Software", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Almacenamiento", "Almacenamiento"), New System.Data.Common.DataColumnMapping("Cantidad", "Cantidad"), New System.Data.Common.DataColumnMapping("CodigoFuente", "CodigoFuente"), New System.Data.Common.DataColumnMapping("Completo", "Completo"), New System.Data.Common.DataColumnMapping("Id_Inventario", "Id_Inventario"), New System.Data.Common.DataColumnMapping("LicenciasReal", "LicenciasReal"), New System.Data.Common.DataColumnMapping("LicenciasUso", "LicenciasUso"), New System.Data.Common.DataColumnMapping("ManualTecnico", "ManualTecnico"), New System.Data.Common.DataColumnMapping("ManualUsuario", "ManualUsuario"), New System.Data.Common.DataColumnMapping("NombreProducto", "NombreProducto"), New System.Data.Common.DataColumnMapping("Objetivo", "Objetivo"), New System.Data.Common.DataColumnMapping("Original", "Original"), New System.Data.Common.DataColumnMapping("Plataforma", "Plataforma"), New System.Data.Common.DataColumnMapping("Prestado", "Prestado"), New System.Data.Common.DataColumnMapping("TipoUsuario", "TipoUsuario"), New System.Data.Common.DataColumnMapping("Version", "Version")})})
        Me.AdapDepReceptoraSoftware.UpdateCommand = Me.OleDbUpdateCommand10
        '
        'OleDbDeleteCommand10
        '
        Me.OleDbDeleteCommand10.CommandText = "DELETE FROM Tmp_Software WHERE (Id_Inventario = ?) AND (Almacenamiento = ?) AND (" & _
            "Cantidad = ? OR ? IS NULL AND Cantidad IS NULL) AND (CodigoFuente = ?) AND (Comp" & _
            "leto = ?) AND (LicenciasReal = ?) AND (LicenciasUso = ?) AND (ManualTecnico = ?)" & _
            " AND (ManualUsuario = ?) AND (NombreProducto = ?) AND (Original = ?) AND (Platafo" & _
            "rma = ? OR ? IS NULL AND Plataforma IS NULL) AND (Prestado = ?) AND (TipoUsuario " & _
            "= ?) AND (Version = ?)"
        Me.OleDbDeleteCommand10.Connection = Me.OleDBCNMobiliario
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Inventario", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Almacenamiento", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Almacenamiento", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cantidad", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cantidad", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cantidad1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cantidad", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CodigoFuente", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CodigoFuente", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Completo", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Completo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LicenciasReal", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LicenciasReal", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LicenciasUso", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LicenciasUso", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ManualTecnico", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ManualTecnico", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ManualUsuario", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ManualUsuario", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NombreProducto", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NombreProducto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Original", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Original", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Plataforma", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Plataforma", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Plataforma1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Plataforma", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Prestado", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Prestado", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TipoUsuario", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TipoUsuario", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Version", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Version", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand10
        '
        Me.OleDbInsertCommand10.CommandText = "INSERT INTO Tmp_Software(Almacenamiento, Cantidad, CodigoFuente, Completo, Id_Inve" & _
            "ntario, LicenciasReal, LicenciasUso, ManualTecnico, ManualUsuario, NombreProduct" & _
            "o, Objetivo, Original, Plataforma, Prestado, TipoUsuario, Version) VALUES (?, ?, ?" & _
            ", ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand10.Connection = Me.OleDBCNMobiliario
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Almacenamiento", System.Data.OleDb.OleDbType.VarWChar, 20, "Almacenamiento"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cantidad", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Cantidad"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("CodigoFuente", System.Data.OleDb.OleDbType.[Boolean], 2, "CodigoFuente"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Completo", System.Data.OleDb.OleDbType.[Boolean], 2, "Completo"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, "Id_Inventario"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("LicenciasReal", System.Data.OleDb.OleDbType.Integer, 0, "LicenciasReal"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("LicenciasUso", System.Data.OleDb.OleDbType.Integer, 0, "LicenciasUso"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("ManualTecnico", System.Data.OleDb.OleDbType.[Boolean], 2, "ManualTecnico"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("ManualUsuario", System.Data.OleDb.OleDbType.[Boolean], 2, "ManualUsuario"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("NombreProducto", System.Data.OleDb.OleDbType.VarWChar, 50, "NombreProducto"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Objetivo", System.Data.OleDb.OleDbType.VarWChar, 0, "Objetivo"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original", System.Data.OleDb.OleDbType.[Boolean], 2, "Original"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Plataforma", System.Data.OleDb.OleDbType.VarWChar, 50, "Plataforma"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Prestado", System.Data.OleDb.OleDbType.[Boolean], 2, "Prestado"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("TipoUsuario", System.Data.OleDb.OleDbType.VarWChar, 1, "TipoUsuario"))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Version", System.Data.OleDb.OleDbType.VarWChar, 20, "Version"))
        '
        'OleDbSelectCommand15
        '
        Me.OleDbSelectCommand15.CommandText = "SELECT Almacenamiento, Cantidad, CodigoFuente, Completo, Id_Inventario, LicenciasR" & _
            "eal, LicenciasUso, ManualTecnico, ManualUsuario, NombreProducto, Objetivo, Origin" & _
            "al, Plataforma, Prestado, TipoUsuario, Version FROM Tmp_Software"
        Me.OleDbSelectCommand15.Connection = Me.OleDBCNMobiliario
        '
        'OleDbUpdateCommand10
        '
        Me.OleDbUpdateCommand10.CommandText = "UPDATE Tmp_Software SET Almacenamiento = ?, Cantidad = ?, CodigoFuente = ?, Comple" & _
            "to = ?, Id_Inventario = ?, LicenciasReal = ?, LicenciasUso = ?, ManualTecnico = ?" & _
            ", ManualUsuario = ?, NombreProducto = ?, Objetivo = ?, Original = ?, Plataforma " & _
            "= ?, Prestado = ?, TipoUsuario = ?, Version = ? WHERE (Id_Inventario = ?) AND (Al" & _
            "macenamiento = ?) AND (Cantidad = ? OR ? IS NULL AND Cantidad IS NULL) AND (Codig" & _
            "oFuente = ?) AND (Completo = ?) AND (LicenciasReal = ?) AND (LicenciasUso = ?) AN" & _
            "D (ManualTecnico = ?) AND (ManualUsuario = ?) AND (NombreProducto = ?) AND (Origi" & _
            "nal = ?) AND (Plataforma = ? OR ? IS NULL AND Plataforma IS NULL) AND (Prestado =" & _
            " ?) AND (TipoUsuario = ?) AND (Version = ?)"
        Me.OleDbUpdateCommand10.Connection = Me.OleDBCNMobiliario
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Almacenamiento", System.Data.OleDb.OleDbType.VarWChar, 20, "Almacenamiento"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cantidad", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Cantidad"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("CodigoFuente", System.Data.OleDb.OleDbType.[Boolean], 2, "CodigoFuente"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Completo", System.Data.OleDb.OleDbType.[Boolean], 2, "Completo"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, "Id_Inventario"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("LicenciasReal", System.Data.OleDb.OleDbType.Integer, 0, "LicenciasReal"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("LicenciasUso", System.Data.OleDb.OleDbType.Integer, 0, "LicenciasUso"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("ManualTecnico", System.Data.OleDb.OleDbType.[Boolean], 2, "ManualTecnico"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("ManualUsuario", System.Data.OleDb.OleDbType.[Boolean], 2, "ManualUsuario"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("NombreProducto", System.Data.OleDb.OleDbType.VarWChar, 50, "NombreProducto"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Objetivo", System.Data.OleDb.OleDbType.VarWChar, 0, "Objetivo"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original", System.Data.OleDb.OleDbType.[Boolean], 2, "Original"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Plataforma", System.Data.OleDb.OleDbType.VarWChar, 50, "Plataforma"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Prestado", System.Data.OleDb.OleDbType.[Boolean], 2, "Prestado"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("TipoUsuario", System.Data.OleDb.OleDbType.VarWChar, 1, "TipoUsuario"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Version", System.Data.OleDb.OleDbType.VarWChar, 20, "Version"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Inventario", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Almacenamiento", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Almacenamiento", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cantidad", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cantidad", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cantidad1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cantidad", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CodigoFuente", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CodigoFuente", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Completo", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Completo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LicenciasReal", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LicenciasReal", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LicenciasUso", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LicenciasUso", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ManualTecnico", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ManualTecnico", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ManualUsuario", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ManualUsuario", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NombreProducto", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NombreProducto", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Original", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Original", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Plataforma", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Plataforma", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Plataforma1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Plataforma", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Prestado", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Prestado", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TipoUsuario", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TipoUsuario", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Version", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Version", System.Data.DataRowVersion.Original, Nothing))
        '
        'AdapDepReceptoraHardware
        '
        Me.AdapDepReceptoraHardware.DeleteCommand = Me.OleDbDeleteCommand11
        Me.AdapDepReceptoraHardware.InsertCommand = Me.OleDbInsertCommand11
        Me.AdapDepReceptoraHardware.SelectCommand = Me.OleDbSelectCommand16
        Me.AdapDepReceptoraHardware.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Tmp_Hardware", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Completo", "Completo"), New System.Data.Common.DataColumnMapping("DiscoDuro", "DiscoDuro"), New System.Data.Common.DataColumnMapping("Id_Inventario", "Id_Inventario"), New System.Data.Common.DataColumnMapping("Memoria", "Memoria"), New System.Data.Common.DataColumnMapping("Nodo", "Nodo"), New System.Data.Common.DataColumnMapping("Procesador", "Procesador"), New System.Data.Common.DataColumnMapping("Velocidad", "Velocidad")})})
        Me.AdapDepReceptoraHardware.UpdateCommand = Me.OleDbUpdateCommand11
        '
        'OleDbDeleteCommand11
        '
        Me.OleDbDeleteCommand11.CommandText = "DELETE FROM Tmp_Hardware WHERE (Id_Inventario = ?) AND (Completo = ?) AND (DiscoD" & _
            "uro = ?) AND (Memoria = ?) AND (Nodo = ?) AND (Procesador = ?) AND (Velocidad = " & _
            "?)"
        Me.OleDbDeleteCommand11.Connection = Me.OleDBCNMobiliario
        Me.OleDbDeleteCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Inventario", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Completo", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Completo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DiscoDuro", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DiscoDuro", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Memoria", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Memoria", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Nodo", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Nodo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Procesador", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Procesador", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Velocidad", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Velocidad", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand11
        '
        Me.OleDbInsertCommand11.CommandText = "INSERT INTO Tmp_Hardware(Completo, DiscoDuro, Id_Inventario, Memoria, Nodo, Proces" & _
            "ador, Velocidad) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand11.Connection = Me.OleDBCNMobiliario
        Me.OleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Completo", System.Data.OleDb.OleDbType.[Boolean], 2, "Completo"))
        Me.OleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("DiscoDuro", System.Data.OleDb.OleDbType.VarWChar, 20, "DiscoDuro"))
        Me.OleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, "Id_Inventario"))
        Me.OleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Memoria", System.Data.OleDb.OleDbType.VarWChar, 20, "Memoria"))
        Me.OleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Nodo", System.Data.OleDb.OleDbType.[Boolean], 2, "Nodo"))
        Me.OleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Procesador", System.Data.OleDb.OleDbType.VarWChar, 20, "Procesador"))
        Me.OleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Velocidad", System.Data.OleDb.OleDbType.VarWChar, 20, "Velocidad"))
        '
        'OleDbSelectCommand16
        '
        Me.OleDbSelectCommand16.CommandText = "SELECT Completo, DiscoDuro, Id_Inventario, Memoria, Nodo, Procesador, Velocidad F" & _
            "ROM Tmp_Hardware"
        Me.OleDbSelectCommand16.Connection = Me.OleDBCNMobiliario
        '
        'OleDbUpdateCommand11
        '
        Me.OleDbUpdateCommand11.CommandText = "UPDATE Tmp_Hardware SET Completo = ?, DiscoDuro = ?, Id_Inventario = ?, Memoria = " & _
            "?, Nodo = ?, Procesador = ?, Velocidad = ? WHERE (Id_Inventario = ?) AND (Complet" & _
            "o = ?) AND (DiscoDuro = ?) AND (Memoria = ?) AND (Nodo = ?) AND (Procesador = ?)" & _
            " AND (Velocidad = ?)"
        Me.OleDbUpdateCommand11.Connection = Me.OleDBCNMobiliario
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Completo", System.Data.OleDb.OleDbType.[Boolean], 2, "Completo"))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("DiscoDuro", System.Data.OleDb.OleDbType.VarWChar, 20, "DiscoDuro"))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, "Id_Inventario"))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Memoria", System.Data.OleDb.OleDbType.VarWChar, 20, "Memoria"))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Nodo", System.Data.OleDb.OleDbType.[Boolean], 2, "Nodo"))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Procesador", System.Data.OleDb.OleDbType.VarWChar, 20, "Procesador"))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Velocidad", System.Data.OleDb.OleDbType.VarWChar, 20, "Velocidad"))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Inventario", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Completo", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Completo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DiscoDuro", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DiscoDuro", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Memoria", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Memoria", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Nodo", System.Data.OleDb.OleDbType.[Boolean], 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Nodo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Procesador", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Procesador", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Velocidad", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Velocidad", System.Data.DataRowVersion.Original, Nothing))
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(656, 425)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.CmbYearEjercicio)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GrpOpciones)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.datagrid2)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DataGrid1)
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "Transferencia de Cédulas de Altas"
        Me.TopMost = True
        CType(Me.DstCedulas1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DstMobiliario1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DstDetalleGridBajas1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DstDetalleGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datagrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DstYearEjercicio1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpOpciones.ResumeLayout(False)
        CType(Me.DstCedulaBajasAccess1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DstCedulaBajaEnvio1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dst_Tbl_MobEquipoDetalleHistorial1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DstRelacionTransferencia1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DstEnvioTransferencias1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
