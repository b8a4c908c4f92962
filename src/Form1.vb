' Declares a Windows Forms form that works over OleDb data, with an OleDbConnection, many
' OleDbDataAdapter fields with their select, insert, update and delete OleDbCommand fields, typed
' dataset fields from the Actualizacion_de_Información namespace, and the controls that show them:
' two DataGrids with table styles, a ListView, a main menu, three radio buttons and a year combo
' box. The constructor runs the base Form constructor and then InitializeComponent, so any setup
' belongs after that call. Beside the controls, the class keeps state in plain fields: a login
' form, ProxyHost and ProxyPort, Autenticidad, CheckCount, Arr_Cedulas, TipoCedula and AnioActual.
' Dispose releases the components container before calling the base Form's cleanup.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Web.Services
Imports System.Web.Services.Description
Imports System.Data.OleDb.OleDbConnection
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        ' MyBase.New must be the first statement of a Visual Basic constructor. Field initializers
        ' such as the one that creates login run right after it and before InitializeComponent, so
        ' they cannot use anything InitializeComponent sets up.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only when called through Dispose() and not from the finalizer. Managed
        ' objects such as the components container are released only in that case, because during
        ' finalization they may already have been collected.
        If disposing Then
            ' components is Nothing unless something assigns it, so this check keeps Dispose from
            ' throwing a NullReferenceException in that case.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This call sits outside the If, so the base Form's own cleanup runs whether disposing is
        ' True or False.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these objects' events through Handles
    ''' clauses, and reassigning a field moves those handlers to the new object. Friend makes the
    ''' fields visible to other code in the same assembly.
    ''' </summary>
    Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents AdapDepReceptora As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Each typed dataset field is a separate instance with its own tables. Edits in one are not
    ''' seen through another unless code copies or merges them.
    ''' </summary>
    Friend WithEvents DstEnvioTransferencias1 As Actualizacion_de_Información.DstEnvioTransferencias
    Friend WithEvents OleDBEnvioRelacionTransferencia As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbInsertCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OledbEnvioTransferencia As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents AdapRelTransferencia As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DstRelacionTransferencia1 As Actualizacion_de_Información.DstRelacionTransferencia
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbTbl_MobEquipo As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Dst_Tbl_MobEquipoDetalleHistorial1 As Actualizacion_de_Información.Tbl_MobEquipoDetalleHistorial
    Friend WithEvents OleDbDeleteCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbTbl_MobEquipoDetalleHistorial As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDataAdapter2 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents AdapDepReceptoraHardware As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbInsertCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DstCedulaBajaEnvio1 As Actualizacion_de_Información.DstCedulaBajaEnvio
    Friend WithEvents OleDbCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OledbCedulaBaja As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DataGridTextBoxColumn6 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn5 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents OleDbDeleteCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DataGridTableStyle2 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents DstDetalleGridBajas1 As Actualizacion_de_Información.DstDetalleGridBajas
    Friend WithEvents OledbDACedulas As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' This is the only OleDbConnection declared on the form. Because the OleDbConnection members
    ''' are imported at the top, its shared members, such as ReleaseObjectPool, can be called
    ''' without qualification.
    ''' </summary>
    Friend WithEvents OleDBCNMobiliario As System.Data.OleDb.OleDbConnection
    Friend WithEvents DstCedulas1 As Actualizacion_de_Información.DstCedulas
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDataAdapter3 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbUpdateCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DstMobiliario1 As Actualizacion_de_Información.DstMobiliario
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
#End Region

    ''' <summary>
    ''' The array is declared without a size, so it is Nothing until code assigns or ReDims it.
    ''' Reading its Length or an element before then throws.
    ''' </summary>
    Public Arr_Cedulas() As String
    ''' <summary>
    ''' This runs as each Form1 is constructed, right after MyBase.New. Every Form1 therefore owns
    ''' its own loginForm instance, whether or not that form is ever shown.
    ''' </summary>
    Private login As New loginForm
    ''' <summary>
    ''' ProxyHost starts as Nothing and ProxyPort as 0 until code assigns them, so readers must
    ''' allow for those defaults.
    ''' </summary>
    Private ProxyHost As String
    Private ProxyPort As Integer
    ''' <summary>
    ''' The field starts as Nothing, and code that reads it before it is set has to handle that.
    ''' </summary>
    Private Autenticidad As String
    ''' <summary>
    ''' The field is public and starts at 0, so other code can read and change the count directly
    ''' without going through this form.
    ''' </summary>
    Public CheckCount As Integer
    ' El tipo de cédula que se muestra (altas, bajas o transferencias) y sus tablas.
    Private TipoCedula As New ClsCedulas
    ' El ejercicio fiscal elegido en CmbYearEjercicio.
    Private AnioActual As Integer

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' These are more WithEvents fields, and as in the first block each is Nothing until assigned.
    ''' </summary>
    Friend WithEvents OleDbDataAdapter4 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DstDetalleGrid1 As Actualizacion_de_Información.DstDetalleGrid
    ''' <summary>
    ''' A DataGridTableStyle applies to a DataGrid only after it is added to that grid's TableStyles
    ''' and its MappingName matches the bound table's name. The DataGridTextBoxColumn fields are its
    ''' columns.
    ''' </summary>
    Friend WithEvents DataGridTableStyle1 As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents DataGridTextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn2 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DataGridTextBoxColumn3 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents OleDbInsertCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DataGridTextBoxColumn4 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' Column headers and images appear only once they are added to the ListView's Columns and
    ''' linked through its image list properties.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' MainMenu1 and the MenuItem fields are the older menu classes. Each MenuItem raises Click,
    ''' which WithEvents lets this class handle.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTodas As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbSelectCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents mnuPorEnviar As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEnviadas As System.Windows.Forms.MenuItem
    Friend WithEvents mnuProcesadas As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user picks a file, and FileName holds a
    ''' usable path only in that case.
    ''' </summary>
    Friend WithEvents OFDAbrirArchivo As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents AdapDepReceptoraSoftware As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' One ToolTip can serve many controls, with each control's text set separately through
    ''' SetToolTip.
    ''' </summary>
    Friend WithEvents TtipEstados As System.Windows.Forms.ToolTip
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRechazadas As System.Windows.Forms.MenuItem
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents OleDbDAYearEjercicio As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents DstYearEjercicio1 As Actualizacion_de_Información.DstYearEjercicio
    Friend WithEvents datagrid2 As System.Windows.Forms.DataGrid
    Friend WithEvents GrpOpciones As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Radio buttons that share one parent container are mutually exclusive, so at most one of them
    ''' in that container is checked at a time.
    ''' </summary>
    Friend WithEvents RbCedulaAltas As System.Windows.Forms.RadioButton
    Friend WithEvents RbCedulaBajas As System.Windows.Forms.RadioButton
    Friend WithEvents RbCedulaTransferencia As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' SelectedIndex is -1 while nothing is chosen, so code that reads the year from this box must
    ''' handle that case.
    ''' </summary>
    Friend WithEvents CmbYearEjercicio As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
#End Region

    ''' <summary>
    ''' These last fields sit outside the designer regions but follow the same Friend WithEvents
    ''' pattern, so Handles clauses can use them like the rest.
    ''' </summary>
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OldbDetallegridBaja As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents DstCedulaBajasAccess1 As Actualizacion_de_Información.DstCedulaBajasAccess
    Friend WithEvents OleDbUpdateCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Button4 As System.Windows.Forms.Button


End Class
