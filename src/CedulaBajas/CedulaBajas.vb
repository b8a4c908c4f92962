' Client-side SOAP proxies for a remote service that handles cédula write-offs. Each public
' operation packs its arguments into an object array and passes it to the base class's Invoke or
' BeginInvoke under the operation's method name. It then unpacks element 0 of the returned array
' as the result. Two classes expose the same three operations: CedulaBajasWse sends its calls
' through the WebServicesClientProtocol pipeline from Microsoft.Web.Services2, so settings made on
' that base apply to its messages, while CedulaBajas uses the plain SoapHttpClientProtocol. A
' Begin method must be paired with its End method, which is passed the IAsyncResult that Begin
' returned, and the endpoint is the Url set in the constructor unless a caller assigns another.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports Microsoft.Web.Services2

Namespace CedulaBajas
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these members. The binding namespace given
    ''' here is the same one that every SoapDocumentMethod attribute below uses for both request and
    ''' response, so changing it in one place and not the others leaves mismatched messages.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CedulaBajasSoap", [Namespace]:="http://tempuri.org/MobiliarioServices/Bajas")>  _
    Public Class CedulaBajasWse
        Inherits Microsoft.Web.Services2.WebServicesClientProtocol
        
        Public Sub New()
            MyBase.New
            ' Every new instance starts at this endpoint. Assigning Url after construction
            ' redirects only that instance.
            Me.Url = "http://inventario.example/mobiliarioservices/cedulabaja.asmx"
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/Bajas/BajaCedula", RequestNamespace:="http://tempuri.org/MobiliarioServices/Bajas", ResponseNamespace:="http://tempuri.org/MobiliarioServices/Bajas", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BajaCedula(ByVal dstCedula As System.Data.DataSet) As System.Data.DataSet
            ' The string given to Invoke must equal this method's own name, because the base class
            ' finds the method by that name to read its SoapDocumentMethod attribute; renaming one
            ' without the other breaks the call. With wrapped literal style, the parameter name
            ' dstCedula becomes the request element name, so renaming the parameter changes the
            ' message that is sent.
            Dim results() As Object = Me.Invoke("BajaCedula", New Object() {dstCedula})
            ' No parameter is ByRef, so the returned array carries only the return value, at index
            ' 0. A SOAP fault surfaces as an exception from Invoke before this line, and a Nothing
            ' element passes through CType as Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Function BeginBajaCedula(ByVal dstCedula As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Passing the name "BajaCedula" makes the asynchronous call use the same attribute
            ' metadata as the synchronous one. The call returns at once, the callback runs when
            ' the response has arrived, and asyncState is handed back through the IAsyncResult.
            Return Me.BeginInvoke("BajaCedula", New Object() {dstCedula}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndBajaCedula(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' EndInvoke waits if the call has not finished and rethrows any fault or transport
            ' error raised during it, so failures of BeginBajaCedula appear here rather than at
            ' Begin.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/Bajas/EstadoCedula", RequestNamespace:="http://tempuri.org/MobiliarioServices/Bajas", ResponseNamespace:="http://tempuri.org/MobiliarioServices/Bajas", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstadoCedula(ByVal CveCedula As String) As System.Data.DataSet
            ' The single string is sent as an element named CveCedula, and, as in BajaCedula, the
            ' name passed to Invoke has to stay identical to the method name.
            Dim results() As Object = Me.Invoke("EstadoCedula", New Object() {CveCedula})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Function BeginEstadoCedula(ByVal CveCedula As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EstadoCedula", New Object() {CveCedula}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndEstadoCedula(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/Bajas/EliminarCedula", RequestNamespace:="http://tempuri.org/MobiliarioServices/Bajas", ResponseNamespace:="http://tempuri.org/MobiliarioServices/Bajas", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EliminarCedula(ByVal Id_Cedula As String) As Object
            ' Unlike the other two operations, the result is returned as Object with no cast. The
            ' caller gets whatever was deserialized from the response and must check its type
            ' itself.
            Dim results() As Object = Me.Invoke("EliminarCedula", New Object() {Id_Cedula})
            Return results(0)
        End Function
        
        '''<remarks/>
        Public Function BeginEliminarCedula(ByVal Id_Cedula As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the same operation name as EliminarCedula, so both paths share one SOAP action
            ' and element layout.
            Return Me.BeginInvoke("EliminarCedula", New Object() {Id_Cedula}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndEliminarCedula(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returned uncast for the same reason as the synchronous EliminarCedula.
            Return results(0)
        End Function
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CedulaBajasSoap", [Namespace]:="http://tempuri.org/MobiliarioServices/Bajas")>  _
    Public Class CedulaBajas
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' CedulaBajas has the same operations, attributes and endpoint as CedulaBajasWse. It
        ''' derives from SoapHttpClientProtocol instead, so nothing from the Microsoft.Web.Services2
        ''' pipeline touches its calls.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = "http://inventario.example/mobiliarioservices/cedulabaja.asmx"
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/Bajas/BajaCedula", RequestNamespace:="http://tempuri.org/MobiliarioServices/Bajas", ResponseNamespace:="http://tempuri.org/MobiliarioServices/Bajas", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BajaCedula(ByVal dstCedula As System.Data.DataSet) As System.Data.DataSet
            ' The CType throws InvalidCastException if element 0 is neither Nothing nor a DataSet.
            ' Option Strict Off does not turn this run-time check off.
            Dim results() As Object = Me.Invoke("BajaCedula", New Object() {dstCedula})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Function BeginBajaCedula(ByVal dstCedula As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The IAsyncResult returned here must later go to EndBajaCedula on this same instance.
            Return Me.BeginInvoke("BajaCedula", New Object() {dstCedula}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndBajaCedula(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/Bajas/EstadoCedula", RequestNamespace:="http://tempuri.org/MobiliarioServices/Bajas", ResponseNamespace:="http://tempuri.org/MobiliarioServices/Bajas", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstadoCedula(ByVal CveCedula As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("EstadoCedula", New Object() {CveCedula})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Function BeginEstadoCedula(ByVal CveCedula As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The state object travels unchanged to the callback through IAsyncResult.AsyncState.
            Return Me.BeginInvoke("EstadoCedula", New Object() {CveCedula}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndEstadoCedula(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' Blocks the calling thread until the EstadoCedula response arrives, if it has not
            ' arrived already.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/Bajas/EliminarCedula", RequestNamespace:="http://tempuri.org/MobiliarioServices/Bajas", ResponseNamespace:="http://tempuri.org/MobiliarioServices/Bajas", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EliminarCedula(ByVal Id_Cedula As String) As Object
            Dim results() As Object = Me.Invoke("EliminarCedula", New Object() {Id_Cedula})
            Return results(0)
        End Function
        
        '''<remarks/>
        Public Function BeginEliminarCedula(ByVal Id_Cedula As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EliminarCedula", New Object() {Id_Cedula}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndEliminarCedula(ByVal asyncResult As System.IAsyncResult) As Object
            ' Any error from the asynchronous EliminarCedula call is raised here as an exception.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return results(0)
        End Function
    End Class
    
End Namespace
