Option Strict Off
Option Explicit On
''' <summary>
''' Los trabajos que llaman a los servicios (10 a 13 y 15), por la ventana, contra el servidor
''' sustituto.
''' </summary>
Public Class PruebasServicios

    ''' <summary>
    ''' The view is chosen first and the marks set after it, because Marcar checks only the items
    ''' the list holds when it runs. Keys that are absent from the current view are ignored. The
    ''' button then fires that view's action.
    ''' </summary>
    Private Sub Operar(ByVal Ventana As Form1, ByVal Vista As MenuItem, ByVal Boton As Button, ByVal ParamArray Cedulas() As String)
        Vista.PerformClick()
        Marcar(Ventana, Cedulas)
        Boton.PerformClick()
    End Sub

    ''' <summary>
    ''' Returns the first row of the query. An empty result throws on Rows(0) instead of giving
    ''' Nothing, so no assertion after it runs against a missing row.
    ''' </summary>
    Private Function Fila(ByVal Base As String, ByVal Sql As String) As DataRow
        Return Consultar(Base, Sql).Rows(0)
    End Function

    <Fact>
    Public Sub EnviarAltasLasDejaEnviadasConAutenticidad()
        ' ALT-1 and ALT-2 are the only 2026 altas with Status S, so both are in the pending view.
        Dim Base As String = CrearBase(DatosBase)
        ' Creating the Servidor also saves its port as the program's proxy, so every service call
        ' below reaches this process and its own store.
        Using Central As New Servidor
            EnUI(Sub()
                     Using Ventana As Form1 = AbrirVentana(Base), Vistos As New Dialogos(AddressOf Identificarse)
                         Operar(Ventana, Ventana.mnuPorEnviar, Ventana.Button1, "ALT-1", "ALT-2")
                         ' No FrmMsgBox means neither send failed. Identificarse fills in and
                         ' accepts the login prompt.
                         Assert.Empty(Vistos.De(Of FrmMsgBox)())
                     End Using
                 End Sub)
            ' Cedulas reads the server's XML store, so the keys come back in the order the rows
            ' were stored.
            Assert.Equal({"ALT-1", "ALT-2"}, Central.Cedulas("Tbl_CedulaAlta"))
        End Using
        ' Once sent, each cédula is R and carries an Autenticidad with the same prefix that the
        ' WSE stub puts on every token Id.
        For Each Cedula As DataRow In Consultar(Base, "SELECT Status, Autenticidad FROM Tbl_CedulaAlta WHERE Id_Cedula IN ('ALT-1','ALT-2')").Rows
            Assert.Equal("R", Cedula("Status"))
            Assert.StartsWith("SecurityToken-", Cedula("Autenticidad"))
        Next
    End Sub

    <Fact>
    Public Sub EnviarBajasLasDejaEnviadasConSusArticulos()
        Dim Base As String = CrearBase(DatosBase)
        Using Central As New Servidor
            EnUI(Sub()
                     Using Ventana As Form1 = AbrirVentana(Base), Vistos As New Dialogos(AddressOf Identificarse)
                         Ventana.RbCedulaBajas.PerformClick()
                         ' BAJ-1 and BAJ-2 are the pending bajas. After BAJ-1 goes, only BAJ-2 is
                         ' left in the view.
                         Operar(Ventana, Ventana.mnuPorEnviar, Ventana.Button1, "BAJ-1")
                         Assert.Equal({"BAJ-2"}, Claves(Ventana))
                     End Using
                 End Sub)
            Assert.Equal({"BAJ-1"}, Central.Cedulas("Tbl_CedulaBaja"))
            ' The server's Tbl_RelacionBaja gets one row for each article of BAJ-1, INV-B1 and
            ' INV-B2. Cedulas returns their Id_Cedula values, hence the count of 2.
            Assert.Equal(2, Central.Cedulas("Tbl_RelacionBaja").Count)
        End Using
        ' Locally, BAJ-1 has moved from S to R.
        Assert.Equal("R", Fila(Base, "SELECT Status FROM Tbl_CedulaBaja WHERE Id_Cedula = 'BAJ-1'")("Status"))
    End Sub

    <Fact>
    Public Sub UnaCedulaDeBajaNuevaSeGuardaConElAdaptadorDeBajas()
        Dim Base As String = CrearBase(DatosBase)
        EnUI(Sub()
                 Using Ventana As Form1 = AbrirVentana(Base)
                     ' Fills DstCedulaBajaEnvio1 with the BAJ-1 row. A copy of it under the new
                     ' key BAJ-5 is then added as a new row, so Update has to insert it through
                     ' the adapter.
                     Ventana.CrearDatasetEnvioBajas("BAJ-1")
                     With Ventana.DstCedulaBajaEnvio1.Tbl_CedulaBaja
                         Dim Valores() As Object = .Rows(0).ItemArray
                         Valores(.Columns.IndexOf("Id_Cedula")) = "BAJ-5"
                         .Rows.Add(Valores)
                     End With
                     Ventana.OledbCedulaBaja.Update(Ventana.DstCedulaBajaEnvio1.Tbl_CedulaBaja)
                 End Using
             End Sub)
        ' The copied Observaciones show that the whole row reached the base, not just its key.
        Assert.Equal("baja uno", Fila(Base, "SELECT Observaciones FROM Tbl_CedulaBaja WHERE Id_Cedula = 'BAJ-5'")("Observaciones"))
    End Sub

    <Fact>
    Public Sub EnviarTransferenciasLasDejaEnviadas()
        Dim Base As String = CrearBase(DatosBase)
        Using Central As New Servidor
            EnUI(Sub()
                     Using Ventana As Form1 = AbrirVentana(Base), Vistos As New Dialogos(AddressOf Identificarse)
                         Ventana.RbCedulaTransferencia.PerformClick()
                         ' TRA-1 is the only pending transfer, because TRA-2 starts as R and TRA-3
                         ' as X.
                         Operar(Ventana, Ventana.mnuPorEnviar, Ventana.Button1, "TRA-1")
                     End Using
                 End Sub)
            Assert.Equal({"TRA-1"}, Central.Cedulas("Tbl_CedulaTransferencia"))
        End Using
        ' This is the same outcome as for altas: Status R and an Autenticidad with the token
        ' prefix.
        Dim Cedula As DataRow = Fila(Base, "SELECT Status, Autenticidad FROM Tbl_CedulaTransferencia WHERE Id_Cedula = 'TRA-1'")
        Assert.Equal("R", Cedula("Status"))
        Assert.StartsWith("SecurityToken-", Cedula("Autenticidad"))
    End Sub

    <Fact>
    Public Sub ActualizarEstadoDeAltasTraeLoQueDecidioLaOficinaCentral()
        Dim Base As String = CrearBase(DatosBase)
        Using Central As New Servidor
            EnUI(Sub()
                     Using Ventana As Form1 = AbrirVentana(Base), Vistos As New Dialogos(AddressOf Identificarse)
                         ' Both altas become R on sending. The central office then decides only
                         ' ALT-1, as P.
                         Operar(Ventana, Ventana.mnuPorEnviar, Ventana.Button1, "ALT-1", "ALT-2")
                         Central.Decidir("ALT-1", "P", "correcta")
                         ' In the sent view, Button2 fetches the states. ALT-1 leaves the view as
                         ' P. ALT-2 stays undecided at R, and ALT-3 was R from the start, which
                         ' gives ALT-2 and ALT-3.
                         Operar(Ventana, Ventana.mnuEnviadas, Ventana.Button2, "ALT-1", "ALT-2")
                         Assert.Equal({"ALT-2", "ALT-3"}, Claves(Ventana))
                     End Using
                 End Sub)
        End Using
        ' The decision's Status and Observaciones are copied into the row. Fecha_Proceso is
        ' compared by day only, against the day the test runs.
        Dim Cedula As DataRow = Fila(Base, "SELECT Status, Observaciones, Fecha_Proceso FROM Tbl_CedulaAlta WHERE Id_Cedula = 'ALT-1'")
        Assert.Equal("P", Cedula("Status"))
        Assert.Equal("correcta", Cedula("Observaciones"))
        Assert.Equal(Date.Today, CDate(Cedula("Fecha_Proceso")).Date)
    End Sub

    <Fact>
    Public Sub UnaBajaProcesadaPasaSusArticulosAlHistorial()
        Dim Base As String = CrearBase(DatosBase)
        Using Central As New Servidor
            EnUI(Sub()
                     Using Ventana As Form1 = AbrirVentana(Base), Vistos As New Dialogos(AddressOf Identificarse)
                         Ventana.RbCedulaBajas.PerformClick()
                         Operar(Ventana, Ventana.mnuPorEnviar, Ventana.Button1, "BAJ-1")
                         Central.Decidir("BAJ-1", "P", "procede")
                         Operar(Ventana, Ventana.mnuEnviadas, Ventana.Button2, "BAJ-1")
                     End Using
                 End Sub)
        End Using
        Assert.Equal("P", Fila(Base, "SELECT Status FROM Tbl_CedulaBaja WHERE Id_Cedula = 'BAJ-1'")("Status"))
        ' Both articles of BAJ-1 get one history row each. Sorted by Id_Inventario, INV-B1 comes
        ' first.
        Dim Historial As DataTable = Consultar(Base, "SELECT Id_Inventario, Id_Movimiento, TipMov FROM Tbl_MobEquipoDetalleHistorial ORDER BY Id_Inventario")
        Assert.Equal(2, Historial.Rows.Count)
        Assert.Equal("INV-B1", Historial.Rows(0)("Id_Inventario"))
        ' The history row keeps INV-B1's movement from before the baja: Id_Movimiento 3 with
        ' TipMov A.
        Assert.Equal(3, CInt(Historial.Rows(0)("Id_Movimiento")))
        Assert.Equal("A", Historial.Rows(0)("TipMov"))
        Dim Articulo As DataRow = Fila(Base, "SELECT Id_Movimiento, TipMov, Historial, Fecha_Mov FROM Tbl_MobEquipo WHERE Id_Inventario = 'INV-B1'")
        ' The article itself moves on to 3 + 1 = 4, with TipMov B and Historial "Baja web". Its
        ' Fecha_Mov becomes BAJ-1's date, 2026-03-01, not its own 2025 date or today.
        Assert.Equal(4, CInt(Articulo("Id_Movimiento")))
        Assert.Equal("B", Articulo("TipMov"))
        Assert.Equal("Baja web", Articulo("Historial"))
        Assert.Equal(#3/1/2026#, Articulo("Fecha_Mov"))
    End Sub

    <Fact>
    Public Sub UnaTransferenciaProcesadaDaDeBajaSusArticulos()
        ' TRA-2 is set back to S so that both transfers are pending and go out in one send.
        Dim Base As String = CrearBase(DatosBase.Concat({"UPDATE Tbl_CedulaTransferencia SET Status = 'S' WHERE Id_Cedula = 'TRA-2'"}).ToArray())
        Using Central As New Servidor
            EnUI(Sub()
                     Using Ventana As Form1 = AbrirVentana(Base), Vistos As New Dialogos(AddressOf Identificarse)
                         Ventana.RbCedulaTransferencia.PerformClick()
                         Operar(Ventana, Ventana.mnuPorEnviar, Ventana.Button1, "TRA-1", "TRA-2")
                         Central.Decidir("TRA-1", "P", "recibida")
                         Central.Decidir("TRA-2", "P", "recibida")
                         Operar(Ventana, Ventana.mnuEnviadas, Ventana.Button2, "TRA-1", "TRA-2")
                     End Using
                 End Sub)
        End Using
        Assert.Equal("P", Fila(Base, "SELECT Status FROM Tbl_CedulaTransferencia WHERE Id_Cedula = 'TRA-1'")("Status"))
        ' INV-T1 was at movement 2, so its history row has Id_Movimiento 2 and the article moves
        ' to 3.
        Assert.Equal(1, Consultar(Base, "SELECT * FROM Tbl_MobEquipoDetalleHistorial WHERE Id_Inventario = 'INV-T1' AND Id_Movimiento = 2").Rows.Count)
        Dim Articulo As DataRow = Fila(Base, "SELECT Id_Movimiento, TipMov, Historial FROM Tbl_MobEquipo WHERE Id_Inventario = 'INV-T1'")
        Assert.Equal(3, CInt(Articulo("Id_Movimiento")))
        Assert.Equal("B", Articulo("TipMov"))
        Assert.Equal("Baja por Transferencia web", Articulo("Historial"))
        ' Cada artículo toma la fecha de su propia cédula.
        Assert.Equal(#4/1/2026#, Fila(Base, "SELECT Fecha_Mov FROM Tbl_MobEquipo WHERE Id_Inventario = 'INV-T1'")("Fecha_Mov"))
        Assert.Equal(#4/2/2026#, Fila(Base, "SELECT Fecha_Mov FROM Tbl_MobEquipo WHERE Id_Inventario = 'INV-T2'")("Fecha_Mov"))
    End Sub

    ''' <summary>
    ''' Envía la cédula, la oficina central la rechaza, Actualizar Estado lo trae, y Eliminar, en la
    ''' vista de rechazadas, la borra del servidor y la deja por enviar.
    ''' </summary>
    Private Sub EliminarRechazada(ByVal Tipo As String, ByVal Cedula As String, ByVal Tabla As String)
        Dim Base As String = CrearBase(DatosBase)
        Using Central As New Servidor
            EnUI(Sub()
                     Using Ventana As Form1 = AbrirVentana(Base), Vistos As New Dialogos(AddressOf Identificarse)
                         ' Tipo is the name of a radio button inside GrpOpciones. Clicking it
                         ' chooses the kind of cédula before any view is opened.
                         CType(Ventana.GrpOpciones.Controls(Tipo), RadioButton).PerformClick()
                         Operar(Ventana, Ventana.mnuPorEnviar, Ventana.Button1, Cedula)
                         ' X rejects the cédula on the server. The local base learns it only
                         ' through Button2 in the sent view.
                         Central.Decidir(Cedula, "X", "incompleta")
                         Operar(Ventana, Ventana.mnuEnviadas, Ventana.Button2, Cedula)
                         Assert.Equal("X", Fila(Base, "SELECT Status FROM " & Tabla & " WHERE Id_Cedula = '" & Cedula & "'")("Status"))
                         ' In the rejected view, Button1 removes the cédula from the server's
                         ' store and from this view, with no message box.
                         Operar(Ventana, Ventana.mnuRechazadas, Ventana.Button1, Cedula)
                         Assert.DoesNotContain(Cedula, Claves(Ventana))
                         Assert.Empty(Vistos.De(Of FrmMsgBox)())
                     End Using
                 End Sub)
            Assert.DoesNotContain(Cedula, Central.Cedulas(Tabla))
        End Using
        Assert.Equal("S", Fila(Base, "SELECT Status FROM " & Tabla & " WHERE Id_Cedula = '" & Cedula & "'")("Status"))
    End Sub

    <Fact>
    Public Sub EliminarUnaAltaRechazadaLaDejaPorEnviar()
        ' Each of the three runs uses a cédula that starts as S in DatosBase, so it can be sent
        ' first and rejected afterwards.
        EliminarRechazada("RbCedulaAltas", "ALT-1", "Tbl_CedulaAlta")
    End Sub

    <Fact>
    Public Sub EliminarUnaBajaRechazadaLaDejaPorEnviar()
        EliminarRechazada("RbCedulaBajas", "BAJ-1", "Tbl_CedulaBaja")
    End Sub

    <Fact>
    Public Sub EliminarUnaTransferenciaRechazadaLaDejaPorEnviar()
        EliminarRechazada("RbCedulaTransferencia", "TRA-1", "Tbl_CedulaTransferencia")
    End Sub

    <Fact>
    Public Sub EliminarConElServicioEnFallaLoAvisaYLaDejaRechazada()
        Dim Base As String = CrearBase(DatosBase)
        Using Central As New Servidor
            ' Overwriting the store with text that is not XML makes each service call fail.
            System.IO.File.WriteAllText(Central.Almacen, "no es XML")
            EnUI(Sub()
                     Using Ventana As Form1 = AbrirVentana(Base)
                         ' Cada falla borra el usuario: el mismo diálogo de usuario se contesta otra vez.
                         For Each Tipo As String In {"RbCedulaAltas", "RbCedulaBajas", "RbCedulaTransferencia"}
                             ' A fresh Dialogos for each type empties Vistos. That way the login
                             ' prompt is answered again, and Assert.Single counts only this
                             ' round's message.
                             Using Vistos As New Dialogos(AddressOf Identificarse)
                                 CType(Ventana.GrpOpciones.Controls(Tipo), RadioButton).PerformClick()
                                 ' The keys of all three types are passed every time. Marcar
                                 ' checks only the one in the current view: ALT-5, BAJ-4 or TRA-3,
                                 ' each already X in DatosBase.
                                 Operar(Ventana, Ventana.mnuRechazadas, Ventana.Button1, "ALT-5", "BAJ-4", "TRA-3")
                                 ' After the failure, the cursor must be back to the default.
                                 Assert.Equal(Cursors.Default, Ventana.Cursor)
                                 Assert.Single(Vistos.De(Of FrmMsgBox)())
                             End Using
                         Next
                     End Using
                 End Sub)
        End Using
        ' None of the three rejected cédulas changed, since every Eliminar failed.
        Assert.Equal("X", Fila(Base, "SELECT Status FROM Tbl_CedulaAlta WHERE Id_Cedula = 'ALT-5'")("Status"))
        Assert.Equal("X", Fila(Base, "SELECT Status FROM Tbl_CedulaBaja WHERE Id_Cedula = 'BAJ-4'")("Status"))
        Assert.Equal("X", Fila(Base, "SELECT Status FROM Tbl_CedulaTransferencia WHERE Id_Cedula = 'TRA-3'")("Status"))
    End Sub

    <Fact>
    Public Sub ProcesarAltasEnviadasLasDejaProcesadas()
        Dim Base As String = CrearBase(DatosBase)
        Using Central As New Servidor
            EnUI(Sub()
                     Using Ventana As Form1 = AbrirVentana(Base), Vistos As New Dialogos(AddressOf Identificarse)
                         ' ALT-1 is sent first so that it reaches the sent view as R.
                         Operar(Ventana, Ventana.mnuPorEnviar, Ventana.Button1, "ALT-1")
                         ' Here Button1 in the sent view processes ALT-1. The view then holds only
                         ' ALT-3, because ALT-1 is now P and ALT-2 was never sent, so it is still
                         ' S.
                         Operar(Ventana, Ventana.mnuEnviadas, Ventana.Button1, "ALT-1")
                         Assert.Equal({"ALT-3"}, Claves(Ventana))
                     End Using
                 End Sub)
        End Using
        Assert.Equal("P", Fila(Base, "SELECT Status FROM Tbl_CedulaAlta WHERE Id_Cedula = 'ALT-1'")("Status"))
    End Sub

    <Fact>
    Public Sub ProcesarUnaBajaEnviadaDaDeBajaSusArticulos()
        Dim Base As String = CrearBase(DatosBase)
        EnUI(Sub()
                 Using Ventana As Form1 = AbrirVentana(Base), Vistos As New Dialogos(AddressOf Identificarse)
                     Ventana.RbCedulaBajas.PerformClick()
                     ' BAJ-3 is already R in DatosBase, with INV-B3 as its only article. No send
                     ' comes first, and no Servidor is started in this test.
                     Operar(Ventana, Ventana.mnuEnviadas, Ventana.Button1, "BAJ-3")
                 End Using
             End Sub)
        ' INV-B3 turns to TipMov B and gets exactly one history row.
        Assert.Equal("B", Fila(Base, "SELECT TipMov FROM Tbl_MobEquipo WHERE Id_Inventario = 'INV-B3'")("TipMov"))
        Assert.Equal(1, Consultar(Base, "SELECT * FROM Tbl_MobEquipoDetalleHistorial WHERE Id_Inventario = 'INV-B3'").Rows.Count)
    End Sub

    <Fact>
    Public Sub ProcesarUnaTransferenciaEnviadaDaDeBajaSusArticulos()
        Dim Base As String = CrearBase(DatosBase)
        EnUI(Sub()
                 Using Ventana As Form1 = AbrirVentana(Base), Vistos As New Dialogos(AddressOf Identificarse)
                     Ventana.RbCedulaTransferencia.PerformClick()
                     ' TRA-2 is R from the start and holds INV-T2.
                     Operar(Ventana, Ventana.mnuEnviadas, Ventana.Button1, "TRA-2")
                 End Using
             End Sub)
        Assert.Equal("Baja por Transferencia web", Fila(Base, "SELECT Historial FROM Tbl_MobEquipo WHERE Id_Inventario = 'INV-T2'")("Historial"))
        Assert.Equal(1, Consultar(Base, "SELECT * FROM Tbl_MobEquipoDetalleHistorial WHERE Id_Inventario = 'INV-T2'").Rows.Count)
    End Sub

    <Fact>
    Public Sub RecuperarTraeLosArticulosTransferidosAEstaDependencia()
        ' The sending base belongs to D02. It holds an alta, ALT-D2, with one article, INV-X1, and
        ' that article's software and hardware rows. It also holds TRA-D2, which transfers the
        ' article to D01.
        Dim Emisora As String = CrearBase("INSERT INTO Cat_Dependencia VALUES ('D02')",
            "INSERT INTO Cat_YearEjercicio VALUES (2026)",
            "INSERT INTO Tbl_CedulaAlta VALUES ('ALT-D2','D02',2026,1,'2026-01-05 00:00:00','S',NULL,NULL,NULL)",
            "INSERT INTO Tbl_MobEquipo (Id_Inventario,Cve_Area,Cve_Dep,Cve_Mun,Estado,Fecha_Alta,Fecha_Mov,Id_Articulo,Id_Cedula,Id_Clasificacion,Id_Movimiento,Marca,Precio,TipMov,Tipo_Material,TipoAlta,TipoMob,YearEjercicio) VALUES" &
            " ('INV-X1','AREA9','D02',4,'B','2026-01-05 00:00:00','2026-01-05 00:00:00',1,'ALT-D2',1,1,'Apple',30000,'A','EC','C','E',2026)",
            "INSERT INTO Tbl_Software VALUES ('INV-X1','SSD',1,0,1,1,1,1,1,'Diseño',NULL,1,'macOS',0,'U','14')",
            "INSERT INTO Tbl_Hardware VALUES ('INV-X1','1 TB','32 GB',0,'M2','3.5 GHz')",
            "INSERT INTO Tbl_CedulaTransferencia VALUES ('TRA-D2','D02','D01',2026,1,'2026-05-01 00:00:00','S',NULL,NULL,NULL)",
            "INSERT INTO Tbl_RelacionTransferencia VALUES ('TRA-D2','INV-X1','para la D01')")
        ' The receiving base is the usual D01 data.
        Dim Receptora As String = CrearBase(DatosBase)
        Using Central As New Servidor
            EnUI(Sub()
                     ' One Dialogos spans both windows, so Vistos also collects any message from
                     ' the receiving side.
                     Using Vistos As New Dialogos(AddressOf Identificarse)
                         Using Ventana As Form1 = AbrirVentana(Emisora)
                             ' ALT-D2 is sent before TRA-D2, so the server already holds the alta
                             ' of INV-X1 when the transfer goes.
                             Operar(Ventana, Ventana.mnuPorEnviar, Ventana.Button1, "ALT-D2")
                             Ventana.RbCedulaTransferencia.PerformClick()
                             Operar(Ventana, Ventana.mnuPorEnviar, Ventana.Button1, "TRA-D2")
                         End Using
                         ' The central office approves the transfer before the receiving side asks
                         ' for it.
                         Central.Decidir("TRA-D2", "P", "autorizada")
                         ' La oficina central tiene el resguardo del artículo.
                         Dim Guardado As New DataSet
                         ' ReadSchema keeps the stored column types, and the WriteSchema below
                         ' keeps them for the server's next read.
                         Guardado.ReadXml(Central.Almacen, XmlReadMode.ReadSchema)
                         With Guardado.Tables("Tbl_MobEquipo")
                             ' Columns.Add throws on a name that is already present, so the stored
                             ' Tbl_MobEquipo must lack both columns. The sending insert gave no
                             ' Cve_Empleado.
                             .Columns.Add("Cve_Empleado", GetType(Short))
                             .Columns.Add("Fecha_Resguardo", GetType(Date))
                             ' Rows(0) is INV-X1, the only article sent in this test.
                             .Rows(0)("Cve_Empleado") = 12
                             .Rows(0)("Fecha_Resguardo") = #6/1/2026#
                         End With
                         Guardado.WriteXml(Central.Almacen, XmlWriteMode.WriteSchema)
                         Using Ventana As Form1 = AbrirVentana(Receptora)
                             ' Button4 recovers, on the D01 side, what was transferred to it.
                             Ventana.Button4.PerformClick()
                         End Using
                         Assert.Empty(Vistos.De(Of FrmMsgBox)())
                     End Using
                 End Sub)
        End Using
        ' The recovered article lands in Tmp_MobEquipo. It is tagged with the transfer key rather
        ' than ALT-D2, and it carries the custody data added to the store above.
        Dim Articulo As DataRow = Fila(Receptora, "SELECT Id_Cedula, Marca, Cve_Empleado, Fecha_Resguardo FROM Tmp_MobEquipo WHERE Id_Inventario = 'INV-X1'")
        Assert.Equal("TRA-D2", Articulo("Id_Cedula"))
        Assert.Equal("Apple", Articulo("Marca"))
        Assert.Equal(12, CInt(Articulo("Cve_Empleado")))
        Assert.Equal(#6/1/2026#, Articulo("Fecha_Resguardo"))
        ' The software and hardware rows arrive too. Each is the only row of its Tmp_ table, so
        ' Fila reads it directly.
        Assert.Equal("Diseño", Fila(Receptora, "SELECT NombreProducto FROM Tmp_Software")("NombreProducto"))
        Assert.Equal("32 GB", Fila(Receptora, "SELECT Memoria FROM Tmp_Hardware")("Memoria"))
    End Sub

    <Fact>
    Public Sub SinUsuarioNoSeEnviaNada()
        Dim Base As String = CrearBase(DatosBase)
        Using Central As New Servidor
            EnUI(Sub()
                     ' With no responder, the login prompt is closed unanswered.
                     Using Ventana As Form1 = AbrirVentana(Base), Vistos As New Dialogos()
                         Operar(Ventana, Ventana.mnuPorEnviar, Ventana.Button1, "ALT-1")
                         ' Only the login prompt appears. Closing it stops the send without an
                         ' error box.
                         Assert.Single(Vistos.De(Of loginForm)())
                         Assert.Empty(Vistos.De(Of FrmMsgBox)())
                     End Using
                 End Sub)
            ' Nothing reached the server, and ALT-1 stays S locally.
            Assert.Empty(Central.Cedulas("Tbl_CedulaAlta"))
        End Using
        Assert.Equal("S", Fila(Base, "SELECT Status FROM Tbl_CedulaAlta WHERE Id_Cedula = 'ALT-1'")("Status"))
    End Sub

    <Fact>
    Public Sub UnFalloDelServicioSeMuestraYNoCambiaLaCedula()
        Dim Base As String = CrearBase(DatosBase)
        Using Central As New Servidor
            ' As in the Eliminar failure test, the unreadable store makes the service fail.
            System.IO.File.WriteAllText(Central.Almacen, "no es XML")
            EnUI(Sub()
                     Using Ventana As Form1 = AbrirVentana(Base), Vistos As New Dialogos(AddressOf Identificarse)
                         Ventana.RbCedulaBajas.PerformClick()
                         Operar(Ventana, Ventana.mnuPorEnviar, Ventana.Button1, "BAJ-1")
                         Dim Mensaje As FrmMsgBox = Vistos.De(Of FrmMsgBox)().Single()
                         ' The title starts with "Error:", and the details hold an "Actor:" line
                         ' as well as the label's text.
                         Assert.StartsWith("Error:", Mensaje.Text)
                         Assert.Contains("Actor:", Mensaje.TxtDetalles.Text)
                         Assert.Contains(Mensaje.lblMessage.Text, Mensaje.TxtDetalles.Text)
                     End Using
                 End Sub)
        End Using
        ' The failed send leaves BAJ-1 at S.
        Assert.Equal("S", Fila(Base, "SELECT Status FROM Tbl_CedulaBaja WHERE Id_Cedula = 'BAJ-1'")("Status"))
    End Sub

End Class
