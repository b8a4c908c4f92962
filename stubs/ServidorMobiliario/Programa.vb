' Sustituto de los servicios web de inventario (cedulaalta.asmx, cedulabaja.asmx y
' CedulaTransferencia.asmx), que no se pueden alcanzar desde aquí. Contesta por HTTP las
' llamadas SOAP 1.1 que hacen los proxies del programa y guarda lo recibido en un archivo.
'
' Uso: mono ServidorMobiliario.exe PUERTO ARCHIVO
' El programa llega a él poniendo proxy.Proxy = New Net.WebProxy("127.0.0.1", PUERTO); las URL de
' los proxies se quedan como están. GET /admin?cedula=ID&status=P|X&observaciones=TEXTO hace de
' oficina central: procesa o rechaza una cédula.
Option Strict Off
Option Explicit On


Module Programa
    Private Const NsSoap As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ArchivoAlmacen As String

    Sub Main(ByVal args() As String)
        Dim Puerto As Integer = CInt(args(0))
        ArchivoAlmacen = args(1)

        Dim Escucha As New HttpListener
        Escucha.Prefixes.Add("http://+:" & Puerto & "/")
        Escucha.Start()
        Console.WriteLine("Escuchando en el puerto " & Puerto)

        ' Una petición a la vez, así el almacén no necesita candados.
        Do
            Atender(Escucha.GetContext())
        Loop
    End Sub

    Private Sub Atender(ByVal Ctx As HttpListenerContext)
        ' Las peticiones llegan en forma de proxy (URI absoluta); Url.AbsolutePath queda igual.
        Dim Ruta As String = Ctx.Request.Url.AbsolutePath.ToLowerInvariant()
        Console.WriteLine(Ctx.Request.HttpMethod & " " & Ctx.Request.RawUrl)
        Try
            ' Se lee antes de cada llamada y se guarda después, así un reinicio y /admin lo ven.
            CargarAlmacen()
            ' Se guarda antes de contestar, así quien recibe la respuesta ya encuentra el archivo escrito.
            If Ruta = "/admin" Then
                Dim Aviso() As Byte = Administrar(Ctx.Request.QueryString)
                GuardarAlmacen()
                Responder(Ctx, 200, "text/plain; charset=utf-8", Aviso)
            Else
                Dim Sobre() As Byte = AtenderSoap(Ruta, Ctx.Request.InputStream)
                GuardarAlmacen()
                Responder(Ctx, 200, "text/xml; charset=utf-8", Sobre)
            End If
        Catch ex As Exception
            Console.WriteLine("Error: " & ex.Message)
            If Ruta = "/admin" Then
                Responder(Ctx, 404, "text/plain; charset=utf-8", Encoding.UTF8.GetBytes(ex.Message))
            Else
                Responder(Ctx, 500, "text/xml; charset=utf-8", Falla(ex.Message))
            End If
        End Try
    End Sub

    Private Sub Responder(ByVal Ctx As HttpListenerContext, ByVal Codigo As Integer, ByVal Tipo As String, ByVal Cuerpo() As Byte)
        Ctx.Response.StatusCode = Codigo
        Ctx.Response.ContentType = Tipo
        Ctx.Response.ContentLength64 = Cuerpo.Length
        Ctx.Response.OutputStream.Write(Cuerpo, 0, Cuerpo.Length)
        Ctx.Response.Close()
    End Sub

    Private Function Administrar(ByVal Consulta As NameValueCollection) As Byte()
        Return Encoding.UTF8.GetBytes(Operaciones.CambiarEstado(Consulta("cedula"), Consulta("status"), Consulta("observaciones")) & vbLf)
    End Function

