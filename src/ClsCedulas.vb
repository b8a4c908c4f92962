' Holds four strings that describe one kind of cédula: its type, its main table, its detail table
' and a select command for the detail rows. The properties only store and return their values,
' with no checks, so each one reads Nothing until it is set.
Option Strict Off
Option Explicit On
Public Class ClsCedulas
	

    Private mtipo As String
    Private mTabla As String
    Private mTablaDetalles As String
    Private mTablaDetallesSelectcommand As String
    'Tipo de cedula: Bajas, traslados, transferencias
    Public Property Tipo() As String
        Get
            Return mtipo
        End Get
        Set(ByVal Value As String)
            mtipo = Value
        End Set
    End Property
    Public Property Tabla() As String
        Get
            Return mTabla
        End Get
        Set(ByVal value As String)
            mTabla = value
        End Set
    End Property
    Public Property TablaDetalles() As String
        Get
            Return mTablaDetalles
        End Get
        Set(ByVal value As String)
            mTablaDetalles = value
        End Set
    End Property
    Public Property TablaDetallesSelectCommand() As String
        Get
            Return mTablaDetallesSelectcommand
        End Get
        Set(ByVal value As String)
            mTablaDetallesSelectcommand = value
        End Set
    End Property

End Class
