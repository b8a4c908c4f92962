' Client-side SOAP proxies for the transfer-cédula web service. Two classes expose the same five
' operations: CedulaTransferenciaWse derives from WebServicesClientProtocol in
' Microsoft.Web.Services2, and CedulaTransferencia derives from the plain SoapHttpClientProtocol.
' Each operation puts its one argument into an object array and calls Invoke or BeginInvoke under
' its own method name. It then returns element 0 of the result array, cast to DataSet for three
' operations and left as Object for the other two. EstadoCedula and EliminarCedula have the same
' names as the write-off proxies' operations but carry this service's own SOAP actions and
' namespace, so the two sets of classes cannot stand in for each other.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports Microsoft.Web.Services2

Namespace CedulaTransferencias
    
    ''' <summary>
    ''' All method attributes in this class use this same namespace for requests and responses.
    ''' Editing it alone, without them, leaves the binding and its messages out of step.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CedulaTransferenciaSoap", [Namespace]:="http://tempuri.org/MobiliarioServices/CedulaTransferencia")>  _
    Public Class CedulaTransferenciaWse
        Inherits Microsoft.Web.Services2.WebServicesClientProtocol
        
        ''' <summary>
        ''' Assigning Url after construction points one instance at a different host; other
        ''' instances keep this default.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' The endpoint text is split with & and a line continuation, and the pieces join into
            ' one constant string. Any edit must keep the pieces contiguous, with no added spaces.
            Me.Url = "http://inventario.example/mobiliarioservices/CedulaTransferencia.as" & _
                "mx"
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/CedulaTransferencia/EnvioTransferencia", RequestNamespace:="http://tempuri.org/MobiliarioServices/CedulaTransferencia", ResponseNamespace:="http://tempuri.org/MobiliarioServices/CedulaTransferencia", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnvioTransferencia(ByVal dstCedula As System.Data.DataSet) As System.Data.DataSet
            ' The whole DataSet is sent as the single wrapped element dstCedula, and a DataSet is
            ' expected back. The name given to Invoke must equal this method's name, or the base
            ' class cannot find the attribute that defines the action.
            Dim results() As Object = Me.Invoke("EnvioTransferencia", New Object() {dstCedula})
            ' There are no ByRef parameters, so the array holds just the return value, at index 0.
            ' A non-DataSet value there makes CType throw, and Nothing stays Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Function BeginEnvioTransferencia(ByVal dstCedula As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sharing the name "EnvioTransferencia" gives the asynchronous call the same action
            ' and element layout. It returns at once, and the callback fires after the response
            ' has been read.
            Return Me.BeginInvoke("EnvioTransferencia", New Object() {dstCedula}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndEnvioTransferencia(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' Must receive the IAsyncResult from BeginEnvioTransferencia on this same instance. It
            ' waits if the call is still running and rethrows any fault or transport error from
            ' it.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/CedulaTransferencia/EstadoCedula", RequestNamespace:="http://tempuri.org/MobiliarioServices/CedulaTransferencia", ResponseNamespace:="http://tempuri.org/MobiliarioServices/CedulaTransferencia", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstadoCedula(ByVal CveCedula As String) As System.Data.DataSet
            ' This call goes to the EstadoCedula action in this service's namespace, not the
            ' write-off service's, even though the name and signature match.
            Dim results() As Object = Me.Invoke("EstadoCedula", New Object() {CveCedula})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Function BeginEstadoCedula(ByVal CveCedula As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The callback and asyncState are passed through to BeginInvoke untouched.
            Return Me.BeginInvoke("EstadoCedula", New Object() {CveCedula}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndEstadoCedula(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' Failures of the asynchronous EstadoCedula call come out here, not at the Begin call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/CedulaTransferencia/EliminarCedula", RequestNamespace:="http://tempuri.org/MobiliarioServices/CedulaTransferencia", ResponseNamespace:="http://tempuri.org/MobiliarioServices/CedulaTransferencia", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EliminarCedula(ByVal Id_Cedula As String) As Object
            ' The argument is sent under the element name Id_Cedula, so renaming the parameter
            ' changes the request.
            Dim results() As Object = Me.Invoke("EliminarCedula", New Object() {Id_Cedula})
            ' The result is returned as Object without a cast, so the caller has to test what kind
            ' of value came back.
            Return results(0)
        End Function
        
        '''<remarks/>
        Public Function BeginEliminarCedula(ByVal Id_Cedula As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Same operation name as the synchronous EliminarCedula, so both build identical
            ' requests.
            Return Me.BeginInvoke("EliminarCedula", New Object() {Id_Cedula}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndEliminarCedula(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Left uncast, matching the synchronous EliminarCedula.
            Return results(0)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/CedulaTransferencia/RecupArtTransfDepRec" & _
            "eptora", RequestNamespace:="http://tempuri.org/MobiliarioServices/CedulaTransferencia", ResponseNamespace:="http://tempuri.org/MobiliarioServices/CedulaTransferencia", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RecupArtTransfDepReceptora(ByVal Depend As String) As System.Data.DataSet
            ' The SoapAction in the attribute above is split over two lines and concatenated into
            ' one value that is sent with the request. A stray space or a lost piece changes that
            ' value. The string Depend is sent as an element named Depend.
            Dim results() As Object = Me.Invoke("RecupArtTransfDepReceptora", New Object() {Depend})
            ' A DataSet is expected back; any other non-Nothing value makes this CType throw
            ' InvalidCastException.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Function BeginRecupArtTransfDepReceptora(ByVal Depend As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Sends the same request as RecupArtTransfDepReceptora, without waiting for the reply.
            Return Me.BeginInvoke("RecupArtTransfDepReceptora", New Object() {Depend}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndRecupArtTransfDepReceptora(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' Waits for the RecupArtTransfDepReceptora reply if it is still pending, then casts
            ' the value at index 0 to DataSet.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/CedulaTransferencia/ActualizarDepReceptora", RequestNamespace:="http://tempuri.org/MobiliarioServices/CedulaTransferencia", ResponseNamespace:="http://tempuri.org/MobiliarioServices/CedulaTransferencia", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizarDepReceptora(ByVal Depend As String) As Object
            ' Takes the same Depend string as RecupArtTransfDepReceptora but calls a separate
            ' action, and returns whatever came back as an uncast Object.
            Dim results() As Object = Me.Invoke("ActualizarDepReceptora", New Object() {Depend})
            Return results(0)
        End Function
        
        '''<remarks/>
        Public Function BeginActualizarDepReceptora(ByVal Depend As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The returned IAsyncResult is the only handle for collecting this result through
            ' EndActualizarDepReceptora.
            Return Me.BeginInvoke("ActualizarDepReceptora", New Object() {Depend}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndActualizarDepReceptora(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Returns element 0 as it is, so a Nothing result reaches the caller unchanged.
            Return results(0)
        End Function
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CedulaTransferenciaSoap", [Namespace]:="http://tempuri.org/MobiliarioServices/CedulaTransferencia")>  _
    Public Class CedulaTransferencia
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' CedulaTransferencia has the same five operations, attributes and default endpoint as
        ''' CedulaTransferenciaWse. Its calls go through plain SoapHttpClientProtocol with nothing
        ''' from the Microsoft.Web.Services2 pipeline.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' The same split constant as in CedulaTransferenciaWse; change both together so the
            ' classes keep calling one endpoint by default.
            Me.Url = "http://inventario.example/mobiliarioservices/CedulaTransferencia.as" & _
                "mx"
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/CedulaTransferencia/EnvioTransferencia", RequestNamespace:="http://tempuri.org/MobiliarioServices/CedulaTransferencia", ResponseNamespace:="http://tempuri.org/MobiliarioServices/CedulaTransferencia", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnvioTransferencia(ByVal dstCedula As System.Data.DataSet) As System.Data.DataSet
            ' The operation name string and the parameter name dstCedula together fix the request,
            ' as in the other class.
            Dim results() As Object = Me.Invoke("EnvioTransferencia", New Object() {dstCedula})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Function BeginEnvioTransferencia(ByVal dstCedula As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EnvioTransferencia", New Object() {dstCedula}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndEnvioTransferencia(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' Any fault from the asynchronous EnvioTransferencia call is rethrown here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/CedulaTransferencia/EstadoCedula", RequestNamespace:="http://tempuri.org/MobiliarioServices/CedulaTransferencia", ResponseNamespace:="http://tempuri.org/MobiliarioServices/CedulaTransferencia", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstadoCedula(ByVal CveCedula As String) As System.Data.DataSet
            ' Routed through this service's EstadoCedula action, not the write-off one.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/CedulaTransferencia/EliminarCedula", RequestNamespace:="http://tempuri.org/MobiliarioServices/CedulaTransferencia", ResponseNamespace:="http://tempuri.org/MobiliarioServices/CedulaTransferencia", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EliminarCedula(ByVal Id_Cedula As String) As Object
            ' Returns the raw result without a cast.
            Dim results() As Object = Me.Invoke("EliminarCedula", New Object() {Id_Cedula})
            Return results(0)
        End Function
        
        '''<remarks/>
        Public Function BeginEliminarCedula(ByVal Id_Cedula As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EliminarCedula", New Object() {Id_Cedula}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndEliminarCedula(ByVal asyncResult As System.IAsyncResult) As Object
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return results(0)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/CedulaTransferencia/RecupArtTransfDepRec" & _
            "eptora", RequestNamespace:="http://tempuri.org/MobiliarioServices/CedulaTransferencia", ResponseNamespace:="http://tempuri.org/MobiliarioServices/CedulaTransferencia", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RecupArtTransfDepReceptora(ByVal Depend As String) As System.Data.DataSet
            ' The joined SoapAction above must still match this operation for the request to carry
            ' the right action value.
            Dim results() As Object = Me.Invoke("RecupArtTransfDepReceptora", New Object() {Depend})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Function BeginRecupArtTransfDepReceptora(ByVal Depend As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Pairs with EndRecupArtTransfDepReceptora on this same instance.
            Return Me.BeginInvoke("RecupArtTransfDepReceptora", New Object() {Depend}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndRecupArtTransfDepReceptora(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MobiliarioServices/CedulaTransferencia/ActualizarDepReceptora", RequestNamespace:="http://tempuri.org/MobiliarioServices/CedulaTransferencia", ResponseNamespace:="http://tempuri.org/MobiliarioServices/CedulaTransferencia", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizarDepReceptora(ByVal Depend As String) As Object
            ' The result is left uncast, unlike the DataSet-returning operations.
            Dim results() As Object = Me.Invoke("ActualizarDepReceptora", New Object() {Depend})
            Return results(0)
        End Function
        
        '''<remarks/>
        Public Function BeginActualizarDepReceptora(ByVal Depend As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ActualizarDepReceptora", New Object() {Depend}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndActualizarDepReceptora(ByVal asyncResult As System.IAsyncResult) As Object
            ' Waits for the reply if needed and rethrows any error from the asynchronous
            ' ActualizarDepReceptora call.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return results(0)
        End Function
    End Class
    
End Namespace
