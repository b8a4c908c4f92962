' Runs the transfer document (cédula) workflows of the main form, plus a routine that downloads
' items transferred to this dependency. The menu checks decide whether each checked cédula is sent
' to the web service, deleted remotely, or processed locally as write-offs of inventory items.
' CrearDatasetEnvioTransferencias loads one cédula and its related rows into the shared
' DstEnvioTransferencias1. The send, delete and process routines all read that dataset, so it must
' be filled before any of them is called. Remote calls use a CedulaTransferenciaWse set up by
' ConfigureProxy, and failures are shown through MensajeError.
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports System.Text
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region " Referencias "


#End Region
    Private Sub OleDbTbl_MobEquipo_RowUpdated(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs) Handles OleDbTbl_MobEquipo.RowUpdated
        ' Writes the SQL text of each executed row update to the trace listeners.
        System.Diagnostics.Trace.Write(e.Command.CommandText)


    End Sub


    Private Sub DataGrid1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGrid1.Click


    End Sub

    Private Sub DataGrid1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.Enter

    End Sub
    ''' <summary>
    ''' After the configuration dialog closes, the proxy settings are read again so later web
    ''' service calls use the new values.
    ''' </summary>
    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        Dim Conf As New FrmConfiguracion
        Conf.ShowDialog()
        GetConfProxy()

    End Sub

    Private Sub GetConfProxy()
        ' GetSetting reads the per-user application settings keyed by the product name. When
        ' nothing is stored, the host is empty and the port is "0".
        ProxyHost = GetSetting(Application.ProductName, "Configuración", "ProxyHost", "")
        ProxyPort = GetSetting(Application.ProductName, "Configuración", "ProxyPort", "0")

    End Sub


