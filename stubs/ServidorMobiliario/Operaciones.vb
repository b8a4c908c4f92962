' Sustituto de los servicios web de inventario, que no se pueden alcanzar desde aquí: las
' operaciones de cedulaalta.asmx, cedulabaja.asmx y CedulaTransferencia.asmx que usa el programa,
' sobre un solo DataSet (el almacén) que Programa lee antes de cada llamada y guarda después.
Option Strict Off
Option Explicit On


Module Operaciones
    Public Almacen As DataSet

    ' Columnas propias del servidor en las tablas de cédulas; no viajan en las respuestas.
    ' UltimaRespuesta guarda la huella de la fila tal como se contestó la última vez.
    Private Const ColRespondida As String = "UltimaRespuesta"
    Private Const ColEntregada As String = "Entregada"

    ' Columnas que leen los INSERT del programa (OleDbInsertCommand9, 10 y 11) en las tablas Tmp_.
    Private ReadOnly ColumnasTmpMobEquipo() As String = {"Cve_Area", "Cve_Dep", "Cve_Empleado", "Cve_Mun", "Estado", "Fecha_Alta", "Fecha_Mov", "Fecha_Resguardo", "Historial", "Id_Articulo", "Id_Cedula", "Id_Clasificacion", "Id_Inventario", "Id_Movimiento", "Marca", "Modelo", "NoFactura", "Observaciones", "PerteneceA", "Precio", "Serie", "TipMov", "Tipo_Material", "TipoAlta", "TipoMob", "YearEjercicio"}
    Private ReadOnly ColumnasTmpSoftware() As String = {"Almacenamiento", "Cantidad", "CodigoFuente", "Completo", "Id_Inventario", "LicenciasReal", "LicenciasUso", "ManualTecnico", "ManualUsuario", "NombreProducto", "Objetivo", "Original", "Plataforma", "Prestado", "TipoUsuario", "Version"}
    Private ReadOnly ColumnasTmpHardware() As String = {"Completo", "DiscoDuro", "Id_Inventario", "Memoria", "Nodo", "Procesador", "Velocidad"}

    Public Function Ejecutar(ByVal Servicio As String, ByVal Operacion As String, ByVal Llamada As XmlElement) As DataSet
        Select Case Servicio & "/" & Operacion
            Case "cedulaalta/AltasMobiliario"
                Return RecibirCedulas(Datos(Llamada, "dstCedula"), "Tbl_CedulaAlta", "Tbl_MobEquipo", "Tbl_Software", "Tbl_Hardware")
            Case "cedulabaja/BajaCedula"
                Return RecibirCedulas(Datos(Llamada, "dstCedula"), "Tbl_CedulaBaja", "Tbl_RelacionBaja")
            Case "cedulatransferencia/EnvioTransferencia"
                Return RecibirCedulas(Datos(Llamada, "dstCedula"), "Tbl_CedulaTransferencia", "Tbl_RelacionTransferencia")

            Case "cedulaalta/EstadoCedula"
                Return EstadoCedula(Texto(Llamada, "CveCedula"), "Tbl_CedulaAlta", Nothing)
            Case "cedulabaja/EstadoCedula"
                Return EstadoCedula(Texto(Llamada, "CveCedula"), "Tbl_CedulaBaja", "Tbl_RelacionBaja")
            Case "cedulatransferencia/EstadoCedula"
                Return EstadoCedula(Texto(Llamada, "CveCedula"), "Tbl_CedulaTransferencia", Nothing)

            Case "cedulaalta/EliminarCedulaAlta"
                EliminarCedulaAlta(Datos(Llamada, "dstCedula"))
            Case "cedulabaja/EliminarCedula"
                OlvidarCedula(Texto(Llamada, "Id_Cedula"), "Tbl_CedulaBaja", "Tbl_RelacionBaja")
            Case "cedulatransferencia/EliminarCedula"
                OlvidarCedula(Texto(Llamada, "Id_Cedula"), "Tbl_CedulaTransferencia", "Tbl_RelacionTransferencia")

            Case "cedulaalta/ProcesoAltaCedula"
                Return ProcesoAltaCedula(Datos(Llamada, "dstCedula"))

            Case "cedulatransferencia/RecupArtTransfDepReceptora"
                Return RecupArtTransfDepReceptora(Texto(Llamada, "Depend"))
            Case "cedulatransferencia/ActualizarDepReceptora"
                Dim Fila As DataRow
                For Each Fila In TransferenciasPorEntregar(Texto(Llamada, "Depend"))
                    Fila(ColEntregada) = True
                Next

            Case Else
                Throw New Exception("Operación desconocida: " & Operacion & " en " & Servicio & ".asmx")
        End Select
        Return Nothing
    End Function

    ' Guarda las cédulas recibidas y sus detalles en lugar de una copia anterior de la misma
    ' Id_Cedula. Contesta la tabla de cédulas con cada fila en "R" como cambio (Modified), para que
    ' el programa la escriba con su UpdateCommand.
    Private Function RecibirCedulas(ByVal Recibido As DataSet, ByVal Encabezado As String, ByVal ParamArray Detalles() As String) As DataSet
        Dim Origen As DataTable = Recibido.Tables(Encabezado)
        If Origen Is Nothing Then Throw New Exception("El data set no trae la tabla " & Encabezado)
        Dim Cedulas As DataTable = Tabla(Encabezado, Origen)
        Dim Respuesta As New DataSet
        Dim Salida As DataTable = Respuesta.Tables.Add(Encabezado)
        Dim Columna As DataColumn
        For Each Columna In Origen.Columns
            Salida.Columns.Add(Columna.ColumnName, Columna.DataType)
        Next

        Dim Fila As DataRow
        Dim Nombre As String
        For Each Fila In Vigentes(Origen)
            OlvidarCedula(Valor(Fila, "Id_Cedula"), Encabezado, Detalles)
        Next
        For Each Nombre In Detalles
            If Recibido.Tables.Contains(Nombre) Then
                Dim Destino As DataTable = Tabla(Nombre, Recibido.Tables(Nombre))
                For Each Fila In Vigentes(Recibido.Tables(Nombre))
                    Copiar(Fila, Destino)
                Next
            End If
        Next

        For Each Fila In Vigentes(Origen)
            Salida.Rows.Add(Fila.ItemArray)
        Next
        Salida.AcceptChanges()
        For Each Fila In Salida.Rows
            Fila("Status") = "R"
            Dim Guardada As DataRow = Copiar(Fila, Cedulas)
            Guardada(ColRespondida) = Huella(Guardada)
        Next
        Return Respuesta
    End Function

    ' Las cédulas que cumplen el filtro del programa (" id_cedula='A' OR  id_cedula='B'"), cada
    ' una Modified si sus valores cambiaron desde la última vez que se contestó y Unchanged si no.
    ' En bajas, Tables(1) lleva las filas de Tbl_RelacionBaja de esas cédulas.
    Private Function EstadoCedula(ByVal Filtro As String, ByVal Encabezado As String, ByVal Relacion As String) As DataSet
        Dim Respuesta As New DataSet
        Dim Cedulas As DataTable = Tabla(Encabezado)
        Dim Salida As DataTable = TablaRespuesta(Cedulas, Encabezado)
        Respuesta.Tables.Add(Salida)
        Dim Ids As New List(Of String)
        Dim Fila As DataRow

        If Cedulas.Columns.Contains("Id_Cedula") Then
            For Each Fila In Cedulas.Select(Filtro)
                Dim Nueva As DataRow = Copiar(Fila, Salida)
                Nueva.AcceptChanges()
                If Huella(Fila) <> Valor(Fila, ColRespondida) Then
                    Nueva.SetModified()
                    Fila(ColRespondida) = Huella(Fila)
                End If
                Ids.Add(Valor(Fila, "Id_Cedula"))
            Next
        End If

        If Not Relacion Is Nothing Then
            Dim Detalle As DataTable = Tabla(Relacion)
            Dim SalidaDetalle As DataTable = TablaRespuesta(Detalle, Relacion)
            Respuesta.Tables.Add(SalidaDetalle)
            For Each Fila In Detalle.Rows
                If Ids.Contains(Valor(Fila, "Id_Cedula")) Then Copiar(Fila, SalidaDetalle)
            Next
            SalidaDetalle.AcceptChanges()
        End If
        Return Respuesta
    End Function

    ' Las cédulas borradas (Deleted) en el data set enviado se olvidan, con sus detalles.
    Private Sub EliminarCedulaAlta(ByVal Recibido As DataSet)
        Dim Origen As DataTable = Recibido.Tables("Tbl_CedulaAlta")
        If Origen Is Nothing Then Throw New Exception("El data set no trae la tabla Tbl_CedulaAlta")
        Dim Fila As DataRow
        For Each Fila In Origen.Rows
            If Fila.RowState = DataRowState.Deleted Then
                OlvidarCedula(Convert.ToString(Fila("Id_Cedula", DataRowVersion.Original)), "Tbl_CedulaAlta", "Tbl_MobEquipo", "Tbl_Software", "Tbl_Hardware")
            End If
        Next
    End Sub

    ' Quita la cédula y sus detalles, para que se pueda enviar otra vez. Las tablas de detalle sin
    ' Id_Cedula (Tbl_Software, Tbl_Hardware) se quitan por los Id_Inventario de las anteriores.
    Private Sub OlvidarCedula(ByVal Id As String, ByVal Encabezado As String, ByVal ParamArray Detalles() As String)
        Dim Articulos As New List(Of String)
        Dim Nombre As String
        Dim i As Integer
        For Each Nombre In Detalles
            Dim T As DataTable = Tabla(Nombre)
            For i = T.Rows.Count - 1 To 0 Step -1
                Dim Fila As DataRow = T.Rows(i)
                If T.Columns.Contains("Id_Cedula") Then
                    If Valor(Fila, "Id_Cedula") = Id Then
                        Articulos.Add(Valor(Fila, "Id_Inventario"))
                        T.Rows.Remove(Fila)
                    End If
                ElseIf Articulos.Contains(Valor(Fila, "Id_Inventario")) Then
                    T.Rows.Remove(Fila)
                End If
            Next
        Next
        Dim Cedulas As DataTable = Tabla(Encabezado)
        For i = Cedulas.Rows.Count - 1 To 0 Step -1
            If Valor(Cedulas.Rows(i), "Id_Cedula") = Id Then Cedulas.Rows.RemoveAt(i)
        Next
    End Sub

    ' Cada cédula del data set enviado que el servidor tiene en "R" pasa a "P" con la fecha de hoy;
    ' se contestan esas filas como cambios (Modified).
    Private Function ProcesoAltaCedula(ByVal Recibido As DataSet) As DataSet
        Dim Origen As DataTable = Recibido.Tables("Tbl_CedulaAlta")
        If Origen Is Nothing Then Throw New Exception("El data set no trae la tabla Tbl_CedulaAlta")
        Dim Cedulas As DataTable = Tabla("Tbl_CedulaAlta")
        Dim Respuesta As New DataSet
        Dim Salida As DataTable = TablaRespuesta(Cedulas, "Tbl_CedulaAlta")
        Respuesta.Tables.Add(Salida)
        Dim Recibida As DataRow
        Dim Fila As DataRow
        For Each Recibida In Vigentes(Origen)
            For Each Fila In Cedulas.Rows
                If Valor(Fila, "Id_Cedula") = Valor(Recibida, "Id_Cedula") AndAlso Valor(Fila, "Status") = "R" Then
                    Fila("Status") = "P"
                    Fila("Fecha_Proceso") = Today
                    Fila(ColRespondida) = Huella(Fila)
                    Dim Nueva As DataRow = Copiar(Fila, Salida)
                    Nueva.AcceptChanges()
                    Nueva.SetModified()
                End If
            Next
        Next
        Return Respuesta
    End Function

    ' Los artículos de las transferencias procesadas hacia Depend que aún no se entregaron, en
    ' Tmp_MobEquipo, Tmp_Software y Tmp_Hardware (las tres, aunque vayan vacías: el esquema viaja
    ' en la respuesta y el programa encuentra las tres tablas tras su WriteXml/ReadXml).
    Private Function RecupArtTransfDepReceptora(ByVal Depend As String) As DataSet
        Dim Respuesta As New DataSet
        Dim Equipos As DataTable = TablaRespuesta(Tabla("Tbl_MobEquipo"), "Tmp_MobEquipo")
        Respuesta.Tables.Add(Equipos)
        Dim Programas As DataTable = TablaRespuesta(Tabla("Tbl_Software"), "Tmp_Software")
        Respuesta.Tables.Add(Programas)
        Dim Componentes As DataTable = TablaRespuesta(Tabla("Tbl_Hardware"), "Tmp_Hardware")
        Respuesta.Tables.Add(Componentes)
        Completar(Equipos, ColumnasTmpMobEquipo)
        Completar(Programas, ColumnasTmpSoftware)
        Completar(Componentes, ColumnasTmpHardware)
        ' Tbl_Hardware no lleva Completo, un campo Sí/No de Tmp_Hardware: va en No.
        Componentes.Columns("Completo").DefaultValue = False

        Dim Transferencia As DataRow
        Dim Relacion As DataRow
        For Each Transferencia In TransferenciasPorEntregar(Depend)
            Dim Id As String = Valor(Transferencia, "Id_Cedula")
            For Each Relacion In Tabla("Tbl_RelacionTransferencia").Rows
                If Valor(Relacion, "Id_Cedula") = Id Then
                    Dim Articulo As String = Valor(Relacion, "Id_Inventario")
                    CopiarArticulo(Tabla("Tbl_MobEquipo"), Equipos, Articulo, Id)
                    CopiarArticulo(Tabla("Tbl_Software"), Programas, Articulo, Id)
                    CopiarArticulo(Tabla("Tbl_Hardware"), Componentes, Articulo, Id)
                End If
            Next
        Next
        Return Respuesta
    End Function

    Private Function TransferenciasPorEntregar(ByVal Depend As String) As List(Of DataRow)
        Dim Lista As New List(Of DataRow)
        Dim Fila As DataRow
        For Each Fila In Tabla("Tbl_CedulaTransferencia").Rows
            If Valor(Fila, "Status") = "P" AndAlso Valor(Fila, "CveDepReceptora") = Depend AndAlso Valor(Fila, ColEntregada) <> "True" Then
                Lista.Add(Fila)
            End If
        Next
        Return Lista
    End Function

    Private Sub CopiarArticulo(ByVal Origen As DataTable, ByVal Destino As DataTable, ByVal Articulo As String, ByVal Id As String)
        Dim Fila As DataRow
        For Each Fila In Origen.Rows
            If Valor(Fila, "Id_Inventario") = Articulo Then
                Dim Nueva As DataRow = Copiar(Fila, Destino)
                If Destino.Columns.Contains("Id_Cedula") Then Nueva("Id_Cedula") = Id
            End If
        Next
    End Sub

    ' La oficina central: GET /admin?cedula=ID&status=P|X&observaciones=TEXTO.
    Public Function CambiarEstado(ByVal Id As String, ByVal Status As String, ByVal Observaciones As String) As String
        Dim Nombre As String
        Dim Fila As DataRow
        For Each Nombre In New String() {"Tbl_CedulaAlta", "Tbl_CedulaBaja", "Tbl_CedulaTransferencia"}
            If Almacen.Tables.Contains(Nombre) Then
                For Each Fila In Almacen.Tables(Nombre).Rows
                    If Valor(Fila, "Id_Cedula") = Id Then
                        Fila("Status") = Status
                        Fila("Observaciones") = IIf(Observaciones Is Nothing, "", Observaciones)
                        Fila("Fecha_Proceso") = Today
                        Return "Cédula " & Id & " en " & Nombre & ": Status " & Status
                    End If
                Next
            End If
        Next
        Throw New Exception("No existe la cédula " & Id)
    End Function

