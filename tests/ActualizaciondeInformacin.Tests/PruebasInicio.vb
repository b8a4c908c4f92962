Option Strict Off
Option Explicit On
''' <summary>
''' El arranque de la ventana (trabajo 1) y los errores que muestra (trabajo 17).
''' </summary>
Public Class PruebasInicio

    <Fact>
    Public Sub AlIniciarListaLasCedulasDeAltasDelPrimerEjercicio()
        ' DatosBase holds six altas: ALT-1 to ALT-5 in 2026 and ALT-9 in 2027.
        Dim Base As String = CrearBase(DatosBase)
        EnUI(Sub()
                 Using Ventana As Form1 = AbrirVentana(Base)
                     ' The year combo starts on 2026. The list then shows every 2026 alta whatever
                     ' its Status (S, R, P and X), and never ALT-9.
                     Assert.Equal("2026", Ventana.CmbYearEjercicio.Text)
                     Assert.Equal({"ALT-1", "ALT-2", "ALT-3", "ALT-4", "ALT-5"}, Claves(Ventana))
                     ' Items(2) is ALT-3, and its subitem 2 carries the Observaciones text.
                     Assert.Equal("alta tres", Ventana.ListView1.Items(2).SubItems(2).Text)
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub UnaBaseQueNoSePuedeLeerSeAvisaYLaVentanaAbre()
        EnUI(Sub()
                 ' A Dialogos without a responder only records and closes the error box, so the
                 ' missing file must neither block nor close the window.
                 Using Vistos As New Dialogos(),
                       Ventana As Form1 = AbrirVentana(System.IO.Path.Combine(System.IO.Path.GetTempPath(), "no-existe.mdb"))
                     Assert.True(Ventana.Visible)
                     Assert.Equal(1, Vistos.De(Of FrmMsgBox)().Count)
                     Assert.Equal(0, Ventana.ListView1.Items.Count)
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub UnaLlamadaFallidaMuestraLaPrimeraLineaYElDetalle()
        Dim Base As String = CrearBase(DatosBase)
        ' Nothing listens on a port that PuertoLibre has just released, so the call through this
        ' proxy fails with a WebException.
        UsarProxy("127.0.0.1", PuertoLibre())
        EnUI(Sub()
                 Using Ventana As Form1 = AbrirVentana(Base),
                       Vistos As New Dialogos(AddressOf Identificarse)
                     Ventana.mnuPorEnviar.PerformClick()
                     Marcar(Ventana, "ALT-1")
                     Ventana.Button1.PerformClick()
                     Dim Mensaje As FrmMsgBox = Vistos.De(Of FrmMsgBox)().Single()
                     Assert.NotEqual("", Mensaje.lblMessage.Text)
                     ' The label keeps a single line of the error, and the details repeat it next
                     ' to the exception type.
                     Assert.DoesNotContain(vbLf, Mensaje.lblMessage.Text)
                     Assert.Contains(Mensaje.lblMessage.Text, Mensaje.TxtDetalles.Text)
                     Assert.Contains("WebException", Mensaje.TxtDetalles.Text)
                     ' The failed send leaves ALT-1 in the pending view beside ALT-2.
                     Assert.Equal({"ALT-1", "ALT-2"}, Claves(Ventana))
                 End Using
             End Sub)
    End Sub

End Class
