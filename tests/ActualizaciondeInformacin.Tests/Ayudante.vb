Option Strict Off
Option Explicit On
''' <summary>
''' Lo que comparten las pruebas: el único hilo de la interfaz, una base de datos hecha con
''' src/Mobiliario.sql y los diálogos modales, que se contestan o se cierran solos.
''' </summary>
Public Module Ayudante
    Private Cola As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private HiloUI As System.Threading.Thread

    ' El Application.ProductName del programa, bajo el que guarda sus opciones.
    Public ReadOnly Programa As String = CType(Attribute.GetCustomAttribute(GetType(Form1).Assembly, GetType(System.Reflection.AssemblyProductAttribute)), System.Reflection.AssemblyProductAttribute).Product

    ' Cédulas de 2026 (y una de 2027) de los tres tipos, con sus artículos; el Id_Cedula de un
    ' artículo es el de su último movimiento.
    Public ReadOnly DatosBase() As String = {
        "INSERT INTO Cat_Dependencia VALUES ('D01')",
        "INSERT INTO Cat_YearEjercicio VALUES (2026), (2027)",
        "INSERT INTO Tbl_CedulaAlta VALUES ('ALT-1','D01',2026,1,'2026-01-10 00:00:00','S','alta uno',NULL,NULL)," &
        " ('ALT-2','D01',2026,2,'2026-01-11 00:00:00','S','alta dos',NULL,NULL)," &
        " ('ALT-3','D01',2026,3,'2026-01-12 00:00:00','R','alta tres',NULL,'SecurityToken-1')," &
        " ('ALT-4','D01',2026,4,'2026-01-13 00:00:00','P','alta cuatro','2026-02-01 00:00:00','SecurityToken-2')," &
        " ('ALT-5','D01',2026,5,'2026-01-14 00:00:00','X','alta cinco','2026-02-02 00:00:00','SecurityToken-3')," &
        " ('ALT-9','D01',2027,1,'2027-01-10 00:00:00','S','alta de 2027',NULL,NULL)",
        "INSERT INTO Tbl_MobEquipo (Id_Inventario,Cve_Area,Cve_Dep,Cve_Empleado,Cve_Mun,Estado,Fecha_Alta,Fecha_Mov,Historial,Id_Articulo,Id_Cedula,Id_Clasificacion,Id_Movimiento,Marca,Modelo,Serie,Precio,TipMov,Tipo_Material,TipoAlta,TipoMob,YearEjercicio) VALUES" &
        " ('INV-A1','AREA1','D01',7,1,'B','2026-01-10 00:00:00','2026-01-10 00:00:00','Alta','1','ALT-1',1,1,'Dell','OptiPlex','S1',15000.5,'A','EC','C','E',2026)," &
        " ('INV-A2','AREA1','D01',7,1,'B','2026-01-11 00:00:00','2026-01-11 00:00:00','Alta','2','ALT-2',1,1,'HP','LaserJet','S2',4000,'A','EC','C','E',2026)," &
        " ('INV-A3','AREA1','D01',7,1,'B','2026-01-12 00:00:00','2026-01-12 00:00:00','Alta','3','ALT-3',2,1,'Steelcase','Silla','S3',1200,'A','MO','C','M',2026)," &
        " ('INV-B1','AREA2','D01',8,1,'R','2025-03-01 00:00:00','2025-03-01 00:00:00','Alta','4','BAJ-1',2,3,'Acme','Mesa',NULL,800,'A','MO','C','M',2025)," &
        " ('INV-B2','AREA2','D01',8,1,'M','2025-03-01 00:00:00','2025-03-01 00:00:00','Alta','5','BAJ-1',2,1,'Acme','Archivero',NULL,900,'A','MO','C','M',2025)," &
        " ('INV-B3','AREA2','D01',8,1,'M','2025-03-01 00:00:00','2025-03-01 00:00:00','Alta','7','BAJ-3',2,2,'Acme','Librero',NULL,700,'A','MO','C','M',2025)," &
        " ('INV-T1','AREA3','D01',9,1,'B','2025-04-01 00:00:00','2025-04-01 00:00:00','Alta','6','TRA-1',1,2,'Lenovo','ThinkPad','S9',20000,'A','EC','C','E',2025)," &
        " ('INV-T2','AREA3','D01',9,1,'B','2025-04-01 00:00:00','2025-04-01 00:00:00','Alta','8','TRA-2',1,1,'Lenovo','IdeaPad','S8',18000,'A','EC','C','E',2025)",
        "INSERT INTO Tbl_Software VALUES ('INV-A1','DVD',1,0,1,10,5,1,1,'Ofimática','Oficina',1,'Windows',0,'U','2024')",
        "INSERT INTO Tbl_Hardware VALUES ('INV-A1','500 GB','16 GB',1,'i7','3 GHz')",
        "INSERT INTO Tbl_CedulaBaja VALUES ('BAJ-1','D01',2026,1,'2026-03-01 00:00:00','S','baja uno',NULL,NULL)," &
        " ('BAJ-2','D01',2026,2,'2026-03-02 00:00:00','S','baja dos',NULL,NULL)," &
        " ('BAJ-3','D01',2026,3,'2026-03-03 00:00:00','R','baja tres',NULL,'SecurityToken-4')," &
        " ('BAJ-4','D01',2026,4,'2026-03-04 00:00:00','X','baja cuatro','2026-03-20 00:00:00','SecurityToken-5')",
        "INSERT INTO Tbl_RelacionBaja VALUES ('BAJ-1','INV-B1','rota'), ('BAJ-1','INV-B2','obsoleto'), ('BAJ-2','INV-A3','rota'), ('BAJ-3','INV-B3','apolillado')",
        "INSERT INTO Tbl_CedulaTransferencia VALUES ('TRA-1','D01','D02',2026,1,'2026-04-01 00:00:00','S','transferencia uno',NULL,NULL)," &
        " ('TRA-2','D01','D02',2026,2,'2026-04-02 00:00:00','R','transferencia dos',NULL,'SecurityToken-6')," &
        " ('TRA-3','D01','D02',2026,3,'2026-04-03 00:00:00','X','transferencia tres','2026-04-20 00:00:00','SecurityToken-7')",
        "INSERT INTO Tbl_RelacionTransferencia VALUES ('TRA-1','INV-T1','a la D02'), ('TRA-2','INV-T2','a la D02')"}

    ''' <summary>
    ''' Corre la acción en el hilo de la interfaz, el mismo para todas las pruebas, y devuelve su
    ''' falla, si la hubo.
    ''' </summary>
    Public Sub EnUI(ByVal Accion As Action)
        SyncLock Cola
            If HiloUI Is Nothing Then
                HiloUI = New System.Threading.Thread(Sub()
                                                          For Each Tarea As Action In Cola.GetConsumingEnumerable()
                                                              Tarea()
                                                          Next
                                                      End Sub)
                HiloUI.IsBackground = True
                HiloUI.SetApartmentState(System.Threading.ApartmentState.STA)
                HiloUI.Start()
            End If
        End SyncLock
        Dim Falla As Exception = Nothing
        Dim Hecho As New System.Threading.ManualResetEvent(False)
        Cola.Add(Sub()
                     Try
                         Accion()
                     Catch ex As Exception
                         Falla = ex
                     Finally
                         Hecho.Set()
                     End Try
                 End Sub)
        Hecho.WaitOne()
        If Falla IsNot Nothing Then Throw New Exception(Falla.Message, Falla)
    End Sub

    ''' <summary>
    ''' Un archivo .mdb nuevo (SQLite) con el esquema del programa y las sentencias dadas.
    ''' </summary>
    Public Function CrearBase(ByVal ParamArray Sentencias() As String) As String
        Dim Archivo As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "Mobiliario-" & Guid.NewGuid().ToString("N") & ".mdb")
        Using Cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Archivo)
            Cn.Open()
            Using Cmd As Mono.Data.Sqlite.SqliteCommand = Cn.CreateCommand()
                Cmd.CommandText = System.IO.File.ReadAllText(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Mobiliario.sql"))
                Cmd.ExecuteNonQuery()
                For Each Sentencia As String In Sentencias
                    Cmd.CommandText = Sentencia
                    Cmd.ExecuteNonQuery()
                Next
            End Using
        End Using
        Return Archivo
    End Function

    Public Function Consultar(ByVal Base As String, ByVal Sql As String) As DataTable
        Dim Tabla As New DataTable
        Using Cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Base)
            Using Adaptador As New Mono.Data.Sqlite.SqliteDataAdapter(Sql, Cn)
                Adaptador.Fill(Tabla)
            End Using
        End Using
        Return Tabla
    End Function

    ''' <summary>
    ''' Abre Form1 como lo abre el programa, sobre la base dada como la última abierta.
    ''' </summary>
    Public Function AbrirVentana(ByVal Base As String) As Form1
        SaveSetting(Programa, "Configuración", "BaseDeDatos", Base)
        Dim Ventana As New Form1
        Ventana.Show()
        Application.DoEvents()
        Return Ventana
    End Function

    ''' <summary>
    ''' Las opciones de Internet del programa: el proxy por el que llama a los servicios.
    ''' </summary>
    Public Sub UsarProxy(ByVal Host As String, ByVal Puerto As Integer)
        SaveSetting(Programa, "Configuración", "ProxyHost", Host)
        SaveSetting(Programa, "Configuración", "ProxyPort", Puerto)
    End Sub

    Public Function PuertoLibre() As Integer
        Dim Escucha As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        Escucha.Start()
        PuertoLibre = CType(Escucha.LocalEndpoint, System.Net.IPEndPoint).Port
        Escucha.Stop()
    End Function

    ''' <summary>
    ''' Contesta el diálogo de usuario y contraseña como lo haría el usuario.
    ''' </summary>
    Public Sub Identificarse(ByVal Dialogo As Form)
        Dim Login As loginForm = TryCast(Dialogo, loginForm)
        If Login IsNot Nothing Then
            Login.TxtUsuario.Text = "capturista"
            Login.TxtContrasena.Text = "secreto"
            Login.BtnAceptar.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Marca en la lista las cédulas dadas.
    ''' </summary>
    Public Sub Marcar(ByVal Ventana As Form1, ByVal ParamArray Cedulas() As String)
        For Each Elemento As ListViewItem In Ventana.ListView1.Items
            If Array.IndexOf(Cedulas, Elemento.Text) >= 0 Then Elemento.Checked = True
        Next
    End Sub

    ''' <summary>
    ''' Las claves que muestra la lista de cédulas, en orden.
    ''' </summary>
    Public Function Claves(ByVal Ventana As Form1) As String()
        Dim Lista As New List(Of String)
        For Each Elemento As ListViewItem In Ventana.ListView1.Items
            Lista.Add(Elemento.Text)
        Next
        Return Lista.ToArray()
    End Function
    ''' <summary>
    ''' Lo que el usuario hace y un control sólo avisa por un método protegido (pasar el ratón,
    ''' elegir en una lista desplegable).
    ''' </summary>
    Public Sub Disparar(ByVal Control As Control, ByVal Metodo As String, ByVal Argumentos As EventArgs)
        Control.GetType().GetMethod(Metodo, System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).Invoke(Control, New Object() {Argumentos})
    End Sub
End Module

''' <summary>
''' El servidor sustituto de los servicios (stubs/ServidorMobiliario) en un puerto libre, con su
''' propio archivo, mientras existe.
''' </summary>
Public Class Servidor
    Implements IDisposable

    Public ReadOnly Puerto As Integer = PuertoLibre()
    Public ReadOnly Almacen As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "Servidor-" & Guid.NewGuid().ToString("N") & ".xml")
    Private ReadOnly Proceso As Process

    Public Sub New()
        Dim Listo As New System.Threading.ManualResetEvent(False)
        Dim Inicio As New ProcessStartInfo("mono", """" & System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ServidorMobiliario.exe") & """ " & Puerto & " """ & Almacen & """")
        Inicio.UseShellExecute = False
        Inicio.RedirectStandardOutput = True
        Proceso = New Process
        Proceso.StartInfo = Inicio
        AddHandler Proceso.OutputDataReceived, Sub(sender, e)
                                                   If e.Data IsNot Nothing AndAlso e.Data.StartsWith("Escuchando") Then Listo.Set()
                                               End Sub
        Proceso.Start()
        Proceso.BeginOutputReadLine()
        Assert.True(Listo.WaitOne(30000), "El servidor no arrancó")
        UsarProxy("127.0.0.1", Puerto)
    End Sub

    ''' <summary>
    ''' Lo que hace la oficina central: procesar (P) o rechazar (X) una cédula.
    ''' </summary>
    Public Sub Decidir(ByVal Cedula As String, ByVal Status As String, ByVal Observaciones As String)
        Using Cliente As New System.Net.WebClient
            Cliente.Proxy = Nothing
            Cliente.DownloadString("http://127.0.0.1:" & Puerto & "/admin?cedula=" & Cedula & "&status=" & Status & "&observaciones=" & Uri.EscapeDataString(Observaciones))
        End Using
    End Sub

    ''' <summary>
    ''' Las claves de las cédulas que guarda el servidor en la tabla dada.
    ''' </summary>
    Public Function Cedulas(ByVal Tabla As String) As List(Of String)
        Dim Guardado As New DataSet
        Dim Lista As New List(Of String)
        If System.IO.File.Exists(Almacen) Then Guardado.ReadXml(Almacen)
        If Guardado.Tables.Contains(Tabla) Then
            For Each Fila As DataRow In Guardado.Tables(Tabla).Rows
                Lista.Add(Fila("Id_Cedula"))
            Next
        End If
        Return Lista
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Proceso.Kill()
        Proceso.WaitForExit()
    End Sub
End Class

''' <summary>
''' Mientras existe, cada diálogo modal que se abre queda en Vistos, se le da a Responder (que
''' puede llenarlo y aceptarlo) y, si sigue abierto, se cierra.
''' </summary>
Public Class Dialogos
    Implements IDisposable

    Public ReadOnly Vistos As New List(Of Form)
    Private ReadOnly Responder As Action(Of Form)
    Private WithEvents Reloj As New Timer

    Public Sub New(Optional ByVal Responder As Action(Of Form) = Nothing)
        Me.Responder = Responder
        Reloj.Interval = 100
        Reloj.Start()
    End Sub

    Private Sub Reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Reloj.Tick
        Dim Abiertos As New List(Of Form)
        For Each Abierto As Form In Application.OpenForms
            Abiertos.Add(Abierto)
        Next
        For Each Dialogo As Form In Abiertos
            If Dialogo.Modal AndAlso Not Vistos.Contains(Dialogo) Then
                Vistos.Add(Dialogo)
                If Responder IsNot Nothing Then Responder(Dialogo)
                If Dialogo.Visible Then Dialogo.Close()
            End If
        Next
    End Sub

    Public Function De(Of T As Form)() As List(Of T)
        Dim Lista As New List(Of T)
        For Each Dialogo As Form In Vistos
            If TypeOf Dialogo Is T Then Lista.Add(Dialogo)
        Next
        Return Lista
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Reloj.Dispose()
    End Sub
End Class
