' Two client proxies for one SOAP service that accepts and returns DataSet payloads. They expose
' the same five operations and point at the same endpoint. CedulaAltasWse derives from the WSE 2
' client protocol, which adds that library's SOAP message context and filter pipeline to each
' call. CedulaAltas uses the plain ASP.NET SOAP client. Each operation comes in three forms: a
' blocking call, and a Begin/End pair in which Begin starts the request and End, given the same
' IAsyncResult, returns the DataSet or raises the call's failure.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports Microsoft.Web.Services2

Namespace CedulaAltas

    ''' <summary>
    ''' The binding name and namespace tie this class to the service's WSDL binding; the second
    ''' class declares the identical binding, so the two proxies are interchangeable apart from
    ''' their base class.
    ''' </summary>
    <System.Web.Services.WebServiceBindingAttribute(Name:="CedulaAltasSoap", [Namespace]:="http://tempuri.org/MobiliarioServices/Service1")>  _
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CedulaAltasWse
        Inherits Microsoft.Web.Services2.WebServicesClientProtocol

        ''' <summary>
        ''' MyBase.New must run first so the base protocol is initialised before Url is assigned;
        ''' callers may still replace Url afterwards to target another host.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Default endpoint baked into the proxy; every call goes here unless Url is
            ' overwritten on the instance.
            Me.Url = "http://www.service.example/mobiliarioservices/cedulaalta.asmx"
        End Sub

        ''' <summary>
        ''' The action URI is sent as the SOAPAction header and must match the server's; Literal
        ''' plus Wrapped means the arguments travel inside one element named after the operation,
        ''' with child elements taken from the parameter names, so renaming Licencia or dstCedula
        ''' changes the message the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/Service1/AltasMobiliario", RequestNamespace:="http://tempuri.org/MobiliarioServices/Service1", ResponseNamespace:="http://tempuri.org/MobiliarioServices/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AltasMobiliario(ByVal Licencia As String, ByVal dstCedula As System.Data.DataSet) As System.Data.DataSet
            ' Invoke locates this method by the name string and reads its SOAP attribute, so the
            ' string must equal the method's own name; a SOAP fault from the server surfaces here
            ' as a SoapException and nothing is returned.
            Dim results() As Object = Me.Invoke("AltasMobiliario", New Object() {Licencia, dstCedula})
            ' Slot 0 holds the operation's return value; the cast fails if the response
            ' deserialises to something other than a DataSet, and an empty result element yields
            ' Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Returns at once; the request runs in the background, callback is invoked on completion,
        ''' and asyncState is handed back through the IAsyncResult's AsyncState.
        ''' </summary>
        Public Function BeginAltasMobiliario(ByVal Licencia As String, ByVal dstCedula As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The name passed here resolves to the synchronous AltasMobiliario above, whose
            ' attribute drives serialisation, so the Begin/End pair must stay matched to that
            ' method.
            Return Me.BeginInvoke("AltasMobiliario", New Object() {Licencia, dstCedula}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Blocks until the request started by BeginAltasMobiliario finishes; any exception raised
        ''' during the call is rethrown here rather than in the callback.
        ''' </summary>
        Public Function EndAltasMobiliario(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' Must receive the exact IAsyncResult returned by the matching Begin call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Same message shape as AltasMobiliario (license string plus DataSet in, DataSet out),
        ''' differing only in the action and wrapper element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/Service1/BajasCedulas", RequestNamespace:="http://tempuri.org/MobiliarioServices/Service1", ResponseNamespace:="http://tempuri.org/MobiliarioServices/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BajasCedulas(ByVal Licencia As String, ByVal dstCedula As System.Data.DataSet) As System.Data.DataSet
            ' Argument order in the array must follow the method's parameter order, because each
            ' value is paired with the parameter at that position when serialised.
            Dim results() As Object = Me.Invoke("BajasCedulas", New Object() {Licencia, dstCedula})
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Function BeginBajasCedulas(ByVal Licencia As String, ByVal dstCedula As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("BajasCedulas", New Object() {Licencia, dstCedula}, callback, asyncState)
        End Function

        Public Function EndBajasCedulas(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Shares the license-and-DataSet request shape; only the action and the wrapper element
        ''' name distinguish it on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/Service1/ProcesoAltaCedula", RequestNamespace:="http://tempuri.org/MobiliarioServices/Service1", ResponseNamespace:="http://tempuri.org/MobiliarioServices/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProcesoAltaCedula(ByVal Licencia As String, ByVal dstCedula As System.Data.DataSet) As System.Data.DataSet
            ' As in the other operations, the string has to stay identical to the method name for
            ' Invoke to find the attribute.
            Dim results() As Object = Me.Invoke("ProcesoAltaCedula", New Object() {Licencia, dstCedula})
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Function BeginProcesoAltaCedula(ByVal Licencia As String, ByVal dstCedula As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ProcesoAltaCedula", New Object() {Licencia, dstCedula}, callback, asyncState)
        End Function

        Public Function EndProcesoAltaCedula(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' The only operation that takes a single string key and no DataSet, so its request carries
        ''' one child element, named CveCedula.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/Service1/EstadoCedula", RequestNamespace:="http://tempuri.org/MobiliarioServices/Service1", ResponseNamespace:="http://tempuri.org/MobiliarioServices/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstadoCedula(ByVal CveCedula As String) As System.Data.DataSet
            ' A one-element array, because the method declares one parameter.
            Dim results() As Object = Me.Invoke("EstadoCedula", New Object() {CveCedula})
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Async variant of the single-key lookup; the key is captured into the argument array when
        ''' the call starts.
        ''' </summary>
        Public Function BeginEstadoCedula(ByVal CveCedula As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EstadoCedula", New Object() {CveCedula}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Yields the DataSet from the lookup, or rethrows whatever failed during it.
        ''' </summary>
        Public Function EndEstadoCedula(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Same request shape as the other DataSet operations; the response DataSet is whatever the
        ''' server sends back and is not merged into dstCedula.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/Service1/EliminarCedulaAlta", RequestNamespace:="http://tempuri.org/MobiliarioServices/Service1", ResponseNamespace:="http://tempuri.org/MobiliarioServices/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EliminarCedulaAlta(ByVal Licencia As String, ByVal dstCedula As System.Data.DataSet) As System.Data.DataSet
            ' The DataSet is serialised by value into the request, so changes the server makes
            ' reach the caller only through the returned DataSet.
            Dim results() As Object = Me.Invoke("EliminarCedulaAlta", New Object() {Licencia, dstCedula})
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Function BeginEliminarCedulaAlta(ByVal Licencia As String, ByVal dstCedula As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EliminarCedulaAlta", New Object() {Licencia, dstCedula}, callback, asyncState)
        End Function

        Public Function EndEliminarCedulaAlta(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
    End Class

    ''' <summary>
    ''' Plain SOAP proxy without the WSE pipeline; DebuggerStepThrough makes the debugger step over
    ''' these wrappers, and the designer category keeps the class opening in code view.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CedulaAltasSoap", [Namespace]:="http://tempuri.org/MobiliarioServices/Service1"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CedulaAltas
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Same default endpoint as the WSE proxy; the two classes keep no shared state, so each
        ''' instance carries its own Url.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = "http://www.service.example/mobiliarioservices/cedulaalta.asmx"
        End Sub

        ''' <summary>
        ''' Attribute values must stay identical to those in CedulaAltasWse for both proxies to send
        ''' the same messages.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/Service1/AltasMobiliario", RequestNamespace:="http://tempuri.org/MobiliarioServices/Service1", ResponseNamespace:="http://tempuri.org/MobiliarioServices/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AltasMobiliario(ByVal Licencia As String, ByVal dstCedula As System.Data.DataSet) As System.Data.DataSet
            ' Invoke here goes through SoapHttpClientProtocol, which sends the request without the
            ' WSE message context.
            Dim results() As Object = Me.Invoke("AltasMobiliario", New Object() {Licencia, dstCedula})
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Starts the call without blocking; EndAltasMobiliario must later be called with the
        ''' returned IAsyncResult to collect the result.
        ''' </summary>
        Public Function BeginAltasMobiliario(ByVal Licencia As String, ByVal dstCedula As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AltasMobiliario", New Object() {Licencia, dstCedula}, callback, asyncState)
        End Function

        Public Function EndAltasMobiliario(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Wrapper element and action name for the BajasCedulas operation; parameter names again
        ''' become element names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/Service1/BajasCedulas", RequestNamespace:="http://tempuri.org/MobiliarioServices/Service1", ResponseNamespace:="http://tempuri.org/MobiliarioServices/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BajasCedulas(ByVal Licencia As String, ByVal dstCedula As System.Data.DataSet) As System.Data.DataSet
            ' Blocking call; the server's DataSet reply is deserialised before this returns.
            Dim results() As Object = Me.Invoke("BajasCedulas", New Object() {Licencia, dstCedula})
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Function BeginBajasCedulas(ByVal Licencia As String, ByVal dstCedula As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("BajasCedulas", New Object() {Licencia, dstCedula}, callback, asyncState)
        End Function

        Public Function EndBajasCedulas(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Wrapper element and action name for the ProcesoAltaCedula operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/Service1/ProcesoAltaCedula", RequestNamespace:="http://tempuri.org/MobiliarioServices/Service1", ResponseNamespace:="http://tempuri.org/MobiliarioServices/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProcesoAltaCedula(ByVal Licencia As String, ByVal dstCedula As System.Data.DataSet) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("ProcesoAltaCedula", New Object() {Licencia, dstCedula})
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' The returned IAsyncResult is the only handle for collecting the result later, so the
        ''' caller must keep it.
        ''' </summary>
        Public Function BeginProcesoAltaCedula(ByVal Licencia As String, ByVal dstCedula As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ProcesoAltaCedula", New Object() {Licencia, dstCedula}, callback, asyncState)
        End Function

        Public Function EndProcesoAltaCedula(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Single-key lookup; CveCedula is sent as the sole child element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/Service1/EstadoCedula", RequestNamespace:="http://tempuri.org/MobiliarioServices/Service1", ResponseNamespace:="http://tempuri.org/MobiliarioServices/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstadoCedula(ByVal CveCedula As String) As System.Data.DataSet
            ' A Nothing key is still serialised; how the server treats it decides the reply.
            Dim results() As Object = Me.Invoke("EstadoCedula", New Object() {CveCedula})
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Function BeginEstadoCedula(ByVal CveCedula As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EstadoCedula", New Object() {CveCedula}, callback, asyncState)
        End Function

        Public Function EndEstadoCedula(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Last of the DataSet operations, identical in shape to AltasMobiliario.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/Service1/EliminarCedulaAlta", RequestNamespace:="http://tempuri.org/MobiliarioServices/Service1", ResponseNamespace:="http://tempuri.org/MobiliarioServices/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EliminarCedulaAlta(ByVal Licencia As String, ByVal dstCedula As System.Data.DataSet) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("EliminarCedulaAlta", New Object() {Licencia, dstCedula})
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Function BeginEliminarCedulaAlta(ByVal Licencia As String, ByVal dstCedula As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EliminarCedulaAlta", New Object() {Licencia, dstCedula}, callback, asyncState)
        End Function

        ''' <summary>
        ''' Completes BeginEliminarCedulaAlta; calling it with an IAsyncResult from another proxy
        ''' instance or another operation is not supported by the base protocol.
        ''' </summary>
        Public Function EndEliminarCedulaAlta(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
    End Class
End Namespace