#Region "Ayudas"

    ' La tabla del almacén con ese nombre; la crea, o le añade las columnas que le falten de la
    ' tabla recibida. Las de cédulas llevan además las columnas propias del servidor.
    Private Function Tabla(ByVal Nombre As String, Optional ByVal Modelo As DataTable = Nothing) As DataTable
        Dim T As DataTable
        If Almacen.Tables.Contains(Nombre) Then
            T = Almacen.Tables(Nombre)
        Else
            T = Almacen.Tables.Add(Nombre)
        End If
        If Not Modelo Is Nothing Then
            Dim Columna As DataColumn
            For Each Columna In Modelo.Columns
                If Not T.Columns.Contains(Columna.ColumnName) Then T.Columns.Add(Columna.ColumnName, Columna.DataType)
            Next
        End If
        If Nombre.StartsWith("Tbl_Cedula") AndAlso Not T.Columns.Contains(ColRespondida) Then
            T.Columns.Add(ColRespondida, GetType(String))
        End If
        If Nombre = "Tbl_CedulaTransferencia" AndAlso Not T.Columns.Contains(ColEntregada) Then
            T.Columns.Add(ColEntregada, GetType(Boolean)).DefaultValue = False
        End If
        Return T
    End Function

    ' Una tabla vacía con las columnas de la del almacén, menos las propias del servidor.
    Private Function TablaRespuesta(ByVal Origen As DataTable, ByVal Nombre As String) As DataTable
        Dim T As New DataTable(Nombre)
        Dim Columna As DataColumn
        For Each Columna In Origen.Columns
            If Columna.ColumnName <> ColRespondida AndAlso Columna.ColumnName <> ColEntregada Then
                T.Columns.Add(Columna.ColumnName, Columna.DataType)
            End If
        Next
        Return T
    End Function

    Private Sub Completar(ByVal T As DataTable, ByVal Columnas() As String)
        Dim Nombre As String
        For Each Nombre In Columnas
            If Not T.Columns.Contains(Nombre) Then T.Columns.Add(Nombre, GetType(String))
        Next
    End Sub

    ' Añade a Destino una fila con los valores de Fila en las columnas que ambas tienen.
    Private Function Copiar(ByVal Fila As DataRow, ByVal Destino As DataTable) As DataRow
        Dim Nueva As DataRow = Destino.NewRow()
        Dim Columna As DataColumn
        For Each Columna In Fila.Table.Columns
            If Destino.Columns.Contains(Columna.ColumnName) Then Nueva(Columna.ColumnName) = Fila(Columna)
        Next
        Destino.Rows.Add(Nueva)
        Return Nueva
    End Function

    Private Function Vigentes(ByVal T As DataTable) As List(Of DataRow)
        Dim Lista As New List(Of DataRow)
        Dim Fila As DataRow
        For Each Fila In T.Rows
            If Fila.RowState <> DataRowState.Deleted Then Lista.Add(Fila)
        Next
        Return Lista
    End Function

    Private Function Valor(ByVal Fila As DataRow, ByVal Columna As String) As String
        If Not Fila.Table.Columns.Contains(Columna) Then Return ""
        Return Convert.ToString(Fila(Columna), CultureInfo.InvariantCulture)
    End Function

    ' Los valores de la fila, sin las columnas propias del servidor, en un solo texto.
    Private Function Huella(ByVal Fila As DataRow) As String
        Dim Partes As New List(Of String)
        Dim Columna As DataColumn
        For Each Columna In Fila.Table.Columns
            If Columna.ColumnName <> ColRespondida AndAlso Columna.ColumnName <> ColEntregada Then
                Partes.Add(Valor(Fila, Columna.ColumnName))
            End If
        Next
        Return String.Join("|", Partes.ToArray())
    End Function

#End Region

End Module