#Region "SOAP"

    ' La operación es el primer elemento del Body; sus hijos son los parámetros por nombre.
    Private Function AtenderSoap(ByVal Ruta As String, ByVal Entrada As Stream) As Byte()
        Dim Doc As New XmlDocument
        Doc.Load(Entrada)
        Dim Ns As New XmlNamespaceManager(Doc.NameTable)
        Ns.AddNamespace("soap", NsSoap)
        Dim Llamada As XmlElement = Doc.SelectSingleNode("/soap:Envelope/soap:Body/*", Ns)
        If Llamada Is Nothing Then Throw New Exception("La petición no es un mensaje SOAP 1.1")

        Dim Servicio As String = Path.GetFileNameWithoutExtension(Ruta)
        Dim Resultado As DataSet = Operaciones.Ejecutar(Servicio, Llamada.LocalName, Llamada)
        Return Respuesta(Llamada.LocalName, Llamada.NamespaceURI, Resultado)
    End Function

    Public Function Parametro(ByVal Llamada As XmlElement, ByVal Nombre As String) As XmlElement
        Dim Nodo As XmlNode
        For Each Nodo In Llamada.ChildNodes
            If Nodo.NodeType = XmlNodeType.Element AndAlso Nodo.LocalName = Nombre Then Return Nodo
        Next
        Return Nothing
    End Function

    Public Function Texto(ByVal Llamada As XmlElement, ByVal Nombre As String) As String
        Dim Elemento As XmlElement = Parametro(Llamada, Nombre)
        If Elemento Is Nothing Then Return Nothing
        Return Elemento.InnerText
    End Function

    ' Un DataSet viaja como lo escribe XmlSerializer bajo el nombre del parámetro: esquema y
    ' diffgram, que conserva el estado de cada fila.
    Public Function Datos(ByVal Llamada As XmlElement, ByVal Nombre As String) As DataSet
        Dim Elemento As XmlElement = Parametro(Llamada, Nombre)
        If Elemento Is Nothing Then Throw New Exception("Falta el parámetro " & Nombre)
        Dim Raiz As New XmlRootAttribute(Nombre)
        Raiz.Namespace = Elemento.NamespaceURI
        Dim Serializador As New XmlSerializer(GetType(DataSet), Raiz)
        Return Serializador.Deserialize(New XmlNodeReader(Elemento))
    End Function

    ' Literal/wrapped: OperacionResponse con OperacionResult dentro, en el espacio de nombres de
    ' la petición. Sin resultado el elemento Result se omite y el proxy recibe Nothing.
    Private Function Respuesta(ByVal Operacion As String, ByVal Ns As String, ByVal Resultado As DataSet) As Byte()
        Dim Memoria As New MemoryStream
        Dim Escritor As XmlWriter = AbrirSobre(Memoria)
        Escritor.WriteStartElement(Operacion & "Response", Ns)
        If Not Resultado Is Nothing Then
            Dim Raiz As New XmlRootAttribute(Operacion & "Result")
            Raiz.Namespace = Ns
            Dim Serializador As New XmlSerializer(GetType(DataSet), Raiz)
            Serializador.Serialize(Escritor, Resultado)
        End If
        Escritor.WriteEndElement()
        Return CerrarSobre(Escritor, Memoria)
    End Function

    Private Function Falla(ByVal Mensaje As String) As Byte()
        Dim Memoria As New MemoryStream
        Dim Escritor As XmlWriter = AbrirSobre(Memoria)
        Escritor.WriteStartElement("soap", "Fault", NsSoap)
        Escritor.WriteElementString("faultcode", "soap:Server")
        Escritor.WriteElementString("faultstring", Mensaje)
        Escritor.WriteEndElement()
        Return CerrarSobre(Escritor, Memoria)
    End Function

    Private Function AbrirSobre(ByVal Memoria As MemoryStream) As XmlWriter
        Dim Opciones As New XmlWriterSettings
        Opciones.Encoding = New UTF8Encoding(False)
        Dim Escritor As XmlWriter = XmlWriter.Create(Memoria, Opciones)
        Escritor.WriteStartDocument()
        Escritor.WriteStartElement("soap", "Envelope", NsSoap)
        Escritor.WriteStartElement("soap", "Body", NsSoap)
        Return Escritor
    End Function

    Private Function CerrarSobre(ByVal Escritor As XmlWriter, ByVal Memoria As MemoryStream) As Byte()
        Escritor.WriteEndElement()
        Escritor.WriteEndElement()
        Escritor.WriteEndDocument()
        Escritor.Close()
        Return Memoria.ToArray()
    End Function

#End Region

#Region "Almacén"

    Private Sub CargarAlmacen()
        Operaciones.Almacen = New DataSet("Almacen")
        If File.Exists(ArchivoAlmacen) Then
            Operaciones.Almacen.ReadXml(ArchivoAlmacen, XmlReadMode.ReadSchema)
            Operaciones.Almacen.AcceptChanges()
        End If
    End Sub

    Private Sub GuardarAlmacen()
        Operaciones.Almacen.AcceptChanges()
        Operaciones.Almacen.WriteXml(ArchivoAlmacen, XmlWriteMode.WriteSchema)
    End Sub

#End Region

End Module
