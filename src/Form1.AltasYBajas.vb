' Lists the inventory cédulas (altas, bajas and transferencias) of one fiscal year from a local
' Jet database and exchanges them with signed and encrypted web services. Inicializar reads the
' radio buttons into TipoCedula, CargarCedulas loads headers and details, and CargarLvCedulas
' fills ListView1 with the headers of one Status: S por enviar, R enviada, P procesada, X
' rechazada. The status menus choose that filter and relabel Button1, and Button1, Button2 and
' Button3 branch on TipoCedula.Tipo. Every service routine goes through ConfigureProxy first, and
' their catch blocks clear login.token so that the next call asks for a login again.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Xml
Imports System.Xml.Schema
Imports Microsoft.Web.Services2
Imports Microsoft.Web.Services2.Security.Tokens
Imports Microsoft.Web.Services2.Security
Imports System.Runtime.Remoting.Messaging
Imports System.Web.Services.Protocols

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the alta cédulas checked in ListView1 into DstMobiliario1: the headers, their
    ''' equipment, and that equipment's software and hardware, all filtered by the same OR chain of
    ''' cédula ids.
    ''' </summary>
    Private Sub CrearDatasetEnvio()
        Dim i As Integer
        Dim sqlWhere As String
        For i = 0 To ListView1.Items.Count - 1
            If ListView1.Items.Item(i).Checked Then
                ' sqlWhere starts as Nothing, which compares equal to "", so the first checked
                ' item opens the clause. For example, checked items A1 and B'2 give "
                ' id_cedula='A1' OR  id_cedula='B''2'", with the quote doubled.
                If sqlWhere = "" Then
                    sqlWhere = " id_cedula='" & Replace(ListView1.Items.Item(i).Text, "'", "''") & "'"
                Else
                    sqlWhere = sqlWhere & " OR  id_cedula='" & Replace(ListView1.Items.Item(i).Text, "'", "''") & "'"
                End If

            End If
        Next

        OleDbDataAdapter1.SelectCommand.CommandText = "SELECT Id_Inventario, Id_Articulo, Marca, Modelo, Serie, Fecha_Alta, Tipo_Material, Id_Cedula, " & _
         "NoFactura, TipoMob, TipoAlta, Id_Clasificacion, Id_Movimiento, YearEjercicio, Cve_Dep, Cve_Area, Estado, " & _
         "Observaciones, Precio, Cve_Mun, TipMov, Fecha_Mov, PerteneceA, Historial FROM tbl_MobEquipo where " & sqlWhere
        ' Software and hardware rows are chosen through their join with tbl_mobequipo, so the same
        ' id_cedula filter picks the items of the checked cédulas.
        OleDbDataAdapter2.SelectCommand.CommandText = "select tbl_software.* from tbl_software left join tbl_mobequipo on tbl_software.id_inventario=tbl_mobequipo.id_inventario where " & sqlWhere
        OleDbDataAdapter3.SelectCommand.CommandText = "select tbl_hardware.* from Tbl_Hardware left join tbl_mobequipo on tbl_hardware.id_inventario=tbl_mobequipo.id_inventario where " & sqlWhere
        OledbDACedulas.SelectCommand.CommandText = "SELECT * FROM Tbl_CedulaAlta WHERE " & sqlWhere

        ' Fill adds rows to a table that is not empty, so each table is cleared first and leaves
        ' no rows from an earlier selection.
        DstMobiliario1.Tbl_Software.Clear()
        DstMobiliario1.Tbl_Hardware.Clear()
        DstMobiliario1.Tbl_MobEquipo.Clear()
        DstMobiliario1.Tbl_CedulaAlta.Clear()

        Try
            ' The fills run in this order, and an error stops the ones after it; the tables
            ' already filled keep their rows after the message.
            OledbDACedulas.Fill(DstMobiliario1.Tbl_CedulaAlta)
            OleDbDataAdapter1.Fill(DstMobiliario1.Tbl_MobEquipo)
            OleDbDataAdapter2.Fill(DstMobiliario1.Tbl_Software)
            OleDbDataAdapter3.Fill(DstMobiliario1.Tbl_Hardware)
        Catch ex As OleDbException
            MsgBox(ex.ToString, MsgBoxStyle.Critical, ex.Source)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub


    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Dim frmacerca_de As New FormAcercaDe
        frmacerca_de.ShowDialog()
    End Sub

    ''' <summary>
    ''' Rejected cédulas can only be deleted, so Button1 is relabelled. OpcionesBajas reads these
    ''' menu check marks to decide what Button1 does.
    ''' </summary>
    Private Sub mnuRechazadas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRechazadas.Click
        CargarLvCedulas("X")
        Me.mnuPorEnviar.Checked = False
        Me.mnuTodas.Checked = False
        Me.mnuEnviadas.Checked = False
        Me.mnuRechazadas.Checked = True
        Me.mnuProcesadas.Checked = False
        Button1.Text = "Eliminar"
    End Sub

    Private Sub mnuTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTodas.Click
        ' An empty Status lists every loaded cédula. mnuTodas and mnuProcesadas leave Button1.Text
        ' as the previous menu set it.
        CargarLvCedulas("")
        Me.mnuPorEnviar.Checked = False
        Me.mnuTodas.Checked = True
        Me.mnuEnviadas.Checked = False
        Me.mnuRechazadas.Checked = False
        Me.mnuProcesadas.Checked = False
    End Sub

    Private Sub mnuPorEnviar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPorEnviar.Click
        CargarLvCedulas("S")
        Me.mnuPorEnviar.Checked = True
        Me.mnuTodas.Checked = False
        Me.mnuEnviadas.Checked = False
        Me.mnuRechazadas.Checked = False
        Me.mnuProcesadas.Checked = False
        Button1.Text = "Enviar"
    End Sub

    Private Sub mnuEnviadas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnviadas.Click
        CargarLvCedulas("R")
        Me.mnuPorEnviar.Checked = False
        Me.mnuTodas.Checked = False
        Me.mnuEnviadas.Checked = True
        Me.mnuRechazadas.Checked = False
        Me.mnuProcesadas.Checked = False
        Button1.Text = "Procesar"
    End Sub

    Private Sub mnuProcesadas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProcesadas.Click
        CargarLvCedulas("P")
        Me.mnuPorEnviar.Checked = False
        Me.mnuTodas.Checked = False
        Me.mnuEnviadas.Checked = False
        Me.mnuRechazadas.Checked = False
        Me.mnuProcesadas.Checked = True
    End Sub

    ''' <summary>
    ''' TipoCedula.Tipo is set by Inicializar from the radio buttons, so this action follows the
    ''' kind of cédula on screen.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Select Case TipoCedula.Tipo
            Case "A"
                OpcionesAltas()
            Case "B"
                OpcionesBajas()
            Case "T"
                OpcionesTransferencias()
        End Select
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim Cedula As String
        ' ProcesarBajas y ProcesarTransferencias leen el encabezado de la cédula de DstCedulaBajaEnvio1
        ' y DstEnvioTransferencias1.
        Select Case TipoCedula.Tipo
            ' Altas checks every checked cédula in a single service call. Bajas and transferencias
            ' check one cédula per call.
            Case "A"
                ChecarEstadoAlta()
            Case "B"
                For Each Cedula In GetItemCheck()
                    CrearDatasetEnvioBajas(Cedula)
                    ChecarEstadoBaja(Cedula)
                Next
            Case "T"
                For Each Cedula In GetItemCheck()
                    CrearDatasetEnvioTransferencias(Cedula)
                    ChecarEstadoTransferencia(Cedula)
                Next
        End Select
    End Sub

    ''' <summary>
    ''' The chosen file becomes the connection's data source and is saved under
    ''' Configuración/BaseDeDatos, where Form1_Load reads it back. The fiscal years are then
    ''' reloaded from the new database.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        If OFDAbrirArchivo.ShowDialog() = DialogResult.OK Then
            OleDBCNMobiliario.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & OFDAbrirArchivo.FileName
            SaveSetting(Application.ProductName, "Configuración", "BaseDeDatos", OFDAbrirArchivo.FileName)
            CargarEjercicios()
        End If
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' CheckCount follows the number of checked items, and Button1 is enabled only while at least
    ''' one item is checked. CargarLvCedulas resets both when it refills the list.
    ''' </summary>
    Private Sub ListView1_ItemChecked(ByVal sender As Object, ByVal e As ItemCheckedEventArgs) Handles ListView1.ItemChecked
        CheckCount = ListView1.CheckedItems.Count
        Button1.Enabled = CheckCount > 0
    End Sub

    ''' <summary>
    ''' Only the first selected item is shown. With no selection the grid keeps its previous detail
    ''' rows.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count > 0 Then
            DataGrid1.DataSource = ObtenDetallesCedula(TipoCedula.Tipo, ListView1.SelectedItems(0).Text)
        End If
    End Sub

    Private Sub ListView1_ItemMouseHover(ByVal sender As Object, ByVal e As ListViewItemMouseHoverEventArgs) Handles ListView1.ItemMouseHover
        ' Tag holds the row's Status, copied in CargarLvCedulas. Any other value leaves the
        ' tooltip unchanged.
        Select Case e.Item.Tag
            Case "S"
                TtipEstados.SetToolTip(ListView1, "Por enviar")
            Case "R"
                TtipEstados.SetToolTip(ListView1, "Enviada")
            Case "P"
                TtipEstados.SetToolTip(ListView1, "Procesada")
            Case "X"
                TtipEstados.SetToolTip(ListView1, "Rechazada")
        End Select
    End Sub

    ''' <summary>
    ''' Marks every loaded alta header as deleted and sends the dataset, so the service receives
    ''' them as deletions. The rows are then restored and marked S locally.
    ''' </summary>
    Public Sub EliminarAltas()
        Dim Datos As CedulaAltas.CedulaAltasWse
        Dim i As Integer
        ' The rows came from Fill and are unchanged, so Delete only marks them and the index loop
        ' stays valid.
        For i = 0 To DstMobiliario1.Tbl_CedulaAlta.Rows.Count - 1
            DstMobiliario1.Tbl_CedulaAlta.Rows(i).Delete()
        Next
        Datos = New CedulaAltas.CedulaAltasWse()
        If Not ConfigureProxy(Datos) Then Exit Sub
        Try
            Datos.EliminarCedulaAlta("s", DstMobiliario1)
            ' RejectChanges brings the deleted rows back as unchanged. After it, the Status edits
            ' are the only changes that Update writes.
            DstMobiliario1.RejectChanges()
            For i = 0 To DstMobiliario1.Tables(0).Rows.Count - 1
                DstMobiliario1.Tables(0).Rows(i).Item("Status") = "S"
            Next
            OledbDACedulas.Update(DstMobiliario1.Tbl_CedulaAlta)
        Catch ex As OleDbException
            MensajeError("Error:" & ex.Source, ex.Message, ex.ToString)
            login.token = Nothing
        Catch ex As SoapException
            MensajeError("Error:" & ex.Actor, ex.Message, "Actor:" & ex.Actor & ".-->" & ex.ToString)
            login.token = Nothing
        Catch ex As Exception
            MensajeError("Error:" & ex.Source, ex.Message, ex.ToString)
            login.token = Nothing
        End Try
        ' The headers are reloaded from the database, and the rejected view is shown again.
        CargarCedulas()
        CargarLvCedulas("X")
    End Sub




    Private Sub ListView1_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub ListView1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.MouseLeave
        ' Clears the tooltip once the pointer leaves the list.
        TtipEstados.SetToolTip(sender, "")

    End Sub


    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        ' Reloads the cédulas of the current kind, year and status menu.
        Inicializar()
    End Sub

    ''' <summary>
    ''' Chooses the report file that matches the kind of cédula. The selection formula is set from
    ''' the checked items before the viewer opens.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim frm As New FormVisor
        Select Case TipoCedula.Tipo
            Case "A"
                CrearSelectionFormula()
                frm.ReporteName = "FormatoRecibido.rpt"
                frm.Show()
            Case "B"
                CrearSelectionFormula()
                frm.ReporteName = "FormatoBajaRecibido.rpt"
                frm.Show()
            Case "T"
                CrearSelectionFormula()
                frm.ReporteName = "FormatoTransferenciaRecibido.rpt"
                frm.Show()
        End Select
    End Sub

    ''' <summary>
    ''' Builds a report record-selection formula in {Tabla.Campo} syntax from the checked items, for
    ''' example " {Tbl_CedulaAlta.Id_Cedula}='A1' OR  {Tbl_CedulaAlta.Id_Cedula}='A2'". It stores
    ''' the formula in ClsCrystal.SelectionFormula.
    ''' </summary>
    Private Sub CrearSelectionFormula()
        Dim i As Integer
        Dim sqlwhere As String

        For i = 0 To ListView1.Items.Count - 1

            If ListView1.Items.Item(i).Checked Then
                If sqlwhere = "" Then
                    sqlwhere = " {Tbl_CedulaAlta.Id_Cedula}='" & ListView1.Items.Item(i).Text & "'"
                Else
                    sqlwhere = sqlwhere & " OR  {Tbl_CedulaAlta.Id_Cedula}='" & ListView1.Items.Item(i).Text & "'"
                End If
            End If
        Next
        ClsCrystal.SelectionFormula = sqlwhere

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CmbYearEjercicio_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub CmbYearEjercicio_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Val reads the leading number of the text, so "2010" gives 2010 and an empty text gives 0.
    ''' The cédulas of that year are then reloaded.
    ''' </summary>
    Private Sub CmbYearEjercicio_SelectionChangeCommitted1(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbYearEjercicio.SelectionChangeCommitted
        If Me.CmbYearEjercicio.Items.Count > 0 Then
            Me.Cursor = Cursors.WaitCursor
            AnioActual = CInt(Val(CmbYearEjercicio.Text))
            Inicializar()
            Me.Cursor = Cursors.Default

        End If
    End Sub

    Private Sub RbCedulaAltas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RbCedulaBajas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub RbCedulaBajas_Validated(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Prepares a new service proxy for a call. It adds the login token and a key derived from it,
    ''' signs the message with the derived key, and encrypts it with the token. It returns False
    ''' only when the user cancels the login, and the callers then return without calling the
    ''' service.
    ''' </summary>
    Private Function ConfigureProxy(ByRef proxy As Microsoft.Web.Services2.WebServicesClientProtocol) As Boolean
        Dim derivedKeyToken As DerivedKeyToken
        Dim digiSig As MessageSignature


        ' A login is asked for only when there is no token. The catch blocks set login.token to
        ' Nothing after a failure, so a failed call leads to a new login.
        If login.token Is Nothing Then
            If login.ShowDialog() = DialogResult.Cancel Then
                Return False
            End If
        End If
        ' Each caller creates a new proxy before this call, so the tokens and elements added here
        ' don't build up across calls.
        proxy.RequestSoapContext.Security.Tokens.Add(login.token)

        derivedKeyToken = New DerivedKeyToken(login.token)
        proxy.RequestSoapContext.Security.Tokens.Add(derivedKeyToken)

        digiSig = New MessageSignature(derivedKeyToken)
        proxy.RequestSoapContext.Security.Elements.Add(digiSig)
        ' This derived key Id is what EnviarAltas, EnviarBajas and Enviartransferencias store in
        ' the Autenticidad column of each returned row, tying the local record to this request.
        Autenticidad = derivedKeyToken.Id
        proxy.RequestSoapContext.Security.Elements.Add(New EncryptedData(login.token))
        ' An empty ProxyHost leaves the proxy's default connection in place. Otherwise requests go
        ' through the given host and port.
        If ProxyHost <> "" Then
            Dim proxyobj As New Net.WebProxy(ProxyHost, ProxyPort)
            proxy.Proxy = proxyobj

        End If
        Return True


    End Function


    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        ' Opens the login dialog directly, so the token can be set before any service call.
        login.ShowDialog()

    End Sub

    Private Sub OledbDACedulas_RowUpdated(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs) Handles OledbDACedulas.RowUpdated

    End Sub
    ''' <summary>
    ''' Returns the detail rows of one cédula as a view over the tables loaded by CargarCedulas,
    ''' filtered and sorted by Id_Cedula. Any other type matches no Case, and the function returns
    ''' Nothing.
    ''' </summary>
    Private Function ObtenDetallesCedula(ByVal TipoCedula As String, ByVal Id_Cedula As String) As DataView
        Select Case TipoCedula
            Case "A"
                Return New DataView(DstDetalleGrid1.Tbl_MobEquipo, "Id_Cedula='" & Id_Cedula & "'", "Id_Cedula", DataViewRowState.CurrentRows)
            Case "B"
                Return New DataView(DstDetalleGridBajas1.Tables(0), "id_Cedula = '" & Id_Cedula & "'", "Id_cedula", DataViewRowState.CurrentRows)
            Case "T"
                Return New DataView(DstRelacionTransferencia1.Tables(0), "id_Cedula = '" & Id_Cedula & "'", "id_cedula", DataViewRowState.CurrentRows)

        End Select
    End Function
    ''' <summary>
    ''' For each checked baja, reloads its send dataset and then sends it, deletes it or processes
    ''' it, depending on which status menu is checked.
    ''' </summary>
    Private Sub OpcionesBajas()
        Dim chos As ArrayList = GetItemCheck()
        Dim i As Integer

        Me.Cursor = Cursors.WaitCursor


        For i = 0 To chos.Count - 1
            CrearDatasetEnvioBajas(chos.Item(i))
            If mnuPorEnviar.Checked Then
                EnviarBajas()
            ElseIf Me.mnuRechazadas.Checked Then
                EliminarBajas()

            ElseIf Me.mnuEnviadas.Checked Then
                Me.ProcesarBajas(chos.Item(i))
            Else
                MsgBox("Proximamente...")
            End If

        Next i
        Me.Cursor = Cursors.Default
        Exit Sub

    End Sub
    ''' <summary>
    ''' Fills DstCedulaBajaEnvio1 with one cédula's header (Tables(0)) and relation rows
    ''' (Tables(1)), after clearing both. ProcesarBajas and EliminarBajas read what is left here, so
    ''' this must run for the cédula they handle.
    ''' </summary>
    Public Function CrearDatasetEnvioBajas(ByVal Id_Cedula As String)
        OledbCedulaBaja.SelectCommand.CommandText = "SELECT * FROM Tbl_CedulaBaja " & _
            "WHERE id_cedula='" & Replace(Id_Cedula, "'", "''") & "'"
        OldbDetallegridBaja.SelectCommand.CommandText = "select * from Tbl_RelacionBaja Where id_cedula='" & Replace(Id_Cedula, "'", "''") & "'"

        DstCedulaBajaEnvio1.Tbl_RelacionBaja.Clear()
        DstCedulaBajaEnvio1.Tbl_CedulaBaja.Clear()

        Try
            OledbCedulaBaja.Fill(DstCedulaBajaEnvio1.Tables(0))
            OldbDetallegridBaja.Fill(DstCedulaBajaEnvio1.Tables(1))

        Catch ex As OleDbException
            MsgBox(ex.ToString, MsgBoxStyle.Critical, ex.Source)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Function
    Public Sub EnviarBajas()
        Dim Datos As New CedulaBajas.CedulaBajasWse()
        Dim ds As System.Data.DataSet
        Dim Respuesta As String
        Dim i As Integer
        Dim DtParaActualizar As DataTable

        ' The dataset is written to BajaMobi.XML in the current directory and read back into the
        ' cleared dataset.
        DstCedulaBajaEnvio1.WriteXml("BajaMobi.XML")

        DstCedulaBajaEnvio1.Clear()
        DstCedulaBajaEnvio1.ReadXml("BajaMobi.XML")
        ' The tables are named after the ReadXml, in the order CrearDatasetEnvioBajas fills them:
        ' header, then relation.
        DstCedulaBajaEnvio1.Tables(0).TableName = "Tbl_CedulaBaja"
        DstCedulaBajaEnvio1.Tables(1).TableName = "Tbl_RelacionBaja"
        ' When the login is cancelled the method returns here, and the list is not refreshed.
        If Not ConfigureProxy(Datos) Then Exit Sub

        ' Lets the form repaint before the blocking service call.
        Application.DoEvents()
        Try
            ds = Datos.BajaCedula(DstCedulaBajaEnvio1)
            ' A reply whose first table has no rows makes this read throw. The general catch then
            ' handles it, and nothing is saved locally.
            Respuesta = ds.Tables(0).Rows(0).Item(0)
            DtParaActualizar = ds.Tables(0)

            ' Every returned header row gets the Id of the derived key used for this call. The
            ' rows are then saved through the local bajas adapter.
            For i = 0 To DtParaActualizar.Rows.Count - 1
                DtParaActualizar.Rows(i).Item("Autenticidad") = Autenticidad
            Next
            OledbCedulaBaja.Update(DtParaActualizar)
            Application.DoEvents()
            MessageBox.Show("Operación compleatada", "Envio de bajas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As OleDbException
            MensajeError("Error:" & ex.Source, ex.Message, ex.ToString)
            login.token = Nothing
        Catch ex As SoapException
            MensajeError("Error:" & ex.Actor, ex.Message, "Actor:" & ex.Actor & ".-->" & ex.ToString)
            login.token = Nothing

        Catch ex As Exception
            MensajeError("Error:" & ex.Source, ex.Message, ex.ToString)
            login.token = Nothing
        End Try
        CargarCedulas()
        CargarLvCedulas("S")

    End Sub

    ''' <summary>
    ''' Writes each update parameter name and value to the debug output for every row the bajas
    ''' adapter updates. It has no effect on the data.
    ''' </summary>
    Private Sub OledbCedulaBaja_RowUpdated(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs) Handles OledbCedulaBaja.RowUpdated
        Dim i As Integer

        For i = 0 To OledbCedulaBaja.UpdateCommand.Parameters.Count - 1
            Debug.Write(OledbCedulaBaja.UpdateCommand.Parameters.Item(i).ParameterName & "-->" & OledbCedulaBaja.UpdateCommand.Parameters.Item(i).Value & vbLf & vbCr)
        Next
    End Sub


    ''' <summary>
    ''' Builds an OR filter of the checked alta ids and sends it to the service's EstadoCedula. Any
    ''' changes in the returned dataset are written through OledbDACedulas.
    ''' </summary>
    Private Sub ChecarEstadoAlta()
        Dim sqlWhere As String
        Dim sqlWhere1 As String
        Dim ds As DataSet
        Dim Estados As New CedulaAltas.CedulaAltasWse
        Dim i As Integer
        For i = 0 To ListView1.Items.Count - 1
            If ListView1.Items.Item(i).Checked Then
                If sqlWhere = "" Then
                    sqlWhere = " id_cedula='" & Replace(ListView1.Items.Item(i).Text, "'", "''") & "'"
                    sqlWhere1 = " Nocedula='" & ListView1.Items.Item(i).Text & "'"
                Else
                    sqlWhere = sqlWhere & " OR  id_cedula='" & Replace(ListView1.Items.Item(i).Text, "'", "''") & "'"
                    sqlWhere1 = sqlWhere1 & " OR Nocedula='" & ListView1.Items.Item(i).Text & "'"
                End If
            End If
        Next
        Try
            ' A cancelled login exits here, before the cursor changes and before the list is
            ' reloaded.
            If Not ConfigureProxy(Estados) Then Exit Sub
            Me.Cursor = Cursors.WaitCursor

            ds = Estados.EstadoCedula(sqlWhere)
            OledbDACedulas.Update(ds)


        Catch ex As OleDbException
            MensajeError("Error:" & ex.Source, ex.Message, ex.ToString)
            login.token = Nothing
        Catch ex As SoapException
            MensajeError("Error:" & ex.Actor, ex.Message, "Actor:" & ex.Actor & ".-->" & ex.ToString)
            login.token = Nothing

        Catch ex As Exception
            MensajeError("Error:" & ex.Source, ex.Message, ex.ToString)
            login.token = Nothing
        End Try
        CargarCedulas()
        CargarLvCedulas("R")
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Asks the service for the status of one baja and saves the returned header and relation
    ''' tables locally. A header that comes back with Status P is then processed locally through
    ''' ProcesarBajas.
    ''' </summary>
    Private Sub ChecarEstadoBaja(ByVal Id_cedula As String)
        Dim sqlWhere As String
        Dim ds2 As DataSet
        Dim ds3 As DataSet
        Dim i As Integer
        Dim Estados As New CedulaBajas.CedulaBajasWse
        sqlWhere = " id_cedula='" & Replace(Id_cedula, "'", "''") & "'"
        Try
            If Not ConfigureProxy(Estados) Then Exit Sub

            Me.Cursor = Cursors.WaitCursor
            ds3 = Estados.EstadoCedula(sqlWhere)
            ' The changes are copied before Update, because a successful Update accepts the
            ' changes. GetChanges would return nothing afterwards.
            ds2 = ds3.GetChanges
            OledbCedulaBaja.Update(ds3.Tables(0))
            OldbDetallegridBaja.Update(ds3.Tables(1))
            ' ds2 is Nothing when the reply carries no changes, and then no baja is processed.
            If Not (ds2 Is Nothing) Then
                For i = 0 To ds2.Tables(0).Rows.Count - 1
                    If ds2.Tables(0).Rows(i).Item("Status") = "P" Then
                        ProcesarBajas(ds2.Tables(0).Rows(i).Item("Id_Cedula"))
                    End If
                Next
            End If

        Catch ex As OleDbException
            MensajeError("Error:" & ex.Source, ex.Message, ex.ToString)
            login.token = Nothing
        Catch ex As SoapException
            MensajeError("Error:" & ex.Actor, ex.Message, "Actor:" & ex.Actor & ".-->" & ex.ToString)
            login.token = Nothing

        Catch ex As Exception
            MensajeError("Error:" & ex.Source, ex.Message, ex.ToString)
            login.token = Nothing
        End Try
        CargarCedulas()
        CargarLvCedulas("R")
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Asks the service to delete each loaded baja header and resets its local Status to S. The
    ''' wait for the service has no timeout.
    ''' </summary>
    Public Sub EliminarBajas()
        Dim Datos As New CedulaBajas.CedulaBajasWse()
        Dim i As Integer
        If Not ConfigureProxy(Datos) Then Exit Sub

        Datos.Timeout = System.Threading.Timeout.Infinite
        Try
            For i = 0 To DstCedulaBajaEnvio1.Tbl_CedulaBaja.Rows.Count - 1
                ' One service call per cédula. A cédula goes back to "S" only once the service has
                ' deleted it; after a failed call, the ones already deleted are still saved below.
                Datos.EliminarCedula(DstCedulaBajaEnvio1.Tbl_CedulaBaja.Rows(i).Item("Id_Cedula"))
                DstCedulaBajaEnvio1.Tbl_CedulaBaja.Rows(i).Item("Status") = "S"
            Next i
        Catch ex As SoapException
            MensajeError("Error:" & ex.Actor, ex.Message, "Actor:" & ex.Actor & ".-->" & ex.ToString)
            login.token = Nothing
        Catch ex As Exception
            MensajeError("Error:" & ex.Source, ex.Message, ex.ToString)
            login.token = Nothing
        End Try
        ' Saves the Status of the rows that were reset. Rows not reached keep their earlier value.
        OledbCedulaBaja.Update(DstCedulaBajaEnvio1.Tbl_CedulaBaja)
        CargarCedulas()
        CargarLvCedulas("X")
    End Sub
    ''' <summary>
    ''' Returns the ids of the checked items in list order, or an empty list when none are checked.
    ''' </summary>
    Public Function GetItemCheck() As ArrayList
        Dim al As New ArrayList
        Dim i As Integer
        For i = 0 To ListView1.Items.Count - 1
            If ListView1.Items(i).Checked Then
                al.Add(ListView1.Items(i).Text)
            End If
        Next
        Return al
    End Function

    Private Sub OleDbDataAdapter2_RowUpdated(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs) Handles OleDbDataAdapter2.RowUpdated

    End Sub

    ''' <summary>
    ''' Adds one row whose first three columns hold fixed text and whose other columns hold Nothing.
    ''' The table needs at least three columns, or the array assignments throw.
    ''' </summary>
    Private Sub AddRow(ByVal myTable As DataTable)
        Dim myColumns(myTable.Columns.Count - 1) As Object

        With myTable.Rows
            myColumns(0) = "hello"
            myColumns(1) = "world"
            myColumns(2) = "two"
            .Add(myColumns)
        End With

    End Sub

    ''' <summary>
    ''' Applies a processed baja locally: each equipment row of the cédula is copied into the
    ''' history table and then marked as a web baja. Periodo is the Fecha_Mov of the first header in
    ''' DstCedulaBajaEnvio1, so that dataset must hold this cédula, and an empty header table throws
    ''' before the Try.
    ''' </summary>
    Private Sub ProcesarBajas(ByVal Id_cedula As String)
        Dim DsBajasEnviadas As New DataSet
        Dim j As Integer
        Dim dt As Data.DataTable = Dst_Tbl_MobEquipoDetalleHistorial1.Tbl_MobEquipoDetalleHistorial
        Dim i As Integer
        Dim columnNameHistorial As String
        Dim k As Integer
        Dim Periodo As Date = DstCedulaBajaEnvio1.Tbl_CedulaBaja.Rows(0).Item("Fecha_Mov")

        OleDbTbl_MobEquipo.SelectCommand.CommandText = "SELECT Cve_Area, Cve_Dep, Cve_Empleado, Cve_Mun, Estado, Fecha_Alta, Fecha_Mov, Fecha_Resguardo, Historial, Id_Articulo, Id_Cedula, Id_Clasificacion, Id_Inventario, Id_Movimiento, Marca, Modelo, NoFactura, Observaciones, PerteneceA, Precio, Serie, TipMov, Tipo_Material, TipoAlta, TipoMob, YearEjercicio FROM Tbl_MobEquipo where Id_Cedula='" & Replace(Id_cedula, "'", "''") & "'"
        Dst_Tbl_MobEquipoDetalleHistorial1.Tbl_MobEquipoDetalleHistorial.Clear()
        ' Each call loads the equipment into a new DataSet, so no rows remain from an earlier
        ' cédula.
        OleDbTbl_MobEquipo.Fill(DsBajasEnviadas)
        OleDbTbl_MobEquipo.Update(DsBajasEnviadas)

        For i = 0 To DsBajasEnviadas.Tables(0).Rows.Count - 1
            ' Writes the current history rows to the trace output only. The data is not changed.
            For j = 0 To Dst_Tbl_MobEquipoDetalleHistorial1.Tbl_MobEquipoDetalleHistorial.Rows.Count - 1
                Trace.Write(Dst_Tbl_MobEquipoDetalleHistorial1.Tbl_MobEquipoDetalleHistorial.Rows(j))
            Next

            Dim arraynuevafilahistorial(dt.Columns.Count - 1) As Object

            ' Copies each history column from the equipment column of the same name,
            ' case-sensitively, stopping at the first match. A history column with no match stays
            ' Nothing in the new row.
            For k = 0 To Dst_Tbl_MobEquipoDetalleHistorial1.Tbl_MobEquipoDetalleHistorial.Columns.Count - 1
                columnNameHistorial = Dst_Tbl_MobEquipoDetalleHistorial1.Tbl_MobEquipoDetalleHistorial.Columns(k).ColumnName
                For j = 0 To DsBajasEnviadas.Tables(0).Columns.Count - 1

                    If DsBajasEnviadas.Tables(0).Columns(j).ColumnName = columnNameHistorial Then
                        arraynuevafilahistorial(k) = DsBajasEnviadas.Tables(0).Rows(i).Item(j)
                        Exit For
                    End If
                Next
            Next k

            dt.Rows.Add(arraynuevafilahistorial)

            ' The history row was built before these edits, so it keeps the old values. For
            ' example, Id_Movimiento 3 stays 3 in the history row and becomes 4 on the equipment
            ' row.
            DsBajasEnviadas.Tables(0).Rows(i).Item("Historial") = "Baja web"
            DsBajasEnviadas.Tables(0).Rows(i).Item("Id_Movimiento") = DsBajasEnviadas.Tables(0).Rows(i).Item("Id_Movimiento") + 1
            DsBajasEnviadas.Tables(0).Rows(i).Item("TipMov") = "B"
            DsBajasEnviadas.Tables(0).Rows(i).Item("Fecha_Mov") = Periodo

        Next i
        Try
            ' The history rows are saved before the equipment rows, so a failure in the second
            ' update leaves the history already written.
            OleDbTbl_MobEquipoDetalleHistorial.Update(dt)
            OleDbTbl_MobEquipo.Update(DsBajasEnviadas)
            MessageBox.Show("Operación compleatada", "Envio de bajas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As OleDbException
            MsgBox(ex.Message)
        Catch ex As Exception
            MsgBox(ex.ToString)

        End Try


    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before the connection string is set.
        GetConfProxy()
        ' La base de datos que se abrió la última vez; mientras no hay, Mobiliario.mdb en la
        ' carpeta del programa.
        OleDBCNMobiliario.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
            GetSetting(Application.ProductName, "Configuración", "BaseDeDatos", System.IO.Path.Combine(Application.StartupPath, "Mobiliario.mdb"))
        CargarEjercicios()
    End Sub

    ''' <summary>
    ''' Lee en CmbYearEjercicio los ejercicios de la base abierta, toma el primero y lista sus cédulas.
    ''' </summary>
    Private Sub CargarEjercicios()
        Try
            DstYearEjercicio1.Tables("Cat_YearEjercicio").Clear()
            OleDbDAYearEjercicio.Fill(DstYearEjercicio1)
            ' Mono no sigue en DisplayMember la ruta "Tabla.Columna" sobre un DataSet, ni elige el
            ' primer ejercicio cuando la lista se llena: se enlaza la tabla y se elige el primero.
            CmbYearEjercicio.DataSource = DstYearEjercicio1.Tables("Cat_YearEjercicio")
            CmbYearEjercicio.DisplayMember = "YearEjercicio"
            If CmbYearEjercicio.Items.Count > 0 Then CmbYearEjercicio.SelectedIndex = 0
            ' With no fiscal years loaded the combo text is empty, Val gives 0, and CargarCedulas
            ' then selects YearGenerado = 0.
            AnioActual = CInt(Val(CmbYearEjercicio.Text))
            Inicializar()
        Catch ex As Exception
            MensajeError("Error:" & ex.Source, ex.Message, ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets TipoCedula from the radio buttons, with altas when neither bajas nor transferencias is
    ''' checked. It then reloads the cédulas and lists those of whichever status menu is checked, or
    ''' all of them when none is.
    ''' </summary>
    Private Sub Inicializar()
        If RbCedulaBajas.Checked Then
            TipoCedula.Tipo = "B"
            TipoCedula.Tabla = "Tbl_CedulaBaja"
            TipoCedula.TablaDetalles = "Tbl_RelacionBaja"
            TipoCedula.TablaDetallesSelectCommand = "SELECT Id_Cedula, Id_Inventario, Observaciones FROM Tbl_RelacionBaja"
        ElseIf RbCedulaTransferencia.Checked Then
            TipoCedula.Tipo = "T"
            TipoCedula.Tabla = "Tbl_CedulaTransferencia"
            TipoCedula.TablaDetalles = "Tbl_RelacionTransferencia"
            TipoCedula.TablaDetallesSelectCommand = "SELECT Id_Cedula, Id_Inventario, Observaciones FROM Tbl_RelacionTransferencia"
        Else
            TipoCedula.Tipo = "A"
            TipoCedula.Tabla = "Tbl_CedulaAlta"
            TipoCedula.TablaDetalles = "Tbl_MobEquipo"
            ' Altas take their detail query from the text of OleDbSelectCommand5, not from a fixed
            ' string.
            TipoCedula.TablaDetallesSelectCommand = OleDbSelectCommand5.CommandText
        End If
        CargarCedulas()
        If mnuPorEnviar.Checked Then
            CargarLvCedulas("S")
        ElseIf mnuEnviadas.Checked Then
            CargarLvCedulas("R")
        ElseIf mnuProcesadas.Checked Then
            CargarLvCedulas("P")
        ElseIf mnuRechazadas.Checked Then
            CargarLvCedulas("X")
        Else
            CargarLvCedulas("")
        End If
    End Sub

    ''' <summary>
    ''' Carga en DstCedulas1 las cédulas del tipo y el ejercicio elegidos, y los detalles que lee
    ''' ObtenDetallesCedula.
    ''' </summary>
    Private Sub CargarCedulas()
        ' A new headers adapter is built on each call. It has one positional ? parameter, bound as
        ' SmallInt to AnioActual.
        Dim Encabezados As New OleDbDataAdapter
        Dim Detalles As OleDbDataAdapter
        Dim TablaDetalles As DataTable
        Encabezados.SelectCommand = New OleDbCommand
        Encabezados.SelectCommand.Connection = OleDBCNMobiliario
        Encabezados.SelectCommand.CommandText = "SELECT * FROM " & TipoCedula.Tabla & " WHERE YearGenerado = ?"
        Encabezados.SelectCommand.Parameters.Add(New OleDbParameter("YearGenerado", OleDbType.SmallInt, 0, "YearGenerado")).Value = AnioActual
        ' Case Else covers "T" and any other value, and gives the transferencias adapter and
        ' table.
        Select Case TipoCedula.Tipo
            Case "A"
                Detalles = OleDbDataAdapter4
                TablaDetalles = DstDetalleGrid1.Tbl_MobEquipo
            Case "B"
                Detalles = OldbDetallegridBaja
                TablaDetalles = DstDetalleGridBajas1.Tables(0)
            Case Else
                Detalles = AdapRelTransferencia
                TablaDetalles = DstRelacionTransferencia1.Tables(0)
        End Select
        ' CrearDatasetEnvioBajas deja en OldbDetallegridBaja la consulta de una sola cédula.
        Detalles.SelectCommand.CommandText = TipoCedula.TablaDetallesSelectCommand
        ' Both targets are cleared so that rows from another kind or year don't remain. The
        ' headers are filled under TipoCedula.Tabla, which is the name CargarLvCedulas looks up.
        DstCedulas1.Clear()
        TablaDetalles.Clear()
        Encabezados.Fill(DstCedulas1, TipoCedula.Tabla)
        ' Details are loaded for every cédula in the table, not only the chosen year, and
        ' ObtenDetallesCedula narrows them by Id_Cedula.
        Detalles.Fill(TablaDetalles)
    End Sub

    ''' <summary>
    ''' Lista las cédulas cargadas con el Status dado; con "" las lista todas.
    ''' </summary>
    Private Sub CargarLvCedulas(ByVal Status As String)
        Dim Fila As DataRow
        Dim Elemento As ListViewItem
        ListView1.Items.Clear()
        ' The list is empty after Clear, so the check count and Button1 are reset to match.
        CheckCount = 0
        Button1.Enabled = False
        For Each Fila In DstCedulas1.Tables(TipoCedula.Tabla).Rows
            ' Concatenating with "" turns a null Status into "". For example, Status "R" lists
            ' only the rows whose Status is "R", and a row with a null Status appears only when
            ' all rows are listed.
            If Status = "" Or Fila("Status") & "" = Status Then
                Elemento = ListView1.Items.Add(Fila("Id_Cedula") & "")
                Elemento.Tag = Fila("Status") & ""
                Elemento.SubItems.Add(Fila("Fecha_Mov") & "")
                Elemento.SubItems.Add(Fila("Observaciones") & "")
                Elemento.SubItems.Add(Fila("Fecha_Proceso") & "")
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sends the alta dataset prepared in DstMobiliario1. It stamps the Autenticidad of each
    ''' returned header row and saves them through OledbDACedulas, then shows the pending list
    ''' again.
    ''' </summary>
    Public Sub EnviarAltas()
        Dim Datos As New CedulaAltas.CedulaAltasWse()
        Dim ds As System.Data.DataSet
        Dim i As Integer
        If Not ConfigureProxy(Datos) Then Exit Sub

        Application.DoEvents()
        Try
            ds = Datos.AltasMobiliario("s", DstMobiliario1)
            For i = 0 To ds.Tables(0).Rows.Count - 1
                ds.Tables(0).Rows(i).Item("Autenticidad") = Autenticidad
            Next
            OledbDACedulas.Update(ds.Tables(0))
            Application.DoEvents()
            MessageBox.Show("Operación completada", "Envio de altas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As OleDbException
            MensajeError("Error:" & ex.Source, ex.Message, ex.ToString)
            login.token = Nothing
        Catch ex As SoapException
            MensajeError("Error:" & ex.Actor, ex.Message, "Actor:" & ex.Actor & ".-->" & ex.ToString)
            login.token = Nothing
        Catch ex As Exception
            MensajeError("Error:" & ex.Source, ex.Message, ex.ToString)
            login.token = Nothing
        End Try
        CargarCedulas()
        CargarLvCedulas("S")
    End Sub

    ''' <summary>
    ''' Sends DstMobiliario1 to the service's ProcesoAltaCedula and saves its returned
    ''' Tbl_CedulaAlta table locally. It then reloads the cédulas and shows the enviadas view.
    ''' </summary>
    Private Sub ProcesarAltas()
        Dim Datos As New CedulaAltas.CedulaAltasWse()
        Dim ds As System.Data.DataSet
        If Not ConfigureProxy(Datos) Then Exit Sub

        Try
            ds = Datos.ProcesoAltaCedula("s", DstMobiliario1)
            OledbDACedulas.Update(ds.Tables("Tbl_CedulaAlta"))
        Catch ex As OleDbException
            MensajeError("Error:" & ex.Source, ex.Message, ex.ToString)
            login.token = Nothing
        Catch ex As SoapException
            MensajeError("Error:" & ex.Actor, ex.Message, "Actor:" & ex.Actor & ".-->" & ex.ToString)
            login.token = Nothing
        Catch ex As Exception
            MensajeError("Error:" & ex.Source, ex.Message, ex.ToString)
            login.token = Nothing
        End Try
        CargarCedulas()
        CargarLvCedulas("R")
    End Sub

End Class
