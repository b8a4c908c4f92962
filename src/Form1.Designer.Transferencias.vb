Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        '
        'OleDbTbl_MobEquipoDetalleHistorial
        '
        Me.OleDbTbl_MobEquipoDetalleHistorial.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Tbl_MobEquipoDetalleHistorial", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Cve_Area", "Cve_Area"), New System.Data.Common.DataColumnMapping("Cve_Dep", "Cve_Dep"), New System.Data.Common.DataColumnMapping("Cve_Empleado", "Cve_Empleado"), New System.Data.Common.DataColumnMapping("Cve_Mun", "Cve_Mun"), New System.Data.Common.DataColumnMapping("Estado", "Estado"), New System.Data.Common.DataColumnMapping("Fecha_Mov", "Fecha_Mov"), New System.Data.Common.DataColumnMapping("Fecha_Resguardo", "Fecha_Resguardo"), New System.Data.Common.DataColumnMapping("Historial", "Historial"), New System.Data.Common.DataColumnMapping("Id_Inventario", "Id_Inventario"), New System.Data.Common.DataColumnMapping("Id_Movimiento", "Id_Movimiento"), New System.Data.Common.DataColumnMapping("Observaciones", "Observaciones"), New System.Data.Common.DataColumnMapping("PerteneceA", "PerteneceA"), New System.Data.Common.DataColumnMapping("Precio", "Precio"), New System.Data.Common.DataColumnMapping("TipMov", "TipMov"), New System.Data.Common.DataColumnMapping("YearEjercicio", "YearEjercicio")})})
        Me.OleDbTbl_MobEquipoDetalleHistorial.UpdateCommand = Me.OleDbUpdateCommand7
        '
        'OleDbDeleteCommand7
        '
        Me.OleDbDeleteCommand7.CommandText = "DELETE FROM Tbl_MobEquipoDetalleHistorial WHERE (Id_Inventario = ?) AND (Id_Movi" & _
        "miento = ?) AND (Cve_Area = ?) AND (Cve_Dep = ?) AND (Cve_Empleado = ? OR ? IS N" & _
        "ULL AND Cve_Empleado IS NULL) AND (Cve_Mun = ?) AND (Estado = ?) AND (Fecha_Mov " & _
        "= ?) AND (Fecha_Resguardo = ? OR ? IS NULL AND Fecha_Resguardo IS NULL) AND (Hist" & _
        "orial = ? OR ? IS NULL AND Historial IS NULL) AND (PerteneceA = ? OR ? IS NULL A" & _
        "ND PerteneceA IS NULL) AND (Precio = ?) AND (TipMov = ?) AND (YearEjercicio = ? " & _
        "OR ? IS NULL AND YearEjercicio IS NULL)"
        Me.OleDbDeleteCommand7.Connection = OleDBCNMobiliario
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Inventario", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Movimiento", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Movimiento", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Area", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Area", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Dep", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Dep", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Empleado", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Empleado", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Empleado1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Empleado", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Mun", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Mun", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Estado", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Estado", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Mov", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Mov", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Resguardo", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Resguardo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Resguardo1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Resguardo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Historial", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Historial", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Historial1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Historial", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PerteneceA", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PerteneceA", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PerteneceA1", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PerteneceA", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Precio", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Precio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TipMov", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TipMov", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_YearEjercicio", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "YearEjercicio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_YearEjercicio1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "YearEjercicio", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand7
        '
        Me.OleDbInsertCommand7.CommandText = "INSERT INTO Tbl_MobEquipoDetalleHistorial(Cve_Area, Cve_Dep, Cve_Empleado, Cve_Mu" & _
        "n, Estado, Fecha_Mov, Fecha_Resguardo, Historial, Id_Inventario, Id_Movimiento, " & _
        "Observaciones, PerteneceA, Precio, TipMov, YearEjercicio) VALUES (?, ?, ?, ?, ?, " & _
        "?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand7.Connection = OleDBCNMobiliario
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Area", System.Data.OleDb.OleDbType.VarWChar, 15, "Cve_Area"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Dep", System.Data.OleDb.OleDbType.VarWChar, 5, "Cve_Dep"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Empleado", System.Data.OleDb.OleDbType.SmallInt, 0, "Cve_Empleado"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Mun", System.Data.OleDb.OleDbType.SmallInt, 0, "Cve_Mun"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Estado", System.Data.OleDb.OleDbType.VarWChar, 1, "Estado"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fecha_Mov", System.Data.OleDb.OleDbType.DBDate, 0, "Fecha_Mov"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fecha_Resguardo", System.Data.OleDb.OleDbType.DBDate, 0, "Fecha_Resguardo"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Historial", System.Data.OleDb.OleDbType.VarWChar, 50, "Historial"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, "Id_Inventario"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Movimiento", System.Data.OleDb.OleDbType.SmallInt, 0, "Id_Movimiento"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Observaciones", System.Data.OleDb.OleDbType.VarWChar, 0, "Observaciones"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("PerteneceA", System.Data.OleDb.OleDbType.VarWChar, 13, "PerteneceA"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Precio", System.Data.OleDb.OleDbType.Currency, 0, "Precio"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("TipMov", System.Data.OleDb.OleDbType.VarWChar, 1, "TipMov"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("YearEjercicio", System.Data.OleDb.OleDbType.SmallInt, 0, "YearEjercicio"))
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = "SELECT Cve_Area, Cve_Dep, Cve_Empleado, Cve_Mun, Estado, Fecha_Mov, Fecha_Resguar" & _
        "do, Historial, Id_Inventario, Id_Movimiento, Observaciones, PerteneceA, Precio, " & _
        "TipMov, YearEjercicio FROM Tbl_MobEquipoDetalleHistorial"
        Me.OleDbSelectCommand9.Connection = OleDBCNMobiliario
        '
        'OleDbUpdateCommand7
        '
        Me.OleDbUpdateCommand7.CommandText = "UPDATE Tbl_MobEquipoDetalleHistorial SET Cve_Area = ?, Cve_Dep = ?, Cve_Empleado " & _
        "= ?, Cve_Mun = ?, Estado = ?, Fecha_Mov = ?, Fecha_Resguardo = ?, Historial = ?, " & _
        "Id_Inventario = ?, Id_Movimiento = ?, Observaciones = ?, PerteneceA = ?, Precio " & _
        "= ?, TipMov = ?, YearEjercicio = ? WHERE (Id_Inventario = ?) AND (Id_Movimiento " & _
        "= ?) AND (Cve_Area = ?) AND (Cve_Dep = ?) AND (Cve_Empleado = ? OR ? IS NULL AND" & _
        " Cve_Empleado IS NULL) AND (Cve_Mun = ?) AND (Estado = ?) AND (Fecha_Mov = ?) AN" & _
        "D (Fecha_Resguardo = ? OR ? IS NULL AND Fecha_Resguardo IS NULL) AND (Historial " & _
        "= ? OR ? IS NULL AND Historial IS NULL) AND (PerteneceA = ? OR ? IS NULL AND Per" & _
        "teneceA IS NULL) AND (Precio = ?) AND (TipMov = ?) AND (YearEjercicio = ? OR ? I" & _
        "S NULL AND YearEjercicio IS NULL)"
        Me.OleDbUpdateCommand7.Connection = OleDBCNMobiliario
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Area", System.Data.OleDb.OleDbType.VarWChar, 15, "Cve_Area"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Dep", System.Data.OleDb.OleDbType.VarWChar, 5, "Cve_Dep"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Empleado", System.Data.OleDb.OleDbType.SmallInt, 0, "Cve_Empleado"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Mun", System.Data.OleDb.OleDbType.SmallInt, 0, "Cve_Mun"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Estado", System.Data.OleDb.OleDbType.VarWChar, 1, "Estado"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fecha_Mov", System.Data.OleDb.OleDbType.DBDate, 0, "Fecha_Mov"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fecha_Resguardo", System.Data.OleDb.OleDbType.DBDate, 0, "Fecha_Resguardo"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Historial", System.Data.OleDb.OleDbType.VarWChar, 50, "Historial"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, "Id_Inventario"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Movimiento", System.Data.OleDb.OleDbType.SmallInt, 0, "Id_Movimiento"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Observaciones", System.Data.OleDb.OleDbType.VarWChar, 0, "Observaciones"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("PerteneceA", System.Data.OleDb.OleDbType.VarWChar, 13, "PerteneceA"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Precio", System.Data.OleDb.OleDbType.Currency, 0, "Precio"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("TipMov", System.Data.OleDb.OleDbType.VarWChar, 1, "TipMov"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("YearEjercicio", System.Data.OleDb.OleDbType.SmallInt, 0, "YearEjercicio"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Inventario", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Movimiento", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Movimiento", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Area", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Area", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Dep", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Dep", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Empleado", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Empleado", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Empleado1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Empleado", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Mun", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Mun", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Estado", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Estado", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Mov", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Mov", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Resguardo", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Resguardo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Resguardo1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Resguardo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Historial", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Historial", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Historial1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Historial", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PerteneceA", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PerteneceA", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PerteneceA1", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PerteneceA", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Precio", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Precio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TipMov", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TipMov", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_YearEjercicio", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "YearEjercicio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_YearEjercicio1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "YearEjercicio", System.Data.DataRowVersion.Original, Nothing))
        '
        'Dst_Tbl_MobEquipoDetalleHistorial1
        '
        Me.Dst_Tbl_MobEquipoDetalleHistorial1.DataSetName = "Tbl_MobEquipoDetalleHistorial"
        Me.Dst_Tbl_MobEquipoDetalleHistorial1.Locale = New System.Globalization.CultureInfo("es-MX")
        '
        'OleDbTbl_MobEquipo
        '
        Me.OleDbTbl_MobEquipo.DeleteCommand = Me.OleDbDeleteCommand8
        Me.OleDbTbl_MobEquipo.InsertCommand = Me.OleDbInsertCommand8
        Me.OleDbTbl_MobEquipo.SelectCommand = Me.OleDbSelectCommand10
        Me.OleDbTbl_MobEquipo.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Tbl_MobEquipo", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Cve_Area", "Cve_Area"), New System.Data.Common.DataColumnMapping("Cve_Dep", "Cve_Dep"), New System.Data.Common.DataColumnMapping("Cve_Empleado", "Cve_Empleado"), New System.Data.Common.DataColumnMapping("Cve_Mun", "Cve_Mun"), New System.Data.Common.DataColumnMapping("Estado", "Estado"), New System.Data.Common.DataColumnMapping("Fecha_Alta", "Fecha_Alta"), New System.Data.Common.DataColumnMapping("Fecha_Mov", "Fecha_Mov"), New System.Data.Common.DataColumnMapping("Fecha_Resguardo", "Fecha_Resguardo"), New System.Data.Common.DataColumnMapping("Historial", "Historial"), New System.Data.Common.DataColumnMapping("Id_Articulo", "Id_Articulo"), New System.Data.Common.DataColumnMapping("Id_Cedula", "Id_Cedula"), New System.Data.Common.DataColumnMapping("Id_Clasificacion", "Id_Clasificacion"), New System.Data.Common.DataColumnMapping("Id_Inventario", "Id_Inventario"), New System.Data.Common.DataColumnMapping("Id_Movimiento", "Id_Movimiento"), New System.Data.Common.DataColumnMapping("Marca", "Marca"), New System.Data.Common.DataColumnMapping("Modelo", "Modelo"), New System.Data.Common.DataColumnMapping("NoFactura", "NoFactura"), New System.Data.Common.DataColumnMapping("Observaciones", "Observaciones"), New System.Data.Common.DataColumnMapping("PerteneceA", "PerteneceA"), New System.Data.Common.DataColumnMapping("Precio", "Precio"), New System.Data.Common.DataColumnMapping("Serie", "Serie"), New System.Data.Common.DataColumnMapping("TipMov", "TipMov"), New System.Data.Common.DataColumnMapping("Tipo_Material", "Tipo_Material"), New System.Data.Common.DataColumnMapping("TipoAlta", "TipoAlta"), New System.Data.Common.DataColumnMapping("TipoMob", "TipoMob"), New System.Data.Common.DataColumnMapping("YearEjercicio", "YearEjercicio")})})
        Me.OleDbTbl_MobEquipo.UpdateCommand = Me.OleDbUpdateCommand8
        '
        'OleDbDeleteCommand8
        '
        Me.OleDbDeleteCommand8.CommandText = "DELETE FROM Tbl_MobEquipo WHERE (Id_Inventario = ?) AND (Cve_Area = ?) AND (Cve_D" & _
        "ep = ?) AND (Cve_Empleado = ? OR ? IS NULL AND Cve_Empleado IS NULL) AND (Cve_Mu" & _
        "n = ?) AND (Estado = ?) AND (Fecha_Alta = ?) AND (Fecha_Mov = ?) AND (Fecha_Resg" & _
        "uardo = ? OR ? IS NULL AND Fecha_Resguardo IS NULL) AND (Historial = ? OR ? IS N" & _
        "ULL AND Historial IS NULL) AND (Id_Articulo = ?) AND (Id_Cedula = ?) AND (Id_Cla" & _
        "sificacion = ?) AND (Id_Movimiento = ?) AND (Marca = ? OR ? IS NULL AND Marca IS" & _
        " NULL) AND (Modelo = ? OR ? IS NULL AND Modelo IS NULL) AND (NoFactura = ? OR ? " & _
        "IS NULL AND NoFactura IS NULL) AND (PerteneceA = ? OR ? IS NULL AND PerteneceA I" & _
        "S NULL) AND (Precio = ?) AND (Serie = ? OR ? IS NULL AND Serie IS NULL) AND (Tip" & _
        "Mov = ?) AND (TipoAlta = ?) AND (TipoMob = ?) AND (Tipo_Material = ?) AND (YearE" & _
        "jercicio = ? OR ? IS NULL AND YearEjercicio IS NULL)"
        Me.OleDbDeleteCommand8.Connection = OleDBCNMobiliario
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Inventario", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Area", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Area", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Dep", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Dep", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Empleado", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Empleado", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Empleado1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Empleado", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Mun", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Mun", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Estado", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Estado", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Alta", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Alta", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Mov", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Mov", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Resguardo", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Resguardo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Resguardo1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Resguardo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Historial", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Historial", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Historial1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Historial", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Articulo", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Articulo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Cedula", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Cedula", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Clasificacion", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Clasificacion", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Movimiento", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Movimiento", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Marca", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Marca", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Marca1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Marca", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Modelo", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Modelo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Modelo1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Modelo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NoFactura", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NoFactura", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NoFactura1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NoFactura", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PerteneceA", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PerteneceA", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PerteneceA1", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PerteneceA", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Precio", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Precio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Serie", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Serie", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Serie1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Serie", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TipMov", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TipMov", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TipoAlta", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TipoAlta", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TipoMob", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TipoMob", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Tipo_Material", System.Data.OleDb.OleDbType.VarWChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tipo_Material", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_YearEjercicio", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "YearEjercicio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_YearEjercicio1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "YearEjercicio", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand8
        '
        Me.OleDbInsertCommand8.CommandText = "INSERT INTO Tbl_MobEquipo(Cve_Area, Cve_Dep, Cve_Empleado, Cve_Mun, Estado, Fecha" & _
        "_Alta, Fecha_Mov, Fecha_Resguardo, Historial, Id_Articulo, Id_Cedula, Id_Clasifi" & _
        "cacion, Id_Inventario, Id_Movimiento, Marca, Modelo, NoFactura, Observaciones, P" & _
        "erteneceA, Precio, Serie, TipMov, Tipo_Material, TipoAlta, TipoMob, YearEjercici" & _
        "o) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?" & _
        ", ?, ?)"
        Me.OleDbInsertCommand8.Connection = OleDBCNMobiliario
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Area", System.Data.OleDb.OleDbType.VarWChar, 15, "Cve_Area"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Dep", System.Data.OleDb.OleDbType.VarWChar, 5, "Cve_Dep"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Empleado", System.Data.OleDb.OleDbType.SmallInt, 0, "Cve_Empleado"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Mun", System.Data.OleDb.OleDbType.SmallInt, 0, "Cve_Mun"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Estado", System.Data.OleDb.OleDbType.VarWChar, 1, "Estado"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fecha_Alta", System.Data.OleDb.OleDbType.DBDate, 0, "Fecha_Alta"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fecha_Mov", System.Data.OleDb.OleDbType.DBDate, 0, "Fecha_Mov"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fecha_Resguardo", System.Data.OleDb.OleDbType.DBDate, 0, "Fecha_Resguardo"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Historial", System.Data.OleDb.OleDbType.VarWChar, 50, "Historial"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Articulo", System.Data.OleDb.OleDbType.SmallInt, 0, "Id_Articulo"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Cedula", System.Data.OleDb.OleDbType.VarWChar, 15, "Id_Cedula"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Clasificacion", System.Data.OleDb.OleDbType.SmallInt, 0, "Id_Clasificacion"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, "Id_Inventario"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Movimiento", System.Data.OleDb.OleDbType.SmallInt, 0, "Id_Movimiento"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Marca", System.Data.OleDb.OleDbType.VarWChar, 30, "Marca"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Modelo", System.Data.OleDb.OleDbType.VarWChar, 30, "Modelo"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("NoFactura", System.Data.OleDb.OleDbType.VarWChar, 20, "NoFactura"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Observaciones", System.Data.OleDb.OleDbType.VarWChar, 0, "Observaciones"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("PerteneceA", System.Data.OleDb.OleDbType.VarWChar, 13, "PerteneceA"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Precio", System.Data.OleDb.OleDbType.Currency, 0, "Precio"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Serie", System.Data.OleDb.OleDbType.VarWChar, 30, "Serie"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("TipMov", System.Data.OleDb.OleDbType.VarWChar, 1, "TipMov"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tipo_Material", System.Data.OleDb.OleDbType.VarWChar, 2, "Tipo_Material"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("TipoAlta", System.Data.OleDb.OleDbType.VarWChar, 1, "TipoAlta"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("TipoMob", System.Data.OleDb.OleDbType.VarWChar, 1, "TipoMob"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("YearEjercicio", System.Data.OleDb.OleDbType.SmallInt, 0, "YearEjercicio"))
        '
        'OleDbSelectCommand10
        '
        Me.OleDbSelectCommand10.CommandText = "SELECT Cve_Area, Cve_Dep, Cve_Empleado, Cve_Mun, Estado, Fecha_Alta, Fecha_Mov, " & _
        "Fecha_Resguardo, Historial, Id_Articulo, Id_Cedula, Id_Clasificacion, Id_Invento" & _
        "rio, Id_Movimiento, Marca, Modelo, NoFactura, Observaciones, PerteneceA, Precio," & _
        " Serie, TipMov, Tipo_Material, TipoAlta, TipoMob, YearEjercicio FROM Tbl_MobEqui" & _
        "po"
        Me.OleDbSelectCommand10.Connection = OleDBCNMobiliario
        '
        'OleDbUpdateCommand8
        '
        Me.OleDbUpdateCommand8.CommandText = "UPDATE Tbl_MobEquipo SET Historial = ?, Fecha_Mov = ?, TipMov = ?, Id_Movimiento " & _
        "= ? WHERE (Id_Inventario = ?)"
        Me.OleDbUpdateCommand8.Connection = OleDBCNMobiliario
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Historial", System.Data.OleDb.OleDbType.VarWChar, 50, "Historial"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fecha_Mov", System.Data.OleDb.OleDbType.DBDate, 0, "Fecha_Mov"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("TipMov", System.Data.OleDb.OleDbType.VarWChar, 1, "TipMov"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Movimiento", System.Data.OleDb.OleDbType.SmallInt, 0, "Id_Movimiento"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Inventario", System.Data.DataRowVersion.Original, Nothing))
        '
        'DstRelacionTransferencia1
        '
        Me.DstRelacionTransferencia1.DataSetName = "DstRelacionTransferencia"
        Me.DstRelacionTransferencia1.Locale = New System.Globalization.CultureInfo("es-MX")
        '
        'AdapRelTransferencia
        '
        Me.AdapRelTransferencia.SelectCommand = Me.OleDbSelectCommand11
        Me.AdapRelTransferencia.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Tbl_RelacionTransferencia", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Id_Cedula", "Id_Cedula"), New System.Data.Common.DataColumnMapping("Id_Inventario", "Id_Inventario"), New System.Data.Common.DataColumnMapping("Observaciones", "Observaciones")})})
        '
        'OleDbSelectCommand11
        '
        Me.OleDbSelectCommand11.CommandText = "SELECT Id_Cedula, Id_Inventario, Observaciones FROM Tbl_RelacionTransferencia"
        Me.OleDbSelectCommand11.Connection = OleDBCNMobiliario
        '
        'OledbEnvioTransferencia
        '
        Me.OledbEnvioTransferencia.SelectCommand = Me.OleDbSelectCommand12
        Me.OledbEnvioTransferencia.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Tbl_CedulaTransferencia", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Autenticidad", "Autenticidad"), New System.Data.Common.DataColumnMapping("Cve_Dep", "Cve_Dep"), New System.Data.Common.DataColumnMapping("CveDepReceptora", "CveDepReceptora"), New System.Data.Common.DataColumnMapping("Fecha_Mov", "Fecha_Mov"), New System.Data.Common.DataColumnMapping("Fecha_Proceso", "Fecha_Proceso"), New System.Data.Common.DataColumnMapping("Id_Cedula", "Id_Cedula"), New System.Data.Common.DataColumnMapping("NoCedula", "NoCedula"), New System.Data.Common.DataColumnMapping("Observaciones", "Observaciones"), New System.Data.Common.DataColumnMapping("Status", "Status"), New System.Data.Common.DataColumnMapping("YearGenerado", "YearGenerado")})})
        Me.OledbEnvioTransferencia.UpdateCommand = Me.OleDbCommand1
        '
        'OleDbSelectCommand12
        '
        Me.OleDbSelectCommand12.CommandText = "SELECT Autenticidad, Cve_Dep, CveDepReceptora, Fecha_Mov, Fecha_Proceso, Id_Cedul" & _
        "a, NoCedula, Observaciones, Status, YearGenerado FROM Tbl_CedulaTransferencia"
        Me.OleDbSelectCommand12.Connection = OleDBCNMobiliario
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "UPDATE Tbl_CedulaTransferencia SET Status = ?, Observaciones = ?, Fecha_Proceso =" & _
        " ?, Autenticidad = ? WHERE (Id_Cedula = ?)"
        Me.OleDbCommand1.Connection = OleDBCNMobiliario
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Status", System.Data.OleDb.OleDbType.VarWChar, 1, "Status"))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Observaciones", System.Data.OleDb.OleDbType.VarWChar, 0, "Observaciones"))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fecha_Proceso", System.Data.OleDb.OleDbType.DBDate, 0, "Fecha_Proceso"))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Autenticidad", System.Data.OleDb.OleDbType.VarWChar, 50, "Autenticidad"))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Cedula", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Cedula", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDBEnvioRelacionTransferencia
        '
        Me.OleDBEnvioRelacionTransferencia.SelectCommand = Me.OleDbSelectCommand13
        Me.OleDBEnvioRelacionTransferencia.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Tbl_RelacionTransferencia", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Id_Cedula", "Id_Cedula"), New System.Data.Common.DataColumnMapping("Id_Inventario", "Id_Inventario"), New System.Data.Common.DataColumnMapping("Observaciones", "Observaciones")})})
        '
        'OleDbSelectCommand13
        '
        Me.OleDbSelectCommand13.CommandText = "SELECT Id_Cedula, Id_Inventario, Observaciones FROM Tbl_RelacionTransferencia"
        Me.OleDbSelectCommand13.Connection = OleDBCNMobiliario
        '
        'DstEnvioTransferencias1
        '
        Me.DstEnvioTransferencias1.DataSetName = "DstEnvioTransferencias"
        Me.DstEnvioTransferencias1.Locale = New System.Globalization.CultureInfo("es-MX")
        '
        'AdapDepReceptora
        '
        Me.AdapDepReceptora.DeleteCommand = Me.OleDbDeleteCommand9
        Me.AdapDepReceptora.InsertCommand = Me.OleDbInsertCommand9
        Me.AdapDepReceptora.SelectCommand = Me.OleDbSelectCommand14
        Me.AdapDepReceptora.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Tmp_MobEquipo", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Cve_Area", "Cve_Area"), New System.Data.Common.DataColumnMapping("Cve_Dep", "Cve_Dep"), New System.Data.Common.DataColumnMapping("Cve_Empleado", "Cve_Empleado"), New System.Data.Common.DataColumnMapping("Cve_Mun", "Cve_Mun"), New System.Data.Common.DataColumnMapping("Estado", "Estado"), New System.Data.Common.DataColumnMapping("Fecha_Alta", "Fecha_Alta"), New System.Data.Common.DataColumnMapping("Fecha_Mov", "Fecha_Mov"), New System.Data.Common.DataColumnMapping("Fecha_Resguardo", "Fecha_Resguardo"), New System.Data.Common.DataColumnMapping("Historial", "Historial"), New System.Data.Common.DataColumnMapping("Id_Articulo", "Id_Articulo"), New System.Data.Common.DataColumnMapping("Id_Cedula", "Id_Cedula"), New System.Data.Common.DataColumnMapping("Id_Clasificacion", "Id_Clasificacion"), New System.Data.Common.DataColumnMapping("Id_Inventario", "Id_Inventario"), New System.Data.Common.DataColumnMapping("Id_Movimiento", "Id_Movimiento"), New System.Data.Common.DataColumnMapping("Marca", "Marca"), New System.Data.Common.DataColumnMapping("Modelo", "Modelo"), New System.Data.Common.DataColumnMapping("NoFactura", "NoFactura"), New System.Data.Common.DataColumnMapping("Observaciones", "Observaciones"), New System.Data.Common.DataColumnMapping("PerteneceA", "PerteneceA"), New System.Data.Common.DataColumnMapping("Precio", "Precio"), New System.Data.Common.DataColumnMapping("Serie", "Serie"), New System.Data.Common.DataColumnMapping("TipMov", "TipMov"), New System.Data.Common.DataColumnMapping("Tipo_Material", "Tipo_Material"), New System.Data.Common.DataColumnMapping("TipoAlta", "TipoAlta"), New System.Data.Common.DataColumnMapping("TipoMob", "TipoMob"), New System.Data.Common.DataColumnMapping("YearEjercicio", "YearEjercicio")})})
        Me.AdapDepReceptora.UpdateCommand = Me.OleDbUpdateCommand9
        '
        'OleDbDeleteCommand9
        '
        Me.OleDbDeleteCommand9.CommandText = "DELETE FROM Tmp_MobEquipo WHERE (Id_Inventario = ?) AND (Cve_Area = ?) AND (Cve_D" & _
        "ep = ?) AND (Cve_Empleado = ? OR ? IS NULL AND Cve_Empleado IS NULL) AND (Cve_Mu" & _
        "n = ?) AND (Estado = ?) AND (Fecha_Alta = ?) AND (Fecha_Mov = ?) AND (Fecha_Resg" & _
        "uardo = ? OR ? IS NULL AND Fecha_Resguardo IS NULL) AND (Id_Articulo = ?) AND (I" & _
        "d_Cedula = ?) AND (Id_Clasificacion = ?) AND (Id_Movimiento = ?) AND (Marca = ? " & _
        "OR ? IS NULL AND Marca IS NULL) AND (Modelo = ? OR ? IS NULL AND Modelo IS NULL)" & _
        " AND (NoFactura = ? OR ? IS NULL AND NoFactura IS NULL) AND (PerteneceA = ? OR ?" & _
        " IS NULL AND PerteneceA IS NULL) AND (Precio = ?) AND (Serie = ? OR ? IS NULL AN" & _
        "D Serie IS NULL) AND (TipMov = ?) AND (TipoAlta = ?) AND (TipoMob = ?) AND (Tipo" & _
        "_Material = ?) AND (YearEjercicio = ? OR ? IS NULL AND YearEjercicio IS NULL)"
        Me.OleDbDeleteCommand9.Connection = OleDBCNMobiliario
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Inventario", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Area", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Area", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Dep", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Dep", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Empleado", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Empleado", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Empleado1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Empleado", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Mun", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Mun", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Estado", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Estado", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Alta", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Alta", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Mov", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Mov", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Resguardo", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Resguardo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Resguardo1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Resguardo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Articulo", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Articulo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Cedula", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Cedula", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Clasificacion", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Clasificacion", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Movimiento", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Movimiento", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Marca", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Marca", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Marca1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Marca", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Modelo", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Modelo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Modelo1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Modelo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NoFactura", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NoFactura", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NoFactura1", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NoFactura", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PerteneceA", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PerteneceA", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PerteneceA1", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PerteneceA", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Precio", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Precio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Serie", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Serie", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Serie1", System.Data.OleDb.OleDbType.VarWChar, 30, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Serie", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TipMov", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TipMov", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TipoAlta", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TipoAlta", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TipoMob", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TipoMob", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Tipo_Material", System.Data.OleDb.OleDbType.VarWChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tipo_Material", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_YearEjercicio", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "YearEjercicio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_YearEjercicio1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "YearEjercicio", System.Data.DataRowVersion.Original, Nothing))

    End Sub

#End Region

End Class
