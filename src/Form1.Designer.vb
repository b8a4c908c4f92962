Option Strict Off
Option Explicit On 
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " Código generado por el Diseñador de Windows Forms "

    'Requerido por el Diseñador de Windows Forms
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbCommand1 = New System.Data.OleDb.OleDbCommand
        Me.AdapDepReceptora = New System.Data.OleDb.OleDbDataAdapter
        Me.DstEnvioTransferencias1 = New Actualizacion_de_Información.DstEnvioTransferencias
        Me.OleDBEnvioRelacionTransferencia = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbInsertCommand11 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand13 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand12 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand11 = New System.Data.OleDb.OleDbCommand
        Me.OledbEnvioTransferencia = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand11 = New System.Data.OleDb.OleDbCommand
        Me.AdapRelTransferencia = New System.Data.OleDb.OleDbDataAdapter
        Me.DstRelacionTransferencia1 = New Actualizacion_de_Información.DstRelacionTransferencia
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.OleDbTbl_MobEquipo = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand14 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand16 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand
        Me.Dst_Tbl_MobEquipoDetalleHistorial1 = New Actualizacion_de_Información.Tbl_MobEquipoDetalleHistorial
        Me.OleDbDeleteCommand11 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbTbl_MobEquipoDetalleHistorial = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDataAdapter2 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.AdapDepReceptoraHardware = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbInsertCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand
        Me.DstCedulaBajaEnvio1 = New Actualizacion_de_Información.DstCedulaBajaEnvio
        Me.OleDbCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OledbCedulaBaja = New System.Data.OleDb.OleDbDataAdapter
        Me.DataGridTextBoxColumn6 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn5 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.OleDbDeleteCommand10 = New System.Data.OleDb.OleDbCommand
        Me.DataGridTableStyle2 = New System.Windows.Forms.DataGridTableStyle
        Me.DstDetalleGridBajas1 = New Actualizacion_de_Información.DstDetalleGridBajas
        Me.OledbDACedulas = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDBCNMobiliario = New System.Data.OleDb.OleDbConnection
        Me.DstCedulas1 = New Actualizacion_de_Información.DstCedulas
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDataAdapter3 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbUpdateCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.DstMobiliario1 = New Actualizacion_de_Información.DstMobiliario
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.OleDbDataAdapter4 = New System.Data.OleDb.OleDbDataAdapter
        Me.DstDetalleGrid1 = New Actualizacion_de_Información.DstDetalleGrid
        Me.DataGridTableStyle1 = New System.Windows.Forms.DataGridTableStyle
        Me.DataGridTextBoxColumn1 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn2 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DataGridTextBoxColumn3 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.OleDbInsertCommand10 = New System.Data.OleDb.OleDbCommand
        Me.DataGridTextBoxColumn4 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.Button1 = New System.Windows.Forms.Button
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.mnuTodas = New System.Windows.Forms.MenuItem
        Me.OleDbSelectCommand15 = New System.Data.OleDb.OleDbCommand
        Me.mnuPorEnviar = New System.Windows.Forms.MenuItem
        Me.mnuEnviadas = New System.Windows.Forms.MenuItem
        Me.mnuProcesadas = New System.Windows.Forms.MenuItem
        Me.OFDAbrirArchivo = New System.Windows.Forms.OpenFileDialog
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.Button2 = New System.Windows.Forms.Button
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.AdapDepReceptoraSoftware = New System.Data.OleDb.OleDbDataAdapter
        Me.TtipEstados = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.mnuRechazadas = New System.Windows.Forms.MenuItem
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.Button3 = New System.Windows.Forms.Button
        Me.OleDbDAYearEjercicio = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand9 = New System.Data.OleDb.OleDbCommand
        Me.DstYearEjercicio1 = New Actualizacion_de_Información.DstYearEjercicio
        Me.datagrid2 = New System.Windows.Forms.DataGrid
        Me.GrpOpciones = New System.Windows.Forms.GroupBox
        Me.RbCedulaAltas = New System.Windows.Forms.RadioButton
        Me.RbCedulaBajas = New System.Windows.Forms.RadioButton
        Me.RbCedulaTransferencia = New System.Windows.Forms.RadioButton
        Me.CmbYearEjercicio = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OldbDetallegridBaja = New System.Data.OleDb.OleDbDataAdapter
        Me.DstCedulaBajasAccess1 = New Actualizacion_de_Información.DstCedulaBajasAccess
        Me.OleDbUpdateCommand9 = New System.Data.OleDb.OleDbCommand
        Me.Button4 = New System.Windows.Forms.Button
        CType(Me.DstCedulas1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DstMobiliario1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DstDetalleGridBajas1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DstDetalleGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.datagrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DstYearEjercicio1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpOpciones.SuspendLayout()
        CType(Me.DstCedulaBajasAccess1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DstCedulaBajaEnvio1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dst_Tbl_MobEquipoDetalleHistorial1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DstRelacionTransferencia1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DstEnvioTransferencias1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OledbDACedulas
        '
        Me.OledbDACedulas.SelectCommand = Me.OleDbSelectCommand1
        Me.OledbDACedulas.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Tbl_CedulaAlta")})
        Me.OledbDACedulas.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT * FROM Tbl_CedulaAlta"
        Me.OleDbSelectCommand1.Connection = Me.OleDBCNMobiliario
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE Tbl_CedulaAlta SET Status = ?, Observaciones = ?, Fecha_Proceso = ? , Aute" & _
        "nticidad= ? WHERE (Id_Cedula = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDBCNMobiliario
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Status", System.Data.OleDb.OleDbType.VarWChar, 1, "Status"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Observaciones", System.Data.OleDb.OleDbType.VarWChar, 0, "Observaciones"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Fecha_Proceso", System.Data.OleDb.OleDbType.DBTimeStamp, 0, "Fecha_Proceso"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Autenticidad", System.Data.OleDb.OleDbType.VarWChar, 128, "Autenticidad"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Id_Cedula", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Id_Cedula", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand2
        Me.OleDbSelectCommand2.Connection = Me.OleDBCNMobiliario
        '
        'OleDbDataAdapter2
        '
        Me.OleDbDataAdapter2.SelectCommand = Me.OleDbSelectCommand3
        '
        'DstCedulas1
        '
        Me.DstCedulas1.DataSetName = "DstCedulas"
        Me.DstCedulas1.Locale = New System.Globalization.CultureInfo("es-MX")
        '
        'DataGridTableStyle1, DataGridTableStyle2
        '
        'Mono no admite en TableStyles dos estilos con el mismo MappingName, ni siquiera vacío.
        Me.DataGridTableStyle1.MappingName = "Tbl_MobEquipo"
        Me.DataGridTableStyle2.MappingName = "Tbl_RelacionBaja"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

#End Region

End Class