#Region "Transferencias"
    Private Sub RbCedulaTransferencia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RbCedulaTransferencia_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RbCedulaTransferencia_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RbCedulaBajas_Enter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RbCedulaAltas_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub RbCedulaBajas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbCedulaBajas.Click
        Inicializar()
    End Sub

    Private Sub RbCedulaTransferencia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbCedulaTransferencia.Click
        Inicializar()
    End Sub

    Private Sub RbCedulaAltas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbCedulaAltas.Click
        Inicializar()
    End Sub

    ''' <summary>
    ''' Builds the send dataset first, then picks an action by menu check: Enviadas is tested before
    ''' PorEnviar and Rechazadas. If none is checked, only the dataset is built.
    ''' </summary>
    Private Sub OpcionesAltas()
        Cursor = Cursors.WaitCursor
        CrearDatasetEnvio()
        If mnuEnviadas.Checked = True Then
            ProcesarAltas()
            Cursor = Cursors.Default
        Else
            If mnuPorEnviar.Checked = True Then
                EnviarAltas()

            ElseIf mnuRechazadas.Checked = True Then
                EliminarAltas()
            End If

            Cursor = Cursors.Default
        End If


    End Sub
    ''' <summary>
    ''' Reloads the shared dataset for each checked cédula before acting on it. So the send, delete
    ''' and process calls each handle exactly one cédula per pass. Unlike OpcionesAltas, PorEnviar
    ''' is tested first here. If no menu item is checked, the notice is shown once per checked item.
    ''' </summary>
    Private Sub OpcionesTransferencias()
        Dim ArrChek As ArrayList
        ArrChek = GetItemCheck()
        Dim i As Integer
        Cursor = Cursors.WaitCursor
        For i = 0 To ArrChek.Count - 1

            CrearDatasetEnvioTransferencias(ArrChek.Item(i))

            If mnuPorEnviar.Checked = True Then
                Enviartransferencias()

            ElseIf mnuRechazadas.Checked = True Then
                EliminarTransferencia()
            ElseIf mnuEnviadas.Checked = True Then
                ProcesarTransferencias(ArrChek.Item(i))
            Else

                MsgBox("Proximamente...")
            End If

        Next
        Cursor = Cursors.Default


    End Sub


    Public Sub CrearDatasetEnvioTransferencias(ByVal Id_Cedula As String)
        ' Single quotes are doubled so the id stays inside the SQL literal. For example, O'Neil
        ' becomes 'O''Neil'.
        OledbEnvioTransferencia.SelectCommand.CommandText = "SELECT Autenticidad, Cve_Dep, CveDepReceptora, Fecha_Mov, Fecha_Proceso, Id_Cedula, NoCedula, Observaciones, Status, YearGenerado FROM Tbl_CedulaTransferencia WHERE id_cedula='" & Replace(Id_Cedula, "'", "''") & "'"
        OleDBEnvioRelacionTransferencia.SelectCommand.CommandText = "SELECT Id_Cedula, Id_Inventario, Observaciones FROM Tbl_RelacionTransferencia Where id_cedula='" & Replace(Id_Cedula, "'", "''") & "'"
        ' Both tables are emptied so that Fill does not leave rows from the cédula handled in the
        ' previous loop pass.
        DstEnvioTransferencias1.Tbl_RelacionTransferencia.Rows.Clear()
        DstEnvioTransferencias1.Tbl_CedulaTransferencia.Rows.Clear()
        Try
            OledbEnvioTransferencia.Fill(DstEnvioTransferencias1.Tbl_CedulaTransferencia)
            OleDBEnvioRelacionTransferencia.Fill(DstEnvioTransferencias1.Tbl_RelacionTransferencia)

        Catch exp As System.Data.OleDb.OleDbException

            MsgBox(exp.ToString, MsgBoxStyle.Critical, exp.Source)

        Catch exp As Exception

            MsgBox(exp.ToString)

        End Try
    End Sub
    Public Sub Enviartransferencias()
        Dim Resultado As DataSet
        Dim Id_Cedula As String
        Dim Ws_EnvioTransf As New Actualizacion_de_Información.CedulaTransferencias.CedulaTransferenciaWse
        Dim DtTemp As DataTable
        ' Round-trips the dataset through an XML file in the working directory. The table names
        ' are then set again by position, so table 0 must be the cédula table and table 1 the
        ' relation table.
        DstEnvioTransferencias1.WriteXml("TransferMobi.XML")
        DstEnvioTransferencias1.Clear()
        DstEnvioTransferencias1.ReadXml("TransferMobi.XML")
        DstEnvioTransferencias1.Tables(0).TableName = "Tbl_CedulaTransferencia"
        DstEnvioTransferencias1.Tables(1).TableName = "Tbl_RelacionTransferencia"


        ' When proxy setup fails, the method returns before anything is sent and before the list
        ' is reloaded.
        If Not ConfigureProxy(Ws_EnvioTransf) Then Exit Sub
        Dim i As Integer
        System.Windows.Forms.Application.DoEvents()
        Try

            Resultado = Ws_EnvioTransf.EnvioTransferencia(DstEnvioTransferencias1)
            ' Reads the id from the first returned row. An empty result throws here and ends in
            ' the generic handler.
            Id_Cedula = Resultado.Tables(0).Rows(0).Item("Id_Cedula")
            DtTemp = Resultado.Tables(0)

            ' Every returned row gets the form's Autenticidad value before it is written back
            ' through the same adapter that loaded the cédula.
            For i = 0 To DtTemp.Rows.Count - 1
                DtTemp.Rows(i).Item("Autenticidad") = Autenticidad

            Next
            OledbEnvioTransferencia.Update(DtTemp)

            System.Windows.Forms.Application.DoEvents()

            MessageBox.Show("Operación completada", "Envio de Transferencias", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch oleExep As System.Data.OleDb.OleDbException

            MensajeError("Error:" & oleExep.Source, oleExep.Message, oleExep.ToString)

        Catch myWebExep As System.Web.Services.Protocols.SoapException

            MensajeError("Error:" & myWebExep.Actor, myWebExep.Message, "Actor:" & myWebExep.Actor & ".-->" & myWebExep.ToString)

        Catch exep As Exception

            MensajeError("Error:" & exep.Source, exep.Message, exep.ToString)


        End Try

        ' The list is reloaded with filter "S" whether or not the send succeeded.
        CargarCedulas()
        Me.CargarLvCedulas("S")

    End Sub
    ''' <summary>
    ''' Asks the web service for the status of every checked cédula. It writes the returned rows
    ''' locally, then runs the local write-off for those that came back with status "P".
    ''' </summary>
    Private Sub ChecarEstadoTransferencia(ByVal Id_cedula As String)

        Dim Resultado As DataSet
        Dim CadenaSql As String
        Dim CadenaSql2 As String
        Dim Ws_EnvioTransf As New Actualizacion_de_Información.CedulaTransferencias.CedulaTransferenciaWse
        Dim i As Integer

        For i = 0 To ListView1.Items.Count - 1

            If ListView1.Items(i).Checked Then
                If CadenaSql = "" Then
                    ' Builds an OR filter from the item texts. For example, checked items "12" and
                    ' "15" give " id_cedula='12' OR  id_cedula='15'". With nothing checked, the
                    ' filter stays empty.
                    CadenaSql = " id_cedula='" & Replace(ListView1.Items(i).Text, "'", "''") & "'"
                    CadenaSql2 = " Nocedula='" & Replace(ListView1.Items(i).Text, "'", "''") & "'"
                Else
                    CadenaSql = CadenaSql & " OR  id_cedula='" & Replace(ListView1.Items(i).Text, "'", "''") & "'"
                    CadenaSql2 = CadenaSql2 & " OR Nocedula='" & Replace(ListView1.Items(i).Text, "'", "''") & "'"
                End If
            End If

        Next
        Try
            Dim Dscambios As DataSet

            If Not ConfigureProxy(Ws_EnvioTransf) Then Exit Sub
            Cursor = Cursors.WaitCursor
            Resultado = Ws_EnvioTransf.EstadoCedula(CadenaSql)

            ' Changes are captured before Update, because Update accepts the changes. After it,
            ' GetChanges would return Nothing and no cédula would be processed.
            Dscambios = Resultado.GetChanges

            OledbEnvioTransferencia.Update(Resultado)
            If Not (Dscambios Is Nothing) Then
                For i = 0 To Dscambios.Tables(0).Rows.Count - 1
                    ' Only changed rows with status "P" are processed. Each one is reloaded into
                    ' the shared dataset first, because ProcesarTransferencias reads its movement
                    ' date from there.
                    If Dscambios.Tables(0).Rows(i).Item("Status") = "P" Then

                        CrearDatasetEnvioTransferencias(Dscambios.Tables(0).Rows(i).Item("Id_Cedula"))
                        ProcesarTransferencias(Dscambios.Tables(0).Rows(i).Item("Id_Cedula"))

                    End If
                Next
            End If
        Catch oleExep As System.Data.OleDb.OleDbException

            MensajeError("Error:" & oleExep.Source, oleExep.Message, oleExep.ToString)
            ' Every failure path in this method also sets login.token to Nothing.
            login.token = Nothing

        Catch myWebExep As System.Web.Services.Protocols.SoapException

            MensajeError("Error:" & myWebExep.Actor, myWebExep.Message, "Actor:" & myWebExep.Actor & ".-->" & myWebExep.ToString)
            login.token = Nothing

        Catch exep As Exception

            MensajeError("Error:" & exep.Source, exep.Message, exep.ToString)
            login.token = Nothing

        End Try
        CargarCedulas()
        Me.CargarLvCedulas("R")
        Cursor = Cursors.Default


    End Sub

    Public Sub EliminarTransferencia()

        Dim Ws_EnvioTransf As New Actualizacion_de_Información.CedulaTransferencias.CedulaTransferenciaWse
        Dim j As Integer

        If Not ConfigureProxy(Ws_EnvioTransf) Then Exit Sub
        ' An infinite timeout keeps a slow remote deletion from being cut off by the client.
        Ws_EnvioTransf.Timeout = System.Threading.Timeout.Infinite
        Try
            For j = 0 To DstEnvioTransferencias1.Tbl_CedulaTransferencia.Rows.Count - 1
                ' Status is set to "S" after each remote delete. If a call throws, the loop stops and
                ' the local Update saves the ones already deleted.
                Ws_EnvioTransf.EliminarCedula(DstEnvioTransferencias1.Tbl_CedulaTransferencia.Rows(j).Item("Id_Cedula"))
                DstEnvioTransferencias1.Tbl_CedulaTransferencia.Rows(j).Item("Status") = "S"
            Next
        Catch myWebExep As System.Web.Services.Protocols.SoapException

            MensajeError("Error:" & myWebExep.Actor, myWebExep.Message, "Actor:" & myWebExep.Actor & ".-->" & myWebExep.ToString)
            login.token = Nothing

        Catch exep As Exception

            MensajeError("Error:" & exep.Source, exep.Message, exep.ToString)
            login.token = Nothing

        End Try

        ' The status update runs outside the Try. It saves any "S" marks already set even after a
        ' failed remote call, and an OleDbException here is not caught.
        OledbEnvioTransferencia.Update(DstEnvioTransferencias1.Tbl_CedulaTransferencia)

        CargarCedulas()
        Me.CargarLvCedulas("X")


    End Sub

    ''' <summary>
    ''' Turns every item of the cédula into a write-off: first each item's current values are copied
    ''' into the history table, then the item itself is marked. The movement date comes from the
    ''' first row of the shared cédula table, so CrearDatasetEnvioTransferencias must have loaded
    ''' this cédula.
    ''' </summary>
    Private Sub ProcesarTransferencias(ByVal Id_cedula As String)
        Dim Dst As New DataSet
        Dim FechaMov As Date = DstEnvioTransferencias1.Tbl_CedulaTransferencia.Rows(0).Item("Fecha_Mov")

        OleDbTbl_MobEquipo.SelectCommand.CommandText = "SELECT Cve_Area, Cve_Dep, Cve_Empleado, Cve_Mun, Estado, Fecha_Alta, Fecha_Mov, Fecha_Resguardo, Historial, Id_Articulo, Id_Cedula, Id_Clasificacion, Id_Inventario, Id_Movimiento, Marca, Modelo, NoFactura, Observaciones, PerteneceA, Precio, Serie, TipMov, Tipo_Material, TipoAlta, TipoMob, YearEjercicio FROM Tbl_MobEquipo where Id_Cedula='" & Replace(Id_cedula, "'", "''") & "'"

        Dim k As Integer
        ' The history table is cleared so only this cédula's snapshots are saved by the Update
        ' below.
        Dst_Tbl_MobEquipoDetalleHistorial1.Tbl_MobEquipoDetalleHistorial.Clear()
        OleDbTbl_MobEquipo.Fill(Dst)
        OleDbTbl_MobEquipo.Update(Dst)
        Dim DtHistorial As DataTable = Dst_Tbl_MobEquipoDetalleHistorial1.Tbl_MobEquipoDetalleHistorial
        Dim NombreColumna As String
        Dim z As Integer
        Dim y As Integer
        Dim ValoresHistorial As Object()
        For z = 0 To Dst.Tables(0).Rows.Count - 1
            For k = 0 To Dst_Tbl_MobEquipoDetalleHistorial1.Tbl_MobEquipoDetalleHistorial.Rows.Count - 1
                Trace.Write(Dst_Tbl_MobEquipoDetalleHistorial1.Tbl_MobEquipoDetalleHistorial.Rows(k))
            Next
            ' Sized to the history table's column count, so the array fits Rows.Add exactly.
            ReDim ValoresHistorial(DtHistorial.Columns.Count - 1)

            For k = 0 To Dst_Tbl_MobEquipoDetalleHistorial1.Tbl_MobEquipoDetalleHistorial.Columns.Count - 1
                NombreColumna = Dst_Tbl_MobEquipoDetalleHistorial1.Tbl_MobEquipoDetalleHistorial.Columns(k).ColumnName
                For y = 0 To Dst.Tables(0).Columns.Count - 1
                    If Dst.Tables(0).Columns(y).ColumnName = NombreColumna Then
                        ' Values are matched by column name, not position. A history column with
                        ' no equally named item column keeps Nothing in ValoresHistorial, and it is
                        ' re-dimensioned for each item, so nothing carries over between items.
                        ValoresHistorial(k) = Dst.Tables(0).Rows(z).Item(y)
                        Exit For
                    End If
                Next
            Next
            ' The snapshot is added before the item is changed, so the history keeps the values
            ' from before the transfer.
            DtHistorial.Rows.Add(ValoresHistorial)
            Dst.Tables(0).Rows(z).Item("Historial") = "Baja por Transferencia web"
            ' The movement counter moves up by one. For example, 3 becomes 4.
            Dst.Tables(0).Rows(z).Item("Id_Movimiento") += 1
            Dst.Tables(0).Rows(z).Item("TipMov") = "B"
            Dst.Tables(0).Rows(z).Item("Fecha_Mov") = FechaMov
        Next
        Try
            ' History is saved before the items. If the item update fails, the history rows are
            ' already stored.
            OleDbTbl_MobEquipoDetalleHistorial.Update(DtHistorial)
            OleDbTbl_MobEquipo.Update(Dst)

            MessageBox.Show("Operación compleatada", "Envio de Transferencias", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch oleexcept As System.Data.OleDb.OleDbException

            MsgBox(oleexcept.Message)

        Catch exp As Exception
            MsgBox(exp.ToString)

        End Try
    End Sub

#End Region


#Region "Recepcion de trans "

    ''' <summary>
    ''' Downloads the items transferred to this dependency and replaces the contents of the three
    ''' local temporary tables with them.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click


        Dim Cmd As OleDb.OleDbCommand
        Dim Dr As OleDb.OleDbDataReader
        Cmd = New OleDb.OleDbCommand
        Dim DepReceptora As String
        Dim K As Integer
        Dim Dst As DataSet
        Dim Dsm As DataSet
        Dim RecepArt As New Actualizacion_de_Información.CedulaTransferencias.CedulaTransferenciaWse
        If Not ConfigureProxy(RecepArt) Then Exit Sub
        Cursor = Cursors.WaitCursor
        Cmd.Connection = Me.OleDBCNMobiliario
        Cmd.Connection.Open()
        Cmd.CommandText = "select * from cat_dependencia"
        ' The dependency key is the first column of the first row of cat_dependencia. With no
        ' rows, DepReceptora stays Nothing and is still sent to the service.
        Dr = Cmd.ExecuteReader()
        If Dr.HasRows Then
            Dr.Read()
            DepReceptora = Dr.GetString(0)

        End If
        Cmd.Connection.Close()
        Dst = RecepArt.RecupArtTransfDepReceptora(DepReceptora)
        ' Same XML round trip as the send path. The names of the three tables are restored by
        ' position, which the adapters rely on.
        Dst.WriteXml("DepReceptora.XML")
        Dst.Clear()
        Dst.ReadXml("DepReceptora.XML")
        Dst.Tables(0).TableName = "Tmp_MobEquipo"
        Dst.Tables(1).TableName = "Tmp_Software"
        Dst.Tables(2).TableName = "Tmp_Hardware"
        Dsm = New DataSet
        AdapDepReceptoraSoftware.Fill(Dsm)
        ' Marks every existing row deleted so the Update issues DELETE statements. Software and
        ' hardware are cleared before the main table.
        For K = 0 To Dsm.Tables(0).Rows.Count - 1
            Dsm.Tables(0).Rows(K).Delete()
        Next
        AdapDepReceptoraSoftware.Update(Dsm)
        ' Tables.Clear drops the filled table, so the next Fill creates a fresh table 0 instead of
        ' reusing the previous one.
        Dsm.Tables.Clear()
        Dsm.Clear()
        AdapDepReceptoraHardware.Fill(Dsm)
        For K = 0 To Dsm.Tables(0).Rows.Count - 1
            Dsm.Tables(0).Rows(K).Delete()
        Next
        AdapDepReceptoraHardware.Update(Dsm)
        Dsm.Tables.Clear()
        Dsm.Clear()
        AdapDepReceptora.Fill(Dsm)
        For K = 0 To Dsm.Tables(0).Rows.Count - 1
            Dsm.Tables(0).Rows(K).Delete()

        Next
        Try
            AdapDepReceptora.Update(Dsm.Tables(0))
        Catch eex As Exception
            MsgBox(eex.ToString)

        End Try
        Dsm.Tables.Clear()
        Dsm.Clear()
        Try
            ' The downloaded rows are inserted into the three tables. The service is told the
            ' dependency was updated only after all three Updates succeed.
            AdapDepReceptora.Update(Dst.Tables(0))
            AdapDepReceptoraSoftware.Update(Dst.Tables(1))
            AdapDepReceptoraHardware.Update(Dst.Tables(2))
            RecepArt.ActualizarDepReceptora(DepReceptora)
            Dim ct As Integer
            ct = Dst.Tables(0).Rows.Count

            ' The count covers the main items table only. The hint about the next step is added
            ' only when at least one row came back.
            MessageBox.Show("Verificación Completada , se recuperaron " & ct & " registros." & IIf(ct > 0, " Utilice la Opción Procesos>Recepción de Información> Alta de Reg. por Transferencia,para dar de alta a estos artículos", ""), "Recuperación de Artículos")
        Catch eex As Exception
            MsgBox(eex.ToString)

        End Try

        Cursor = Cursors.Default
    End Sub
#End Region

    ''' <summary>
    ''' Shows an error dialog whose label holds the message up to the first line feed. The full text
    ''' goes in the details box. For example, "Timeout" followed by a line feed and "at X" shows
    ''' just "Timeout". A message without a line feed is shown whole. The function returns no value.
    ''' </summary>
    Public Function MensajeError(ByVal Titulo As String, ByVal Mensaje As String, ByVal Detalles As String)
        Dim FmError As New FrmMsgBox
        FmError.TxtDetalles.Text = Detalles
        Dim FinLinea As Integer = Mensaje.IndexOf(vbLf)
        If FinLinea < 0 Then FinLinea = Len(Mensaje)
        FmError.lblMessage.Text = Mid(Mensaje, 1, FinLinea)
        FmError.Text = Titulo
        FmError.ShowDialog()
        FmError.Dispose()
    End Function

End Class
