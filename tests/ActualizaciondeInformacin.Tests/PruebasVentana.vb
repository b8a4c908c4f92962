Option Strict Off
Option Explicit On
''' <summary>
''' Los menús, botones y la lista de la ventana (trabajos 2 a 9, 14 y 16).
''' </summary>
Public Class PruebasVentana

    ''' <summary>
    ''' Sets year index 1 before opening the other base, so the later check for "2025" passes only
    ''' if loading the new base resets the selection to its first year. Only OTRA-1 is expected, so
    ''' OTRA-2, which has year 2026, must be left out by the selected year.
    ''' </summary>
    <Fact>
    Public Sub AbrirOtraBaseListaSusEjerciciosYCedulasYLaRecuerda()
        Dim Base As String = CrearBase(DatosBase)
        ' The second base has two years and one cédula in each, so the keys listed show which year
        ' the window filters on after the switch.
        Dim Otra As String = CrearBase("INSERT INTO Cat_YearEjercicio VALUES (2025), (2026)",
                                       "INSERT INTO Tbl_CedulaAlta VALUES ('OTRA-1','D05',2025,1,'2025-05-01 00:00:00','S',NULL,NULL,NULL)," &
                                       " ('OTRA-2','D05',2026,1,'2026-05-01 00:00:00','S',NULL,NULL,NULL)")
        EnUI(Sub()
                 Using Ventana As Form1 = AbrirVentana(Base),
                       Abrir As New Dialogos(Sub(Dialogo)
                                                 ' The same callback runs for the file dialog. It
                                                 ' types the path into the editable combo box
                                                 ' (DropDown style) and then clicks the button whose
                                                 ' caption is exactly "Open", so the match depends on
                                                 ' that caption text.
                                                 For Each Control As Control In Dialogo.Controls
                                                     If TypeOf Control Is ComboBox AndAlso CType(Control, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then Control.Text = Otra
                                                 Next
                                                 For Each Control As Control In Dialogo.Controls
                                                     If Control.Text = "Open" Then CType(Control, Button).PerformClick()
                                                 Next
                                             End Sub)
                     Ventana.CmbYearEjercicio.SelectedIndex = 1
                     Ventana.MenuItem3.PerformClick()
                     Assert.Equal({"2025", "2026"}, Ventana.CmbYearEjercicio.Items.Cast(Of Object)().Select(Function(Anio) Ventana.CmbYearEjercicio.GetItemText(Anio)))
                     Assert.Equal("2025", Ventana.CmbYearEjercicio.Text)
                     Assert.Equal({"OTRA-1"}, Claves(Ventana))
                 End Using
                 ' This is read after End Using, so the saved path must still be there after the
                 ' window is disposed.
                 Assert.Equal(Otra, GetSetting(Programa, "Configuración", "BaseDeDatos", ""))
             End Sub)
    End Sub

    <Fact>
    Public Sub RefrescarLeeLoQueCambioEnLaBase()
        Dim Base As String = CrearBase(DatosBase)
        EnUI(Sub()
                 Using Ventana As Form1 = AbrirVentana(Base)
                     CrearCedula(Base)
                     Ventana.MenuItem8.PerformClick()
                     ' Contains is used because the earlier rows stay listed. ALT-6 can only show
                     ' up if MenuItem8 reads the file again.
                     Assert.Contains("ALT-6", Claves(Ventana))
                 End Using
             End Sub)
    End Sub

    ''' <summary>
    ''' Inserts through its own connection, separate from the window, so the window cannot know
    ''' about ALT-6 until it reads the base again. The nine values are positional and must match the
    ''' table's column count.
    ''' </summary>
    Private Sub CrearCedula(ByVal Base As String)
        Using Cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Base)
            Cn.Open()
            Using Cmd As New Mono.Data.Sqlite.SqliteCommand("INSERT INTO Tbl_CedulaAlta VALUES ('ALT-6','D01',2026,6,'2026-06-01 00:00:00','S',NULL,NULL,NULL)", Cn)
                Cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ElUsuarioEstablecidoSirveParaLasLlamadasSinPreguntarOtraVez()
        Dim Base As String = CrearBase(DatosBase)
        ' The proxy points at a loopback address and a port from PuertoLibre before the window
        ' opens.
        UsarProxy("127.0.0.1", PuertoLibre())
        EnUI(Sub()
                 Using Ventana As Form1 = AbrirVentana(Base),
                       Vistos As New Dialogos(AddressOf Identificarse)
                     Ventana.MenuItem9.PerformClick()
                     ' The first login comes from MenuItem9.
                     Assert.Equal(1, Vistos.De(Of loginForm)().Count)
                     Ventana.mnuPorEnviar.PerformClick()
                     Marcar(Ventana, "ALT-1")
                     Ventana.Button1.PerformClick()
                     ' The count stays at 1 after sending ALT-1, so the send call reused the
                     ' established user instead of showing loginForm again. Exactly one FrmMsgBox
                     ' must result from the send.
                     Assert.Equal(1, Vistos.De(Of loginForm)().Count)
                     Assert.Equal(1, Vistos.De(Of FrmMsgBox)().Count)
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub LasOpcionesDeInternetGuardadasSonElProxyDeLaSiguienteLlamada()
        Dim Base As String = CrearBase(DatosBase)
        ' Port 0 lets the operating system choose a free port, which is read back from
        ' LocalEndpoint.
        Dim Escucha As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        ' Counts the connections accepted on the listener thread. It is read only after the
        ' listener has stopped.
        Dim Conexiones As Integer
        Escucha.Start()
        ' The proxy is cleared first, so any connection the listener receives comes from the
        ' options saved through the dialog.
        UsarProxy("", 0)
        Dim Puerto As Integer = CType(Escucha.LocalEndpoint, System.Net.IPEndPoint).Port
        Dim Atender As New System.Threading.Thread(Sub()
                                                       Try
                                                           ' Each client is closed as soon as it is accepted.
                                                           ' The loop ends only when Stop makes AcceptTcpClient
                                                           ' throw a SocketException, which is swallowed.
                                                           Do
                                                               Escucha.AcceptTcpClient().Close()
                                                               Conexiones += 1
                                                           Loop
                                                       Catch ex As System.Net.Sockets.SocketException
                                                       End Try
                                                   End Sub)
        Atender.Start()
        Try
            EnUI(Sub()
                     Using Ventana As Form1 = AbrirVentana(Base),
                           Vistos As New Dialogos(Sub(Dialogo)
                                                      ' One callback serves every dialog. Only the options
                                                      ' form gets the host and port filled in and
                                                      ' accepted, and every dialog is then also passed to
                                                      ' Identificarse.
                                                      Dim Opciones As FrmConfiguracion = TryCast(Dialogo, FrmConfiguracion)
                                                      If Opciones IsNot Nothing Then
                                                          Opciones.TxtProxyHost.Text = "127.0.0.1"
                                                          Opciones.NudProxyPort.Value = Puerto
                                                          Opciones.BtnAceptar.PerformClick()
                                                      End If
                                                      Identificarse(Dialogo)
                                                  End Sub)
                         ' Saves the options through MenuItem10 first, so the send that follows
                         ' must use the new proxy.
                         Ventana.MenuItem10.PerformClick()
                         Ventana.mnuPorEnviar.PerformClick()
                         Marcar(Ventana, "ALT-1")
                         Ventana.Button1.PerformClick()
                         Assert.Equal(1, Vistos.De(Of FrmMsgBox)().Count)
                     End Using
                 End Sub)
        Finally
            ' Stopping inside Finally ends the accept loop even if the UI code throws, so the
            ' thread does not stay blocked.
            Escucha.Stop()
        End Try
        Assert.True(Conexiones > 0)
        ' The host must also be stored in the settings under "ProxyHost", not only used for the
        ' call.
        Assert.Equal("127.0.0.1", GetSetting(Programa, "Configuración", "ProxyHost", ""))
    End Sub

    <Fact>
    Public Sub SalirCierraLaVentana()
        Dim Base As String = CrearBase(DatosBase)
        EnUI(Sub()
                 ' There is no Using here because the test expects MenuItem7 itself to dispose the
                 ' window.
                 Dim Ventana As Form1 = AbrirVentana(Base)
                 Ventana.MenuItem7.PerformClick()
                 Assert.True(Ventana.IsDisposed)
             End Sub)
    End Sub

    <Fact>
    Public Sub CadaVistaListaLasCedulasDeSuStatus()
        Dim Base As String = CrearBase(DatosBase)
        EnUI(Sub()
                 Using Ventana As Form1 = AbrirVentana(Base)
                     Ventana.mnuPorEnviar.PerformClick()
                     ' Each status menu shows only the cédulas with that status, and the caption
                     ' of Button1 changes to match the view.
                     Assert.Equal({"ALT-1", "ALT-2"}, Claves(Ventana))
                     Assert.Equal("Enviar", Ventana.Button1.Text)
                     Ventana.mnuEnviadas.PerformClick()
                     Assert.Equal({"ALT-3"}, Claves(Ventana))
                     Assert.Equal("Procesar", Ventana.Button1.Text)
                     Ventana.mnuProcesadas.PerformClick()
                     Assert.Equal({"ALT-4"}, Claves(Ventana))
                     Ventana.mnuRechazadas.PerformClick()
                     Assert.Equal({"ALT-5"}, Claves(Ventana))
                     Assert.Equal("Eliminar", Ventana.Button1.Text)
                     ' Checks that checking one status menu unchecks the one chosen before it.
                     Assert.True(Ventana.mnuRechazadas.Checked And Not Ventana.mnuProcesadas.Checked)
                     Ventana.mnuTodas.PerformClick()
                     ' mnuTodas lists all five altas whatever their status.
                     Assert.Equal(5, Claves(Ventana).Length)
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub ElTipoYElEjercicioElegidosCambianLaLista()
        Dim Base As String = CrearBase(DatosBase)
        EnUI(Sub()
                 Using Ventana As Form1 = AbrirVentana(Base)
                     ' The radio buttons switch the type of cédula listed.
                     Ventana.RbCedulaBajas.PerformClick()
                     Assert.Equal({"BAJ-1", "BAJ-2", "BAJ-3", "BAJ-4"}, Claves(Ventana))
                     Ventana.RbCedulaTransferencia.PerformClick()
                     Assert.Equal({"TRA-1", "TRA-2", "TRA-3"}, Claves(Ventana))
                     Ventana.RbCedulaAltas.PerformClick()
                     Ventana.CmbYearEjercicio.SelectedIndex = 1
                     ' Setting SelectedIndex in code does not raise SelectionChangeCommitted,
                     ' because Windows Forms raises that event only when the user commits a
                     ' choice. Disparar therefore calls the protected method so the list is
                     ' rebuilt for the second year.
                     Disparar(Ventana.CmbYearEjercicio, "OnSelectionChangeCommitted", EventArgs.Empty)
                     Assert.Equal({"ALT-9"}, Claves(Ventana))
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub LaCedulaElegidaMuestraSusArticulosYSuStatus()
        Dim Base As String = CrearBase(DatosBase)
        EnUI(Sub()
                 Using Ventana As Form1 = AbrirVentana(Base)
                     Ventana.RbCedulaBajas.PerformClick()
                     ' Selecting the first item binds DataGrid1 to a DataView of that cédula's
                     ' articles: two rows, the first being INV-B1.
                     Ventana.ListView1.Items(0).Selected = True
                     Dim Articulos As DataView = Ventana.DataGrid1.DataSource
                     Assert.Equal(2, Articulos.Count)
                     Assert.Equal("INV-B1", Articulos(0)("Id_Inventario"))
                     ' Hovering the third item must set the tooltip to its status, and leaving the
                     ' list must clear it to empty.
                     Disparar(Ventana.ListView1, "OnItemMouseHover", New ListViewItemMouseHoverEventArgs(Ventana.ListView1.Items(2)))
                     Assert.Equal("Enviada", Ventana.TtipEstados.GetToolTip(Ventana.ListView1))
                     Disparar(Ventana.ListView1, "OnMouseLeave", EventArgs.Empty)
                     Assert.Equal("", Ventana.TtipEstados.GetToolTip(Ventana.ListView1))
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub ElAcuseDeRecibosMuestraElInformeDeLasCedulasMarcadas()
        Dim Base As String = CrearBase(DatosBase)
        EnUI(Sub()
                 Using Ventana As Form1 = AbrirVentana(Base)
                     Ventana.RbCedulaBajas.PerformClick()
                     Marcar(Ventana, "BAJ-1", "BAJ-3")
                     Ventana.Button3.PerformClick()
                     ' DoEvents lets the viewer that Button3 opened get created before the open
                     ' forms are searched for it.
                     Application.DoEvents()
                     Dim Visor As FormVisor = Nothing
                     For Each Abierto As Form In Application.OpenForms
                         If TypeOf Abierto Is FormVisor Then Visor = Abierto
                     Next
                     ' The text of the viewer's first child control carries the report file name
                     ' and the selection formula.
                     Dim Texto As String = Visor.CrystalReportViewer1.Controls(0).Text
                     Visor.Close()
                     Assert.Contains("FormatoBajaRecibido.rpt", Texto)
                     ' The marked keys are joined with " OR " plus an extra space, so the expected
                     ' text has two spaces before the second field name.
                     Assert.Contains("'BAJ-1' OR  {Tbl_CedulaAlta.Id_Cedula}='BAJ-3'", Texto)
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub AcercaDeMuestraElNombreDelPrograma()
        Dim Base As String = CrearBase(DatosBase)
        EnUI(Sub()
                 Using Ventana As Form1 = AbrirVentana(Base),
                       Vistos As New Dialogos()
                     Ventana.MenuItem6.PerformClick()
                     ' Single fails if FormAcercaDe appeared zero times or more than once.
                     Assert.Equal(Programa, Vistos.De(Of FormAcercaDe)().Single().LblNombre.Text)
                 End Using
             End Sub)
    End Sub

End Class
