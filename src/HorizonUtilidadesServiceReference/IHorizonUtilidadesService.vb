' Declares the WCF service contract for a second remote service with seven operations, each paired
' as a blocking member and an Async member that share one Action and ReplyAction. These operations
' take no request object; instead they take no arguments, one Integer or one String. They return
' arrays, a single object, a String or nothing, so adding an input would change the operation
' signature itself. ConfigurationName links the contract to endpoint configuration, and the Action
' strings decide which operation the service runs.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler

Namespace HorizonUtilidadesServiceReference
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="HorizonUtilidadesServiceReference.IHorizonUtilidadesService")>  _
    Public Interface IHorizonUtilidadesService
        
        ''' <summary>
        ''' Array results are deserialized from the reply as the service sent them, which can be an
        ''' empty array, so callers should check the length before indexing.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IHorizonUtilidadesService/DescargarTiposDocumentos", ReplyAction:="http://tempuri.org/IHorizonUtilidadesService/DescargarTiposDocumentosResponse")>  _
        Function DescargarTiposDocumentos() As RRHHTipoDocumento()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IHorizonUtilidadesService/DescargarTiposDocumentos", ReplyAction:="http://tempuri.org/IHorizonUtilidadesService/DescargarTiposDocumentosResponse")>  _
        Function DescargarTiposDocumentosAsync() As System.Threading.Tasks.Task(Of RRHHTipoDocumento())
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IHorizonUtilidadesService/DescargarContribuyenteRUCs", ReplyAction:="http://tempuri.org/IHorizonUtilidadesService/DescargarContribuyenteRUCsResponse")>  _
        Function DescargarContribuyenteRUCs() As ContribuyenteRUC()
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IHorizonUtilidadesService/DescargarContribuyenteRUCs", ReplyAction:="http://tempuri.org/IHorizonUtilidadesService/DescargarContribuyenteRUCsResponse")>  _
        Function DescargarContribuyenteRUCsAsync() As System.Threading.Tasks.Task(Of ContribuyenteRUC())
        
        ''' <summary>
        ''' pRUC is an Integer, so only values from -2,147,483,648 to 2,147,483,647 can be sent. A
        ''' larger number such as 20,000,000,000 cannot be passed through this operation at all.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IHorizonUtilidadesService/ObtenerContribuyenteRUC", ReplyAction:="http://tempuri.org/IHorizonUtilidadesService/ObtenerContribuyenteRUCResponse")>  _
        Function ObtenerContribuyenteRUC(ByVal pRUC As Integer) As ContribuyenteRUC
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IHorizonUtilidadesService/ObtenerContribuyenteRUC", ReplyAction:="http://tempuri.org/IHorizonUtilidadesService/ObtenerContribuyenteRUCResponse")>  _
        Function ObtenerContribuyenteRUCAsync(ByVal pRUC As Integer) As System.Threading.Tasks.Task(Of ContribuyenteRUC)
        
        ''' <summary>
        ''' Both link operations take the version as a plain String, and the contract enforces no
        ''' format on it before it is sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IHorizonUtilidadesService/ObtenerLinkPaginaHorizonApp", ReplyAction:="http://tempuri.org/IHorizonUtilidadesService/ObtenerLinkPaginaHorizonAppResponse")>  _
        Function ObtenerLinkPaginaHorizonApp(ByVal pVersion As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IHorizonUtilidadesService/ObtenerLinkPaginaHorizonApp", ReplyAction:="http://tempuri.org/IHorizonUtilidadesService/ObtenerLinkPaginaHorizonAppResponse")>  _
        Function ObtenerLinkPaginaHorizonAppAsync(ByVal pVersion As String) As System.Threading.Tasks.Task(Of String)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IHorizonUtilidadesService/ObtenerLinkDescargaHorizonApp", ReplyAction:="http://tempuri.org/IHorizonUtilidadesService/ObtenerLinkDescargaHorizonAppResponse")>  _
        Function ObtenerLinkDescargaHorizonApp(ByVal pVersion As String) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IHorizonUtilidadesService/ObtenerLinkDescargaHorizonApp", ReplyAction:="http://tempuri.org/IHorizonUtilidadesService/ObtenerLinkDescargaHorizonAppResponse")>  _
        Function ObtenerLinkDescargaHorizonAppAsync(ByVal pVersion As String) As System.Threading.Tasks.Task(Of String)
        
        ''' <summary>
        ''' Test returns nothing but still has a ReplyAction, so it is request-reply rather than
        ''' one-way. The caller waits for the service's empty reply and receives any fault as an
        ''' exception.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IHorizonUtilidadesService/Test", ReplyAction:="http://tempuri.org/IHorizonUtilidadesService/TestResponse")>  _
        Sub Test()
        
        ''' <summary>
        ''' TestAsync returns a non-generic Task because the operation has no result. Awaiting it
        ''' only confirms completion or rethrows the failure.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IHorizonUtilidadesService/Test", ReplyAction:="http://tempuri.org/IHorizonUtilidadesService/TestResponse")>  _
        Function TestAsync() As System.Threading.Tasks.Task
        
        ''' <summary>
        ''' Like the other String results, this value arrives exactly as the service sent it, and
        ''' the contract does no validation on it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IHorizonUtilidadesService/ObtenerDireccionServicioActualizador", ReplyAction:="http://tempuri.org/IHorizonUtilidadesService/ObtenerDireccionServicioActualizadorResponse")>  _
        Function ObtenerDireccionServicioActualizador() As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IHorizonUtilidadesService/ObtenerDireccionServicioActualizador", ReplyAction:="http://tempuri.org/IHorizonUtilidadesService/ObtenerDireccionServicioActualizadorResponse")>  _
        Function ObtenerDireccionServicioActualizadorAsync() As System.Threading.Tasks.Task(Of String)
    End Interface
End Namespace
