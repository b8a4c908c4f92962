Option Strict Off
Option Explicit On
''' <summary>
''' Los conjuntos de datos del formulario. Cada uno lleva las tablas que leen sus llamadores, en el
''' orden en que las lee Tables(i); las columnas de una tabla que se llena las pone el Fill.
''' </summary>
Public Class DstMobiliario
    Inherits DataSet

    ''' <summary>
    ''' The order of the adds fixes the table indexes. EliminarAltas sets Status through Tables(0),
    ''' so Tbl_CedulaAlta must stay first.
    ''' </summary>
    Public Sub New()
        MyBase.New("DstMobiliario")
        Tables.Add("Tbl_CedulaAlta")
        Tables.Add("Tbl_MobEquipo")
        Tables.Add("Tbl_Software")
        Tables.Add("Tbl_Hardware")
    End Sub

    Public ReadOnly Property Tbl_CedulaAlta() As DataTable
        Get
            Return Tables("Tbl_CedulaAlta")
        End Get
    End Property

    Public ReadOnly Property Tbl_MobEquipo() As DataTable
        Get
            Return Tables("Tbl_MobEquipo")
        End Get
    End Property

    Public ReadOnly Property Tbl_Software() As DataTable
        Get
            Return Tables("Tbl_Software")
        End Get
    End Property

    Public ReadOnly Property Tbl_Hardware() As DataTable
        Get
            Return Tables("Tbl_Hardware")
        End Get
    End Property
End Class

Public Class DstDetalleGrid
    Inherits DataSet

    Public Sub New()
        MyBase.New("DstDetalleGrid")
        ' CargarCedulas fills this table with the detail rows for altas, and ObtenDetallesCedula
        ' filters it by Id_Cedula for the grid.
        Tables.Add("Tbl_MobEquipo")
    End Sub

    Public ReadOnly Property Tbl_MobEquipo() As DataTable
        Get
            Return Tables("Tbl_MobEquipo")
        End Get
    End Property
End Class

Public Class DstDetalleGridBajas
    Inherits DataSet

    Public Sub New()
        MyBase.New("DstDetalleGridBajas")
        ' This table is reached only as Tables(0), by CargarCedulas and ObtenDetallesCedula for
        ' bajas.
        Tables.Add("Tbl_RelacionBaja")
    End Sub
End Class

Public Class DstYearEjercicio
    Inherits DataSet

    Public Sub New()
        MyBase.New("DstYearEjercicio")
        ' The column is typed Integer here. CargarEjercicios binds CmbYearEjercicio to this table
        ' and shows this column, and AnioActual is read from the selected text through Val.
        Tables.Add("Cat_YearEjercicio").Columns.Add("YearEjercicio", GetType(Integer))
    End Sub
End Class

Public Class DstCedulaBajaEnvio
    Inherits DataSet

    Public Sub New()
        MyBase.New("DstCedulaBajaEnvio")
        ' CrearDatasetEnvioBajas fills Tables(0) and Tables(1) by index, and EnviarBajas renames
        ' them in that order after ReadXml, so Tbl_CedulaBaja must be added first.
        Tables.Add("Tbl_CedulaBaja")
        Tables.Add("Tbl_RelacionBaja")
    End Sub

    Public ReadOnly Property Tbl_CedulaBaja() As DataTable
        Get
            Return Tables("Tbl_CedulaBaja")
        End Get
    End Property

    Public ReadOnly Property Tbl_RelacionBaja() As DataTable
        Get
            Return Tables("Tbl_RelacionBaja")
        End Get
    End Property
End Class

''' <summary>
''' Nunca se llena: ProcesarBajas y ProcesarTransferencias copian en ella, por nombre de columna,
''' los artículos que dan de baja, y su adaptador las inserta en el historial.
''' </summary>
Public Class Tbl_MobEquipoDetalleHistorial
    Inherits DataSet

    Public Sub New()
        MyBase.New("Tbl_MobEquipoDetalleHistorial")
        ' ProcesarBajas fills these columns by matching their names against the columns of its
        ' Tbl_MobEquipo query, so a column added here is copied only if that query returns a
        ' column with the same name. Rows.Add converts each value to the column's type, so
        ' Cve_Empleado, Cve_Mun, Id_Movimiento and YearEjercicio must fit in a Short, at most
        ' 32767.
        With Tables.Add("Tbl_MobEquipoDetalleHistorial").Columns
            .Add("Cve_Area", GetType(String))
            .Add("Cve_Dep", GetType(String))
            .Add("Cve_Empleado", GetType(Short))
            .Add("Cve_Mun", GetType(Short))
            .Add("Estado", GetType(String))
            .Add("Fecha_Mov", GetType(Date))
            .Add("Fecha_Resguardo", GetType(Date))
            .Add("Historial", GetType(String))
            .Add("Id_Inventario", GetType(String))
            .Add("Id_Movimiento", GetType(Short))
            .Add("Observaciones", GetType(String))
            .Add("PerteneceA", GetType(String))
            .Add("Precio", GetType(Decimal))
            .Add("TipMov", GetType(String))
            .Add("YearEjercicio", GetType(Short))
        End With
    End Sub

    Public ReadOnly Property Tbl_MobEquipoDetalleHistorial() As DataTable
        Get
            Return Tables("Tbl_MobEquipoDetalleHistorial")
        End Get
    End Property
End Class

Public Class DstRelacionTransferencia
    Inherits DataSet

    Public Sub New()
        MyBase.New("DstRelacionTransferencia")
        ' This table is reached only as Tables(0), for transferencias and for the default case in
        ' CargarCedulas.
        Tables.Add("Tbl_RelacionTransferencia")
    End Sub
End Class

Public Class DstEnvioTransferencias
    Inherits DataSet

    Public Sub New()
        MyBase.New("DstEnvioTransferencias")
        Tables.Add("Tbl_CedulaTransferencia")
        Tables.Add("Tbl_RelacionTransferencia")
    End Sub

    Public ReadOnly Property Tbl_CedulaTransferencia() As DataTable
        Get
            Return Tables("Tbl_CedulaTransferencia")
        End Get
    End Property

    Public ReadOnly Property Tbl_RelacionTransferencia() As DataTable
        Get
            Return Tables("Tbl_RelacionTransferencia")
        End Get
    End Property
End Class

''' <summary>
''' No tables are added here. The Fill in CargarCedulas creates the table named by TipoCedula.Tabla
''' with the query's columns, and CargarLvCedulas reads it by that name.
''' </summary>
Public Class DstCedulas
    Inherits DataSet
End Class

Public Class DstCedulaBajasAccess
    Inherits DataSet
End Class
