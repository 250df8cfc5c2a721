' Declares the WCF service contract a client uses to call a remote service with eleven operations,
' each taking one request object and returning one response object. Every operation appears twice:
' once as a blocking method and once as an Async method returning a Task. Both members of a pair
' carry the same Action and ReplyAction, so they send the same SOAP message and the service sees
' one operation. The Action strings, not the method names, decide which operation the service
' runs. The ConfigurationName ties this contract to endpoint settings.
Option Strict On
Option Explicit On

Imports System
Imports System.CodeDom.Compiler

Namespace BackupStudioService2Reference
    
    ''' <summary>
    ''' ConfigurationName is the key by which endpoint entries in application configuration find
    ''' this contract, so it must stay equal to the name those entries use even if the namespace or
    ''' interface is renamed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="BackupStudioService2Reference.IArchivosService")>  _
    Public Interface IArchivosService
        
        ''' <summary>
        ''' The Action goes out with the SOAP request and is what the service dispatches on, and
        ''' ReplyAction marks the reply the client accepts. Both must match the service's own
        ''' contract exactly or the call fails.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/ObtenerArchivos", ReplyAction:="http://tempuri.org/IArchivosService/ObtenerArchivosResponse")>  _
        Function ObtenerArchivos(ByVal solicitud As ObtenerArchivosSolicitud) As ObtenerArchivosRespuesta
        
        ''' <summary>
        ''' Sharing the Action with the blocking method makes this the same operation called without
        ''' blocking. The Task completes with the response, and a fault or communication error
        ''' surfaces when the Task is awaited rather than at the call.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/ObtenerArchivos", ReplyAction:="http://tempuri.org/IArchivosService/ObtenerArchivosResponse")>  _
        Function ObtenerArchivosAsync(ByVal solicitud As ObtenerArchivosSolicitud) As System.Threading.Tasks.Task(Of ObtenerArchivosRespuesta)
        
        ''' <summary>
        ''' Because the operation takes a single request object, new inputs can be added as members
        ''' of that class without changing this signature or its Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/GuardarArchivo", ReplyAction:="http://tempuri.org/IArchivosService/GuardarArchivoResponse")>  _
        Function GuardarArchivo(ByVal solicitud As GuardarArchivoSolicitud) As GuardarArchivoRespuesta
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/GuardarArchivo", ReplyAction:="http://tempuri.org/IArchivosService/GuardarArchivoResponse")>  _
        Function GuardarArchivoAsync(ByVal solicitud As GuardarArchivoSolicitud) As System.Threading.Tasks.Task(Of GuardarArchivoRespuesta)
        
        ''' <summary>
        ''' BorrarArchivo still returns a response object, so the call is request-reply. The caller
        ''' blocks until the service answers, and a service fault reaches the caller as an
        ''' exception.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/BorrarArchivo", ReplyAction:="http://tempuri.org/IArchivosService/BorrarArchivoResponse")>  _
        Function BorrarArchivo(ByVal solicitud As BorrarArchivoSolicitud) As BorrarArchivoRespuesta
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/BorrarArchivo", ReplyAction:="http://tempuri.org/IArchivosService/BorrarArchivoResponse")>  _
        Function BorrarArchivoAsync(ByVal solicitud As BorrarArchivoSolicitud) As System.Threading.Tasks.Task(Of BorrarArchivoRespuesta)
        
        ''' <summary>
        ''' Action strings follow the member names letter for letter, plural CambioBDs here and
        ''' singular CambioBD in the next pair. Renaming a method without updating its Action, or
        ''' the reverse, breaks dispatch on the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/ObtenerCambioBDs", ReplyAction:="http://tempuri.org/IArchivosService/ObtenerCambioBDsResponse")>  _
        Function ObtenerCambioBDs(ByVal solicitud As ObtenerCambioBDsSolicitud) As ObtenerCambioBDsRespuesta
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/ObtenerCambioBDs", ReplyAction:="http://tempuri.org/IArchivosService/ObtenerCambioBDsResponse")>  _
        Function ObtenerCambioBDsAsync(ByVal solicitud As ObtenerCambioBDsSolicitud) As System.Threading.Tasks.Task(Of ObtenerCambioBDsRespuesta)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/GuardarCambioBD", ReplyAction:="http://tempuri.org/IArchivosService/GuardarCambioBDResponse")>  _
        Function GuardarCambioBD(ByVal solicitud As GuardarCambioBDSolicitud) As GuardarCambioBDRespuesta
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/GuardarCambioBD", ReplyAction:="http://tempuri.org/IArchivosService/GuardarCambioBDResponse")>  _
        Function GuardarCambioBDAsync(ByVal solicitud As GuardarCambioBDSolicitud) As System.Threading.Tasks.Task(Of GuardarCambioBDRespuesta)
        
        ''' <summary>
        ''' Each Obtener and Guardar pair, such as this one and GuardarPaqueteDescarga below, uses
        ''' separate request and response classes, so a change to one class does not alter the other
        ''' operation's messages.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/ObtenerPaqueteDescargas", ReplyAction:="http://tempuri.org/IArchivosService/ObtenerPaqueteDescargasResponse")>  _
        Function ObtenerPaqueteDescargas(ByVal solicitud As ObtenerPaqueteDescargasSolicitud) As ObtenerPaqueteDescargasRespuesta
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/ObtenerPaqueteDescargas", ReplyAction:="http://tempuri.org/IArchivosService/ObtenerPaqueteDescargasResponse")>  _
        Function ObtenerPaqueteDescargasAsync(ByVal solicitud As ObtenerPaqueteDescargasSolicitud) As System.Threading.Tasks.Task(Of ObtenerPaqueteDescargasRespuesta)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/GuardarPaqueteDescarga", ReplyAction:="http://tempuri.org/IArchivosService/GuardarPaqueteDescargaResponse")>  _
        Function GuardarPaqueteDescarga(ByVal solicitud As GuardarPaqueteDescargaSolicitud) As GuardarPaqueteDescargaRespuesta
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/GuardarPaqueteDescarga", ReplyAction:="http://tempuri.org/IArchivosService/GuardarPaqueteDescargaResponse")>  _
        Function GuardarPaqueteDescargaAsync(ByVal solicitud As GuardarPaqueteDescargaSolicitud) As System.Threading.Tasks.Task(Of GuardarPaqueteDescargaRespuesta)
        
        ''' <summary>
        ''' ObtenerPaqueteDescargaArchivos and ObtenerPaqueteDescargas differ only in their suffix,
        ''' and their Action strings differ the same way. Calling the wrong one sends a different
        ''' message type, not a variant of the same one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/ObtenerPaqueteDescargaArchivos", ReplyAction:="http://tempuri.org/IArchivosService/ObtenerPaqueteDescargaArchivosResponse")>  _
        Function ObtenerPaqueteDescargaArchivos(ByVal solicitud As ObtenerPaqueteDescargaArchivosSolicitud) As ObtenerPaqueteDescargaArchivosRespuesta
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/ObtenerPaqueteDescargaArchivos", ReplyAction:="http://tempuri.org/IArchivosService/ObtenerPaqueteDescargaArchivosResponse")>  _
        Function ObtenerPaqueteDescargaArchivosAsync(ByVal solicitud As ObtenerPaqueteDescargaArchivosSolicitud) As System.Threading.Tasks.Task(Of ObtenerPaqueteDescargaArchivosRespuesta)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/GuardarPaqueteDescargaArchivo", ReplyAction:="http://tempuri.org/IArchivosService/GuardarPaqueteDescargaArchivoResponse")>  _
        Function GuardarPaqueteDescargaArchivo(ByVal solicitud As GuardarPaqueteDescargaArchivoSolicitud) As GuardarPaqueteDescargaArchivoRespuesta
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/GuardarPaqueteDescargaArchivo", ReplyAction:="http://tempuri.org/IArchivosService/GuardarPaqueteDescargaArchivoResponse")>  _
        Function GuardarPaqueteDescargaArchivoAsync(ByVal solicitud As GuardarPaqueteDescargaArchivoSolicitud) As System.Threading.Tasks.Task(Of GuardarPaqueteDescargaArchivoRespuesta)
        
        ''' <summary>
        ''' Request and response objects are serialized whole into one message, so everything they
        ''' carry counts against the receiving binding's message size quota. A reply larger than the
        ''' client binding allows is rejected rather than truncated.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/ObtenerParteArchivos", ReplyAction:="http://tempuri.org/IArchivosService/ObtenerParteArchivosResponse")>  _
        Function ObtenerParteArchivos(ByVal solicitud As ObtenerParteArchivosSolicitud) As ObtenerParteArchivosRespuesta
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/ObtenerParteArchivos", ReplyAction:="http://tempuri.org/IArchivosService/ObtenerParteArchivosResponse")>  _
        Function ObtenerParteArchivosAsync(ByVal solicitud As ObtenerParteArchivosSolicitud) As System.Threading.Tasks.Task(Of ObtenerParteArchivosRespuesta)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/GuardarParteArchivo", ReplyAction:="http://tempuri.org/IArchivosService/GuardarParteArchivoResponse")>  _
        Function GuardarParteArchivo(ByVal solicitud As GuardarParteArchivoSolicitud) As GuardarParteArchivoRespuesta
        
        ''' <summary>
        ''' As with every Async member here, the service needs no separate asynchronous
        ''' implementation, since the Action is identical to GuardarParteArchivo above.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IArchivosService/GuardarParteArchivo", ReplyAction:="http://tempuri.org/IArchivosService/GuardarParteArchivoResponse")>  _
        Function GuardarParteArchivoAsync(ByVal solicitud As GuardarParteArchivoSolicitud) As System.Threading.Tasks.Task(Of GuardarParteArchivoRespuesta)
    End Interface
End Namespace
