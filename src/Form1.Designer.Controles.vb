Imports System.Runtime.InteropServices.Marshal
Imports System.Drawing.Printing
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("YearEjercicio", System.Data.OleDb.OleDbType.SmallInt, 0, "YearEjercicio"))
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT Cve_Area, Cve_Dep, Cve_Empleado, Cve_Mun, Estado, Fecha_Mov, Fecha_Resgua" & _
        "rdo, Historial, Id_Inventario, Id_Movimiento, Observaciones, PerteneceA, Precio," & _
        " TipMov, YearEjercicio FROM Tbl_MobEquipoDetalleHistorial"
        Me.OleDbSelectCommand3.Connection = Me.OleDBCNMobiliario
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = "UPDATE Tbl_MobEquipoDetalleHistorial SET Cve_Area = ?, Cve_Dep = ?, Cve_Empleado " & _
        "= ?, Cve_Mun = ?, Estado = ?, Fecha_Mov = ?, Fecha_Resguardo = ?, Historial = ?," & _
        " Id_Inventario = ?, Id_Movimiento = ?, Observaciones = ?, PerteneceA = ?, Precio" & _
        " = ?, TipMov = ?, YearEjercicio = ? WHERE (Id_Inventario = ?) AND (Id_Movimiento" & _
        " = ?) AND (Cve_Area = ?) AND (Cve_Dep = ?) AND (Cve_Empleado = ? OR ? IS NULL AND" & _
        " Cve_Empleado IS NULL) AND (Cve_Mun = ?) AND (Estado = ?) AND (Fecha_Mov = ?) AN" & _
        "D (Fecha_Resguardo = ? OR ? IS NULL AND Fecha_Resguardo IS NULL) AND (Historial " & _
        "= ? OR ? IS NULL AND Historial IS NULL) AND (PerteneceA = ? OR ? IS NULL AND Pert" & _
        "eneceA IS NULL) AND (Precio = ?) AND (TipMov = ?) AND (YearEjercicio = ? OR ? IS" & _
        " NULL AND YearEjercicio IS NULL)"
        Me.OleDbUpdateCommand4.Connection = Me.OleDBCNMobiliario
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Area", System.Data.OleDb.OleDbType.VarWChar, 15, "Cve_Area"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Dep", System.Data.OleDb.OleDbType.VarWChar, 5, "Cve_Dep"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Empleado", System.Data.OleDb.OleDbType.SmallInt, 0, "Cve_Empleado"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Mun", System.Data.OleDb.OleDbType.SmallInt, 0, "Cve_Mun"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Estado", System.Data.OleDb.OleDbType.VarWChar, 1, "Estado"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fecha_Mov", System.Data.OleDb.OleDbType.DBDate, 0, "Fecha_Mov"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fecha_Resguardo", System.Data.OleDb.OleDbType.DBDate, 0, "Fecha_Resguardo"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Historial", System.Data.OleDb.OleDbType.VarWChar, 50, "Historial"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, "Id_Inventario"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Movimiento", System.Data.OleDb.OleDbType.SmallInt, 0, "Id_Movimiento"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Observaciones", System.Data.OleDb.OleDbType.VarWChar, 0, "Observaciones"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("PerteneceA", System.Data.OleDb.OleDbType.VarWChar, 13, "PerteneceA"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Precio", System.Data.OleDb.OleDbType.Currency, 0, "Precio"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("TipMov", System.Data.OleDb.OleDbType.VarWChar, 1, "TipMov"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("YearEjercicio", System.Data.OleDb.OleDbType.SmallInt, 0, "YearEjercicio"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Inventario", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Movimiento", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Movimiento", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Area", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Area", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Dep", System.Data.OleDb.OleDbType.VarWChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Dep", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Empleado", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Empleado", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Empleado1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Empleado", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Mun", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Mun", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Estado", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Estado", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Mov", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Mov", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Resguardo", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Resguardo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Resguardo1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Resguardo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Historial", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Historial", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Historial1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Historial", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PerteneceA", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PerteneceA", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PerteneceA1", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "PerteneceA", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Precio", System.Data.OleDb.OleDbType.Currency, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Precio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TipMov", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TipMov", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_YearEjercicio", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "YearEjercicio", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_YearEjercicio1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "YearEjercicio", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDataAdapter3
        '
        Me.OleDbDataAdapter3.DeleteCommand = Me.OleDbDeleteCommand3
        Me.OleDbDataAdapter3.InsertCommand = Me.OleDbInsertCommand3
        Me.OleDbDataAdapter3.SelectCommand = Me.OleDbSelectCommand4
        Me.OleDbDataAdapter3.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Tbl_Hardware", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("DiscoDuro", "DiscoDuro"), New System.Data.Common.DataColumnMapping("Id_Inventario", "Id_Inventario"), New System.Data.Common.DataColumnMapping("Memoria", "Memoria"), New System.Data.Common.DataColumnMapping("Nodo", "Nodo"), New System.Data.Common.DataColumnMapping("Procesador", "Procesador"), New System.Data.Common.DataColumnMapping("Velocidad", "Velocidad")})})
        Me.OleDbDataAdapter3.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM Tbl_Hardware WHERE (Id_Inventario = ?) AND (DiscoDuro = ?) AND (Memor" & _
        "ia = ?) AND (Nodo = ?) AND (Procesador = ?) AND (Velocidad = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.OleDBCNMobiliario
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Inventario", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DiscoDuro", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DiscoDuro", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Memoria", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Memoria", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Nodo", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Nodo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Procesador", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Procesador", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Velocidad", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Velocidad", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO Tbl_Hardware(DiscoDuro, Id_Inventario, Memoria, Nodo, Procesador, Vel" & _
        "ocidad) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand3.Connection = Me.OleDBCNMobiliario
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("DiscoDuro", System.Data.OleDb.OleDbType.VarWChar, 20, "DiscoDuro"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, "Id_Inventario"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Memoria", System.Data.OleDb.OleDbType.VarWChar, 20, "Memoria"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Nodo", System.Data.OleDb.OleDbType.Boolean, 2, "Nodo"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Procesador", System.Data.OleDb.OleDbType.VarWChar, 20, "Procesador"))
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Velocidad", System.Data.OleDb.OleDbType.VarWChar, 20, "Velocidad"))
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT DiscoDuro, Id_Inventario, Memoria, Nodo, Procesador, Velocidad FROM Tbl_H" & _
        "ardware"
        Me.OleDbSelectCommand4.Connection = Me.OleDBCNMobiliario
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE Tbl_Hardware SET DiscoDuro = ?, Id_Inventario = ?, Memoria = ?, Nodo = ?, " & _
        "Procesador = ?, Velocidad = ? WHERE (Id_Inventario = ?) AND (DiscoDuro = ?) AND " & _
        "(Memoria = ?) AND (Nodo = ?) AND (Procesador = ?) AND (Velocidad = ?)"
        Me.OleDbUpdateCommand3.Connection = Me.OleDBCNMobiliario
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("DiscoDuro", System.Data.OleDb.OleDbType.VarWChar, 20, "DiscoDuro"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, "Id_Inventario"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Memoria", System.Data.OleDb.OleDbType.VarWChar, 20, "Memoria"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Nodo", System.Data.OleDb.OleDbType.Boolean, 2, "Nodo"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Procesador", System.Data.OleDb.OleDbType.VarWChar, 20, "Procesador"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Velocidad", System.Data.OleDb.OleDbType.VarWChar, 20, "Velocidad"))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Inventario", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DiscoDuro", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DiscoDuro", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Memoria", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Memoria", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Nodo", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Nodo", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Procesador", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Procesador", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Velocidad", System.Data.OleDb.OleDbType.VarWChar, 20, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Velocidad", System.Data.DataRowVersion.Original, Nothing))
        '
        'DstMobiliario1
        '
        Me.DstMobiliario1.DataSetName = "DstMobiliario"
        Me.DstMobiliario1.Locale = New System.Globalization.CultureInfo("es-MX")
        '
        'DataGrid1
        '
        Me.DataGrid1.AlternatingBackColor = System.Drawing.Color.Lavender
        Me.DataGrid1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGrid1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.LightGray
        Me.DataGrid1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGrid1.CaptionBackColor = System.Drawing.Color.LightSteelBlue
        Me.DataGrid1.CaptionFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.DataGrid1.CaptionForeColor = System.Drawing.Color.MidnightBlue
        Me.DataGrid1.CaptionText = "Detalles de Articulos"
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.FlatMode = True
        Me.DataGrid1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.DataGrid1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.DataGrid1.GridLineColor = System.Drawing.Color.Gainsboro
        Me.DataGrid1.GridLineStyle = System.Windows.Forms.DataGridLineStyle.None
        Me.DataGrid1.HeaderBackColor = System.Drawing.Color.MidnightBlue
        Me.DataGrid1.HeaderFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGrid1.HeaderForeColor = System.Drawing.Color.WhiteSmoke
        Me.DataGrid1.LinkColor = System.Drawing.Color.Teal
        Me.DataGrid1.Location = New System.Drawing.Point(248, 64)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ParentRowsBackColor = System.Drawing.Color.Gainsboro
        Me.DataGrid1.ParentRowsForeColor = System.Drawing.Color.MidnightBlue
        Me.DataGrid1.SelectionBackColor = System.Drawing.Color.CadetBlue
        Me.DataGrid1.SelectionForeColor = System.Drawing.Color.WhiteSmoke
        Me.DataGrid1.Size = New System.Drawing.Size(392, 312)
        Me.DataGrid1.TabIndex = 1
        Me.DataGrid1.TableStyles.AddRange(New System.Windows.Forms.DataGridTableStyle() {Me.DataGridTableStyle1, Me.DataGridTableStyle2})
        '
        'DataGridTableStyle1
        '
        Me.DataGridTableStyle1.AlternatingBackColor = System.Drawing.Color.Lavender
        Me.DataGridTableStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridTableStyle1.DataGrid = Me.DataGrid1
        Me.DataGridTableStyle1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.DataGridTableStyle1.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.DataGridTextBoxColumn1, Me.DataGridTextBoxColumn2, Me.DataGridTextBoxColumn3, Me.DataGridTextBoxColumn4})
        Me.DataGridTableStyle1.GridLineColor = System.Drawing.Color.Gainsboro
        Me.DataGridTableStyle1.HeaderBackColor = System.Drawing.Color.MidnightBlue
        Me.DataGridTableStyle1.HeaderForeColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridTableStyle1.LinkColor = System.Drawing.Color.Teal
        Me.DataGridTableStyle1.MappingName = "Tbl_MobEquipo"
        Me.DataGridTableStyle1.ReadOnly = True
        Me.DataGridTableStyle1.SelectionBackColor = System.Drawing.Color.CadetBlue
        Me.DataGridTableStyle1.SelectionForeColor = System.Drawing.Color.WhiteSmoke
        '
        'DataGridTextBoxColumn1
        '
        Me.DataGridTextBoxColumn1.Format = ""
        Me.DataGridTextBoxColumn1.FormatInfo = Nothing
        Me.DataGridTextBoxColumn1.HeaderText = "No. Inventario"
        Me.DataGridTextBoxColumn1.MappingName = "Id_Inventario"
        Me.DataGridTextBoxColumn1.Width = 120
        '
        'DataGridTextBoxColumn2
        '
        Me.DataGridTextBoxColumn2.Format = ""
        Me.DataGridTextBoxColumn2.FormatInfo = Nothing
        Me.DataGridTextBoxColumn2.HeaderText = "Marca"
        Me.DataGridTextBoxColumn2.MappingName = "Marca"
        Me.DataGridTextBoxColumn2.Width = 75
        '
        'DataGridTextBoxColumn3
        '
        Me.DataGridTextBoxColumn3.Format = ""
        Me.DataGridTextBoxColumn3.FormatInfo = Nothing
        Me.DataGridTextBoxColumn3.HeaderText = "Modelo"
        Me.DataGridTextBoxColumn3.MappingName = "Modelo"
        Me.DataGridTextBoxColumn3.Width = 75
        '
        'DataGridTextBoxColumn4
        '
        Me.DataGridTextBoxColumn4.Format = ""
        Me.DataGridTextBoxColumn4.FormatInfo = Nothing
        Me.DataGridTextBoxColumn4.HeaderText = "Serie"
        Me.DataGridTextBoxColumn4.MappingName = "Serie"
        Me.DataGridTextBoxColumn4.NullText = "N/A"
        Me.DataGridTextBoxColumn4.Width = 75
        '
        'DataGridTableStyle2
        '
        Me.DataGridTableStyle2.AlternatingBackColor = System.Drawing.Color.Lavender
        Me.DataGridTableStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridTableStyle2.DataGrid = Me.DataGrid1
        Me.DataGridTableStyle2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.DataGridTableStyle2.GridColumnStyles.AddRange(New System.Windows.Forms.DataGridColumnStyle() {Me.DataGridTextBoxColumn5, Me.DataGridTextBoxColumn6})
        Me.DataGridTableStyle2.GridLineColor = System.Drawing.Color.Gainsboro
        Me.DataGridTableStyle2.HeaderBackColor = System.Drawing.Color.MidnightBlue
        Me.DataGridTableStyle2.HeaderForeColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridTableStyle2.LinkColor = System.Drawing.Color.Teal
        Me.DataGridTableStyle2.MappingName = "Tbl_RelacionBaja"
        Me.DataGridTableStyle2.ReadOnly = True
        Me.DataGridTableStyle2.SelectionBackColor = System.Drawing.Color.CadetBlue
        Me.DataGridTableStyle2.SelectionForeColor = System.Drawing.Color.WhiteSmoke
        '
        'DataGridTextBoxColumn5
        '
        Me.DataGridTextBoxColumn5.Format = ""
        Me.DataGridTextBoxColumn5.FormatInfo = Nothing
        Me.DataGridTextBoxColumn5.HeaderText = "No. de Inventario"
        Me.DataGridTextBoxColumn5.MappingName = "Id_Inventario"
        Me.DataGridTextBoxColumn5.Width = 150
        '
        'DataGridTextBoxColumn6
        '
        Me.DataGridTextBoxColumn6.Format = ""
        Me.DataGridTextBoxColumn6.FormatInfo = Nothing
        Me.DataGridTextBoxColumn6.HeaderText = "Observaciones"
        Me.DataGridTextBoxColumn6.MappingName = "Observaciones"
        Me.DataGridTextBoxColumn6.Width = 250
        '
        'DstDetalleGridBajas1
        '
        Me.DstDetalleGridBajas1.DataSetName = "DstDetalleGridBajas"
        Me.DstDetalleGridBajas1.Locale = New System.Globalization.CultureInfo("es-MX")
        '
        'DstDetalleGrid1
        '
        Me.DstDetalleGrid1.DataSetName = "DstDetalleGrid"
        Me.DstDetalleGrid1.Locale = New System.Globalization.CultureInfo("es-MX")
        '
        'OleDbDataAdapter4
        '
        Me.OleDbDataAdapter4.SelectCommand = Me.OleDbSelectCommand5
        Me.OleDbDataAdapter4.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Tbl_MobEquipo", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Cve_Area", "Cve_Area"), New System.Data.Common.DataColumnMapping("Cve_Dep", "Cve_Dep"), New System.Data.Common.DataColumnMapping("Cve_Empleado", "Cve_Empleado"), New System.Data.Common.DataColumnMapping("Cve_Mun", "Cve_Mun"), New System.Data.Common.DataColumnMapping("Estado", "Estado"), New System.Data.Common.DataColumnMapping("Fecha_Alta", "Fecha_Alta"), New System.Data.Common.DataColumnMapping("Fecha_Mov", "Fecha_Mov"), New System.Data.Common.DataColumnMapping("Fecha_Resguardo", "Fecha_Resguardo"), New System.Data.Common.DataColumnMapping("Historial", "Historial"), New System.Data.Common.DataColumnMapping("Id_Articulo", "Id_Articulo"), New System.Data.Common.DataColumnMapping("Id_Clasificacion", "Id_Clasificacion"), New System.Data.Common.DataColumnMapping("Id_Inventario", "Id_Inventario"), New System.Data.Common.DataColumnMapping("Id_Movimiento", "Id_Movimiento"), New System.Data.Common.DataColumnMapping("Marca", "Marca"), New System.Data.Common.DataColumnMapping("Modelo", "Modelo"), New System.Data.Common.DataColumnMapping("Id_Cedula", "Id_Cedula"), New System.Data.Common.DataColumnMapping("NoFactura", "NoFactura"), New System.Data.Common.DataColumnMapping("Observaciones", "Observaciones"), New System.Data.Common.DataColumnMapping("PerteneceA", "PerteneceA"), New System.Data.Common.DataColumnMapping("Precio", "Precio"), New System.Data.Common.DataColumnMapping("Serie", "Serie"), New System.Data.Common.DataColumnMapping("TipMov", "TipMov"), New System.Data.Common.DataColumnMapping("Tipo_Material", "Tipo_Material"), New System.Data.Common.DataColumnMapping("TipoAlta", "TipoAlta"), New System.Data.Common.DataColumnMapping("TipoMob", "TipoMob"), New System.Data.Common.DataColumnMapping("YearEjercicio", "YearEjercicio"), New System.Data.Common.DataColumnMapping("DiscoDuro", "DiscoDuro"), New System.Data.Common.DataColumnMapping("Expr1", "Expr1"), New System.Data.Common.DataColumnMapping("Memoria", "Memoria"), New System.Data.Common.DataColumnMapping("Nodo", "Nodo"), New System.Data.Common.DataColumnMapping("Procesador", "Procesador"), New System.Data.Common.DataColumnMapping("Velocidad", "Velocidad"), New System.Data.Common.DataColumnMapping("Almacenamiento", "Almacenamiento"), New System.Data.Common.DataColumnMapping("Cantidad", "Cantidad"), New System.Data.Common.DataColumnMapping("CodigoFuente", "CodigoFuente"), New System.Data.Common.DataColumnMapping("Completo", "Completo"), New System.Data.Common.DataColumnMapping("Expr2", "Expr2"), New System.Data.Common.DataColumnMapping("LicenciasReal", "LicenciasReal"), New System.Data.Common.DataColumnMapping("LicenciasUso", "LicenciasUso"), New System.Data.Common.DataColumnMapping("ManualTecnico", "ManualTecnico"), New System.Data.Common.DataColumnMapping("ManualUsuario", "ManualUsuario"), New System.Data.Common.DataColumnMapping("NombreProducto", "NombreProducto"), New System.Data.Common.DataColumnMapping("Objetivo", "Objetivo"), New System.Data.Common.DataColumnMapping("Original", "Original"), New System.Data.Common.DataColumnMapping("Plataforma", "Plataforma"), New System.Data.Common.DataColumnMapping("Prestado", "Prestado"), New System.Data.Common.DataColumnMapping("TipoUsuario", "TipoUsuario"), New System.Data.Common.DataColumnMapping("Version", "Version")})})
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT Tbl_MobEquipo.Cve_Area, Tbl_MobEquipo.Cve_Dep, Tbl_MobEquipo.Cve_Empleado," & _
        " Tbl_MobEquipo.Cve_Mun, Tbl_MobEquipo.Estado, Tbl_MobEquipo.Fecha_Alta, Tbl_MobE" & _
        "quipo.Fecha_Mov, Tbl_MobEquipo.Fecha_Resguardo, Tbl_MobEquipo.Historial, Tbl_Mob" & _
        "Equipo.Id_Articulo, Tbl_MobEquipo.Id_Clasificacion, Tbl_MobEquipo.Id_Inventario," & _
        " Tbl_MobEquipo.Id_Movimiento, Tbl_MobEquipo.Marca, Tbl_MobEquipo.Modelo, Tbl_Mob" & _
        "Equipo.Id_Cedula, Tbl_MobEquipo.NoFactura, Tbl_MobEquipo.Observaciones, Tbl_MobE" & _
        "quipo.PerteneceA, Tbl_MobEquipo.Precio, Tbl_MobEquipo.Serie, Tbl_MobEquipo.TipMo" & _
        "v, Tbl_MobEquipo.Tipo_Material, Tbl_MobEquipo.TipoAlta, Tbl_MobEquipo.TipoMob, T" & _
        "bl_MobEquipo.YearEjercicio, Tbl_Hardware.DiscoDuro, Tbl_Hardware.Id_Inventario AS" & _
        " Expr1, Tbl_Hardware.Memoria, Tbl_Hardware.Nodo, Tbl_Hardware.Procesador, Tbl_Har" & _
        "dware.Velocidad, Tbl_Software.Almacenamiento, Tbl_Software.Cantidad, Tbl_Softwar" & _
        "e.CodigoFuente, Tbl_Software.Completo, Tbl_Software.Id_Inventario AS Expr2, Tbl_S" & _
        "oftware.LicenciasReal, Tbl_Software.LicenciasUso, Tbl_Software.ManualTecnico, Tbl" & _
        "_Software.ManualUsuario, Tbl_Software.NombreProducto, Tbl_Software.Objetivo, Tbl_" & _
        "Software.Original, Tbl_Software.Plataforma, Tbl_Software.Prestado, Tbl_Software.T" & _
        "ipoUsuario, Tbl_Software.Version FROM ((Tbl_MobEquipo LEFT OUTER JOIN Tbl_Hardwar" & _
        "e ON Tbl_Hardware.Id_Inventario = Tbl_MobEquipo.Id_Inventario) LEFT OUTER JOIN Tb" & _
        "l_Software ON Tbl_Software.Id_Inventario = Tbl_MobEquipo.Id_Inventario)"
        Me.OleDbSelectCommand5.Connection = Me.OleDBCNMobiliario
        '
        'datagrid2
        '
        Me.datagrid2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.datagrid2.DataMember = "Tbl_CedulaAlta"
        Me.datagrid2.DataSource = Me.DstMobiliario1
        Me.datagrid2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.datagrid2.Location = New System.Drawing.Point(248, 216)
        Me.datagrid2.Name = "datagrid2"
        Me.datagrid2.Size = New System.Drawing.Size(496, 136)
        Me.datagrid2.TabIndex = 4
        Me.datagrid2.Visible = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(8, 384)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 32)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Enviar"
        '
        'ListView1
        '
        Me.ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView1.CheckBoxes = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListView1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HoverSelection = True
        Me.ListView1.LargeImageList = Me.ImageList1
        Me.ListView1.Location = New System.Drawing.Point(8, 64)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(224, 312)
        Me.ListView1.SmallImageList = Me.ImageList1
        Me.ListView1.TabIndex = 0
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Clave de la cédula"
        Me.ColumnHeader1.Width = 109
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Fecha de Movimiento"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Observaciones"
        Me.ColumnHeader3.Width = 200
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Fecha de Proceso"
        Me.ColumnHeader4.Width = 120
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Empty
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem5})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3, Me.MenuItem8, Me.MenuItem9, Me.MenuItem11, Me.MenuItem10, Me.MenuItem4, Me.MenuItem7})
        Me.MenuItem1.Text = "&Archivo"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        Me.MenuItem3.Text = "Abrir Archivo de Base de Datos..."
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 1
        Me.MenuItem8.Text = "Refrescar Información"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 2
        Me.MenuItem9.Text = "Establecer Usuario y Contraseña..."
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 3
        Me.MenuItem11.Text = "-"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 4
        Me.MenuItem10.Text = "Opciones de Internet"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 5
        Me.MenuItem4.Text = "-"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 6
        Me.MenuItem7.Text = "&Salir"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuTodas, Me.mnuPorEnviar, Me.mnuEnviadas, Me.mnuProcesadas, Me.mnuRechazadas})
        Me.MenuItem2.Text = "&Ver"
        '
        'mnuTodas
        '
        Me.mnuTodas.Checked = True
        Me.mnuTodas.Index = 0
        Me.mnuTodas.Text = "&Todas las Cédulas"
        '
        'mnuPorEnviar
        '
        Me.mnuPorEnviar.Index = 1
        Me.mnuPorEnviar.Text = "Cédulas Por E&nviar"
        '
        'mnuEnviadas
        '
        Me.mnuEnviadas.Index = 2
        Me.mnuEnviadas.Text = "Cédulas &Enviadas"
        Me.mnuEnviadas.Visible = True
        '
        'mnuProcesadas
        '
        Me.mnuProcesadas.Index = 3
        Me.mnuProcesadas.Text = "Cédulas &Procesadas"
        '
        'mnuRechazadas
        '
        Me.mnuRechazadas.Index = 4
        Me.mnuRechazadas.Text = "Cédulas Rechazadas"
        Me.mnuRechazadas.Visible = True
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem6})
        Me.MenuItem5.Text = "Ayuda"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 0
        Me.MenuItem6.Text = "Acerca de..."
        '
        'OFDAbrirArchivo
        '
        Me.OFDAbrirArchivo.Filter = "Archivos de Access|*.mdb|Todos los archivos|*.*"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(88, 384)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(72, 32)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "Actualizar Estado"
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button4.Location = New System.Drawing.Point(248, 384)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(72, 32)
        Me.Button4.TabIndex = 13
        Me.Button4.Text = "Recuperar Artículos"
        Me.TtipEstados.SetToolTip(Me.Button4, "Recupera los Artículos transferidos por otra dependencias.")
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(168, 384)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(72, 32)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "Acuse de Recibo"
        '
        'DstYearEjercicio1
        '
        Me.DstYearEjercicio1.DataSetName = "DstYearEjercicio"
        Me.DstYearEjercicio1.Locale = New System.Globalization.CultureInfo("es-MX")
        '
        'OleDbDAYearEjercicio
        '
        Me.OleDbDAYearEjercicio.DeleteCommand = Me.OleDbDeleteCommand5
        Me.OleDbDAYearEjercicio.InsertCommand = Me.OleDbInsertCommand5
        Me.OleDbDAYearEjercicio.SelectCommand = Me.OleDbSelectCommand6
        Me.OleDbDAYearEjercicio.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Cat_YearEjercicio", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("YearEjercicio", "YearEjercicio")})})
        Me.OleDbDAYearEjercicio.UpdateCommand = Me.OleDbUpdateCommand5
        '
        'OleDbDeleteCommand5
        '
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM Cat_YearEjercicio WHERE (YearEjercicio = ?)"
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_YearEjercicio", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "YearEjercicio", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = "INSERT INTO Cat_YearEjercicio(YearEjercicio) VALUES (?)"
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("YearEjercicio", System.Data.OleDb.OleDbType.Integer, 0, "YearEjercicio"))
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT YearEjercicio FROM Cat_YearEjercicio"
        Me.OleDbSelectCommand6.Connection = Me.OleDBCNMobiliario
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.CommandText = "UPDATE Cat_YearEjercicio SET YearEjercicio = ? WHERE (YearEjercicio = ?)"
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("YearEjercicio", System.Data.OleDb.OleDbType.Integer, 0, "YearEjercicio"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_YearEjercicio", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "YearEjercicio", System.Data.DataRowVersion.Original, Nothing))
        '
        'GrpOpciones
        '
        Me.GrpOpciones.Controls.Add(Me.RbCedulaTransferencia)
        Me.GrpOpciones.Controls.Add(Me.RbCedulaBajas)
        Me.GrpOpciones.Controls.Add(Me.RbCedulaAltas)
        Me.GrpOpciones.Location = New System.Drawing.Point(8, 8)
        Me.GrpOpciones.Name = "GrpOpciones"
        Me.GrpOpciones.Size = New System.Drawing.Size(384, 40)
        Me.GrpOpciones.TabIndex = 10
        Me.GrpOpciones.TabStop = False
        '
        'RbCedulaTransferencia
        '
        Me.RbCedulaTransferencia.Location = New System.Drawing.Point(224, 16)
        Me.RbCedulaTransferencia.Name = "RbCedulaTransferencia"
        Me.RbCedulaTransferencia.Size = New System.Drawing.Size(152, 16)
        Me.RbCedulaTransferencia.TabIndex = 12
        Me.RbCedulaTransferencia.Text = "Cédula de Transferencias"
        '
        'RbCedulaBajas
        '
        Me.RbCedulaBajas.Location = New System.Drawing.Point(112, 16)
        Me.RbCedulaBajas.Name = "RbCedulaBajas"
        Me.RbCedulaBajas.Size = New System.Drawing.Size(104, 16)
        Me.RbCedulaBajas.TabIndex = 11
        Me.RbCedulaBajas.Text = "Cédula de Bajas"
        '
        'RbCedulaAltas
        '
        Me.RbCedulaAltas.Checked = True
        Me.RbCedulaAltas.Location = New System.Drawing.Point(8, 16)
        Me.RbCedulaAltas.Name = "RbCedulaAltas"
        Me.RbCedulaAltas.Size = New System.Drawing.Size(104, 16)
        Me.RbCedulaAltas.TabIndex = 10
        Me.RbCedulaAltas.TabStop = True
        Me.RbCedulaAltas.Text = "Cédula de Altas"
        '
        'CmbYearEjercicio
        '
        Me.CmbYearEjercicio.DataSource = Me.DstYearEjercicio1
        Me.CmbYearEjercicio.DisplayMember = "Cat_YearEjercicio.YearEjercicio"
        Me.CmbYearEjercicio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbYearEjercicio.Location = New System.Drawing.Point(460, 19)
        Me.CmbYearEjercicio.Name = "CmbYearEjercicio"
        Me.CmbYearEjercicio.Size = New System.Drawing.Size(121, 21)
        Me.CmbYearEjercicio.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(396, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Ejercicio:"
        '
        'OldbDetallegridBaja
        '
        Me.OldbDetallegridBaja.SelectCommand = Me.OleDbSelectCommand7
        Me.OldbDetallegridBaja.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Tbl_RelacionBaja", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Id_Inventario", "Id_Inventario"), New System.Data.Common.DataColumnMapping("Id_Cedula", "Id_Cedula"), New System.Data.Common.DataColumnMapping("Observaciones", "Observaciones")})})
        Me.OldbDetallegridBaja.UpdateCommand = Me.OleDbCommand2
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT Id_Cedula, Id_Inventario, Observaciones FROM Tbl_RelacionBaja"
        Me.OleDbSelectCommand7.Connection = Me.OleDBCNMobiliario
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = "UPDATE Tbl_RelacionBaja SET Observaciones = ? WHERE (Id_Inventario = ?)"
        Me.OleDbCommand2.Connection = Me.OleDBCNMobiliario
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Observaciones", System.Data.OleDb.OleDbType.VarWChar, 0, "Observaciones"))
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Inventario", System.Data.OleDb.OleDbType.VarWChar, 13, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Inventario", System.Data.DataRowVersion.Original, Nothing))
        '
        'DstCedulaBajasAccess1
        '
        Me.DstCedulaBajasAccess1.DataSetName = "DstCedulaBajasAccess"
        Me.DstCedulaBajasAccess1.Locale = New System.Globalization.CultureInfo("es-MX")
        '
        'OledbCedulaBaja
        '
        Me.OledbCedulaBaja.DeleteCommand = Me.OleDbDeleteCommand6
        Me.OledbCedulaBaja.InsertCommand = Me.OleDbInsertCommand6
        Me.OledbCedulaBaja.SelectCommand = Me.OleDbSelectCommand8
        Me.OledbCedulaBaja.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Tbl_CedulaBaja", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Id_Cedula", "Id_Cedula"), New System.Data.Common.DataColumnMapping("Cve_Dep", "Cve_Dep"), New System.Data.Common.DataColumnMapping("YearGenerado", "YearGenerado"), New System.Data.Common.DataColumnMapping("NoCedula", "NoCedula"), New System.Data.Common.DataColumnMapping("Fecha_Mov", "Fecha_Mov"), New System.Data.Common.DataColumnMapping("Status", "Status"), New System.Data.Common.DataColumnMapping("Observaciones", "Observaciones"), New System.Data.Common.DataColumnMapping("Fecha_Proceso", "Fecha_Proceso")})})
        Me.OledbCedulaBaja.UpdateCommand = Me.OleDbUpdateCommand6
        '
        'OleDbDeleteCommand6
        '
        Me.OleDbDeleteCommand6.CommandText = "DELETE FROM Tbl_CedulaBaja WHERE (Id_Cedula = ?) AND (Cve_Dep = ?) AND (Fecha_Mo" & _
        "v = ?) AND (Fecha_Proceso = ? OR ? IS NULL AND Fecha_Proceso IS NULL) AND (NoCed" & _
        "ula = ?) AND (Status = ? OR ? IS NULL AND Status IS NULL) AND (YearGenerado = ?)" & _
        ""
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Cedula", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Cedula", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cve_Dep", System.Data.OleDb.OleDbType.VarChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cve_Dep", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Mov", System.Data.OleDb.OleDbType.DBTimeStamp, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Mov", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Proceso", System.Data.OleDb.OleDbType.DBTimeStamp, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Proceso", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Fecha_Proceso1", System.Data.OleDb.OleDbType.DBTimeStamp, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Fecha_Proceso", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_NoCedula", System.Data.OleDb.OleDbType.SmallInt, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NoCedula", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Status", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Status", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Status1", System.Data.OleDb.OleDbType.VarWChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Status", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_YearGenerado", System.Data.OleDb.OleDbType.SmallInt, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "YearGenerado", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand6
        '
        Me.OleDbInsertCommand6.CommandText = "INSERT INTO Tbl_CedulaBaja(Id_Cedula, Cve_Dep, YearGenerado, NoCedula, Fecha_Mov," & _
        " Status, Observaciones, Fecha_Proceso) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand6.Connection = Me.OleDBCNMobiliario
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Id_Cedula", System.Data.OleDb.OleDbType.VarWChar, 15, "Id_Cedula"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cve_Dep", System.Data.OleDb.OleDbType.VarChar, 5, "Cve_Dep"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("YearGenerado", System.Data.OleDb.OleDbType.SmallInt, 2, "YearGenerado"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("NoCedula", System.Data.OleDb.OleDbType.SmallInt, 2, "NoCedula"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fecha_Mov", System.Data.OleDb.OleDbType.DBTimeStamp, 4, "Fecha_Mov"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Status", System.Data.OleDb.OleDbType.VarWChar, 1, "Status"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Observaciones", System.Data.OleDb.OleDbType.VarChar, 2147483647, "Observaciones"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fecha_Proceso", System.Data.OleDb.OleDbType.DBTimeStamp, 4, "Fecha_Proceso"))
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = "SELECT Id_Cedula, Cve_Dep, YearGenerado, NoCedula, Fecha_Mov, Status, Observacione" & _
        "s, Fecha_Proceso FROM Tbl_CedulaBaja"
        Me.OleDbSelectCommand8.Connection = Me.OleDBCNMobiliario
        '
        'OleDbUpdateCommand6
        '
        Me.OleDbUpdateCommand6.CommandText = "UPDATE Tbl_CedulaBaja SET Status = ?, Observaciones = ?, Fecha_Proceso = ? , Auth" & _
        "enticidad= ? WHERE (Id_Cedula = ?)"
        Me.OleDbUpdateCommand6.CommandText = "UPDATE Tbl_CedulaBaja SET Status = ?, Observaciones = ?, Fecha_Proceso = ? , Aute" & _
        "nticidad= ? WHERE (Id_Cedula = ?)"
        Me.OleDbUpdateCommand6.Connection = Me.OleDBCNMobiliario
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Status", System.Data.OleDb.OleDbType.VarWChar, 1, "Status"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Observaciones", System.Data.OleDb.OleDbType.VarWChar, 0, "Observaciones"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fecha_Proceso", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "Fecha_Proceso"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Autenticidad", System.Data.OleDb.OleDbType.VarWChar, 128, "Autenticidad"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Cedula", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Cedula", System.Data.DataRowVersion.Original, Nothing))
        '
        'DstCedulaBajaEnvio1
        '
        Me.DstCedulaBajaEnvio1.DataSetName = "DstCedulaBajaEnvio"
        Me.DstCedulaBajaEnvio1.Locale = New System.Globalization.CultureInfo("es-MX")
        '
        'OleDbTbl_MobEquipoDetalleHistorial
        '
        Me.OleDbTbl_MobEquipoDetalleHistorial.DeleteCommand = Me.OleDbDeleteCommand7
        Me.OleDbTbl_MobEquipoDetalleHistorial.InsertCommand = Me.OleDbInsertCommand7
        Me.OleDbTbl_MobEquipoDetalleHistorial.SelectCommand = Me.OleDbSelectCommand9

    End Sub


#End Region


End Class
