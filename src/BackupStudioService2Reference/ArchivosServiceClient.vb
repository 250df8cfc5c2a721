' Defines the response messages that a remote file service returns, and the client proxy that
' calls it. Each response class extends RespuestaServicio and adds at most one payload property.
' That property's setter stores a new value and calls RaisePropertyChanged only when a different
' object reference is assigned. ArchivosServiceClient takes a request object, passes it unchanged
' to the channel that ClientBase supplies, and returns the matching response type. Every operation
' therefore follows the same request-in, response-out path, in a blocking form and a
' Task-returning form. Calls share no state beyond the channel that ClientBase holds.
Imports System.Runtime.Serialization

Namespace BackupStudioService2Reference
    
    ''' <summary>
    ''' Reply to GuardarPaqueteDescargaArchivo. The Name and Namespace in DataContractAttribute must
    ''' match what the service writes on the wire. If either differs, DataContractSerializer treats
    ''' the incoming element as unknown and leaves PaqueteDescargaArchivo at Nothing.
    ''' DebuggerStepThroughAttribute makes the debugger step over these members, so set breakpoints
    ''' in the calling code instead.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="GuardarPaqueteDescargaArchivoRespuesta", [Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1"),  _
     System.SerializableAttribute()>  _
    Public Class GuardarPaqueteDescargaArchivoRespuesta
        Inherits DraveTia.BackupStudioService2Reference.RespuestaServicio
        
        ''' <summary>
        ''' Backing field that the property below reads and writes. OptionalFieldAttribute lets
        ''' binary deserialization of data that lacks this field succeed, leaving the field at
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PaqueteDescargaArchivoField As PaqueteDescargaArchivo
        
        ''' <summary>
        ''' DataMemberAttribute on the property means the serializer reads and writes through these
        ''' accessors, so the setter also runs during deserialization.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PaqueteDescargaArchivo() As PaqueteDescargaArchivo
            Get
                Return Me.PaqueteDescargaArchivoField
            End Get
            Set
                ' The comparison is by reference, not by content. Assigning the same instance
                ' again raises no notification, while assigning a different instance with equal
                ' contents still does.
                If (Object.ReferenceEquals(Me.PaqueteDescargaArchivoField, value) <> true) Then
                    Me.PaqueteDescargaArchivoField = value
                    Me.RaisePropertyChanged("PaqueteDescargaArchivo")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply to ObtenerParteArchivos; it carries the returned parts as a List(Of ParteArchivo).
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerParteArchivosRespuesta", [Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1"),  _
     System.SerializableAttribute()>  _
    Public Class ObtenerParteArchivosRespuesta
        Inherits DraveTia.BackupStudioService2Reference.RespuestaServicio
        
        ''' <summary>
        ''' Stays Nothing when the reply omits the element, because DataMember members are optional
        ''' by default. Callers should check for Nothing as well as for an empty list.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ParteArchivosField As System.Collections.Generic.List(Of ParteArchivo)
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ParteArchivos() As System.Collections.Generic.List(Of ParteArchivo)
            Get
                Return Me.ParteArchivosField
            End Get
            Set
                ' Replacing the list raises the notification. Adding or removing items in the
                ' current list does not, because the list reference stays the same.
                If (Object.ReferenceEquals(Me.ParteArchivosField, value) <> true) Then
                    Me.ParteArchivosField = value
                    Me.RaisePropertyChanged("ParteArchivos")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Adds no members, so callers read the outcome of GuardarParteArchivo only from what
    ''' RespuestaServicio carries. The distinct contract name still maps the reply element to its
    ''' own type.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="GuardarParteArchivoRespuesta", [Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1"),  _
     System.SerializableAttribute()>  _
    Public Class GuardarParteArchivoRespuesta
        Inherits DraveTia.BackupStudioService2Reference.RespuestaServicio
    End Class
    
    ''' <summary>
    ''' Reply to ObtenerArchivos; the list of Archivo items is its only addition to
    ''' RespuestaServicio.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerArchivosRespuesta", [Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1"),  _
     System.SerializableAttribute()>  _
    Public Class ObtenerArchivosRespuesta
        Inherits DraveTia.BackupStudioService2Reference.RespuestaServicio
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ArchivosField As System.Collections.Generic.List(Of Archivo)
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Archivos() As System.Collections.Generic.List(Of Archivo)
            Get
                Return Me.ArchivosField
            End Get
            Set
                ' Example: setting Archivos to list A, then to A again, raises one notification.
                ' Setting it afterwards to a new list B holding the same items raises a second.
                If (Object.ReferenceEquals(Me.ArchivosField, value) <> true) Then
                    Me.ArchivosField = value
                    Me.RaisePropertyChanged("Archivos")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Proxy over ClientBase. Channel is the contract proxy that ClientBase opens from the chosen
    ''' endpoint, and each method forwards its argument to the channel call of the same name. After
    ''' a communication error faults the channel, this instance cannot be reused; abort it and
    ''' create a new client.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ArchivosServiceClient
        Inherits System.ServiceModel.ClientBase(Of DraveTia.BackupStudioService2Reference.IArchivosService)
        Implements DraveTia.BackupStudioService2Reference.IArchivosService
        
        ''' <summary>
        ''' Uses the endpoint configured for IArchivosService in the application configuration file.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named endpoint element from configuration, which is needed when several
        ''' endpoints for this contract are configured.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding and behaviors from the named configuration but overrides the address
        ''' with this string, which must parse as an absolute URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client entirely in code, with no lookup in the configuration file.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Blocks the calling thread until the reply arrives or the binding's timeout expires.
        ''' Service faults surface here as exceptions, not as values inside the response.
        ''' </summary>
        Public Function ObtenerArchivos(ByVal solicitud As DraveTia.BackupStudioService2Reference.ObtenerArchivosSolicitud) As DraveTia.BackupStudioService2Reference.ObtenerArchivosRespuesta Implements DraveTia.BackupStudioService2Reference.IArchivosService.ObtenerArchivos
            Return MyBase.Channel.ObtenerArchivos(solicitud)
        End Function
        
        ''' <summary>
        ''' Returns the channel's Task without awaiting it, so transport errors and faults appear
        ''' only when the caller awaits the task.
        ''' </summary>
        Public Function ObtenerArchivosAsync(ByVal solicitud As DraveTia.BackupStudioService2Reference.ObtenerArchivosSolicitud) As System.Threading.Tasks.Task(Of DraveTia.BackupStudioService2Reference.ObtenerArchivosRespuesta) Implements DraveTia.BackupStudioService2Reference.IArchivosService.ObtenerArchivosAsync
            Return MyBase.Channel.ObtenerArchivosAsync(solicitud)
        End Function
        
        ''' <summary>
        ''' The request is sent exactly as given, so every field the service needs must be filled
        ''' before the call.
        ''' </summary>
        Public Function GuardarArchivo(ByVal solicitud As DraveTia.BackupStudioService2Reference.GuardarArchivoSolicitud) As DraveTia.BackupStudioService2Reference.GuardarArchivoRespuesta Implements DraveTia.BackupStudioService2Reference.IArchivosService.GuardarArchivo
            Return MyBase.Channel.GuardarArchivo(solicitud)
        End Function
        
        Public Function GuardarArchivoAsync(ByVal solicitud As DraveTia.BackupStudioService2Reference.GuardarArchivoSolicitud) As System.Threading.Tasks.Task(Of DraveTia.BackupStudioService2Reference.GuardarArchivoRespuesta) Implements DraveTia.BackupStudioService2Reference.IArchivosService.GuardarArchivoAsync
            Return MyBase.Channel.GuardarArchivoAsync(solicitud)
        End Function
        
        ''' <summary>
        ''' Same forwarding pattern as GuardarArchivo. Nothing on the client side checks the request
        ''' for Nothing before it reaches the channel.
        ''' </summary>
        Public Function BorrarArchivo(ByVal solicitud As DraveTia.BackupStudioService2Reference.BorrarArchivoSolicitud) As DraveTia.BackupStudioService2Reference.BorrarArchivoRespuesta Implements DraveTia.BackupStudioService2Reference.IArchivosService.BorrarArchivo
            Return MyBase.Channel.BorrarArchivo(solicitud)
        End Function
        
        Public Function BorrarArchivoAsync(ByVal solicitud As DraveTia.BackupStudioService2Reference.BorrarArchivoSolicitud) As System.Threading.Tasks.Task(Of DraveTia.BackupStudioService2Reference.BorrarArchivoRespuesta) Implements DraveTia.BackupStudioService2Reference.IArchivosService.BorrarArchivoAsync
            Return MyBase.Channel.BorrarArchivoAsync(solicitud)
        End Function
        
        ''' <summary>
        ''' ObtenerCambioBDs and GuardarCambioBD use the same channel as the file operations; one
        ''' client instance serves all of them.
        ''' </summary>
        Public Function ObtenerCambioBDs(ByVal solicitud As DraveTia.BackupStudioService2Reference.ObtenerCambioBDsSolicitud) As DraveTia.BackupStudioService2Reference.ObtenerCambioBDsRespuesta Implements DraveTia.BackupStudioService2Reference.IArchivosService.ObtenerCambioBDs
            Return MyBase.Channel.ObtenerCambioBDs(solicitud)
        End Function
        
        Public Function ObtenerCambioBDsAsync(ByVal solicitud As DraveTia.BackupStudioService2Reference.ObtenerCambioBDsSolicitud) As System.Threading.Tasks.Task(Of DraveTia.BackupStudioService2Reference.ObtenerCambioBDsRespuesta) Implements DraveTia.BackupStudioService2Reference.IArchivosService.ObtenerCambioBDsAsync
            Return MyBase.Channel.ObtenerCambioBDsAsync(solicitud)
        End Function
        
        Public Function GuardarCambioBD(ByVal solicitud As DraveTia.BackupStudioService2Reference.GuardarCambioBDSolicitud) As DraveTia.BackupStudioService2Reference.GuardarCambioBDRespuesta Implements DraveTia.BackupStudioService2Reference.IArchivosService.GuardarCambioBD
            Return MyBase.Channel.GuardarCambioBD(solicitud)
        End Function
        
        Public Function GuardarCambioBDAsync(ByVal solicitud As DraveTia.BackupStudioService2Reference.GuardarCambioBDSolicitud) As System.Threading.Tasks.Task(Of DraveTia.BackupStudioService2Reference.GuardarCambioBDRespuesta) Implements DraveTia.BackupStudioService2Reference.IArchivosService.GuardarCambioBDAsync
            Return MyBase.Channel.GuardarCambioBDAsync(solicitud)
        End Function
        
        ''' <summary>
        ''' The operations from here on cover packages, package files and file parts, each with its
        ''' own request and response pair.
        ''' </summary>
        Public Function ObtenerPaqueteDescargas(ByVal solicitud As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargasSolicitud) As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargasRespuesta Implements DraveTia.BackupStudioService2Reference.IArchivosService.ObtenerPaqueteDescargas
            Return MyBase.Channel.ObtenerPaqueteDescargas(solicitud)
        End Function
        
        Public Function ObtenerPaqueteDescargasAsync(ByVal solicitud As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargasSolicitud) As System.Threading.Tasks.Task(Of DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargasRespuesta) Implements DraveTia.BackupStudioService2Reference.IArchivosService.ObtenerPaqueteDescargasAsync
            Return MyBase.Channel.ObtenerPaqueteDescargasAsync(solicitud)
        End Function
        
        Public Function GuardarPaqueteDescarga(ByVal solicitud As DraveTia.BackupStudioService2Reference.GuardarPaqueteDescargaSolicitud) As DraveTia.BackupStudioService2Reference.GuardarPaqueteDescargaRespuesta Implements DraveTia.BackupStudioService2Reference.IArchivosService.GuardarPaqueteDescarga
            Return MyBase.Channel.GuardarPaqueteDescarga(solicitud)
        End Function
        
        Public Function GuardarPaqueteDescargaAsync(ByVal solicitud As DraveTia.BackupStudioService2Reference.GuardarPaqueteDescargaSolicitud) As System.Threading.Tasks.Task(Of DraveTia.BackupStudioService2Reference.GuardarPaqueteDescargaRespuesta) Implements DraveTia.BackupStudioService2Reference.IArchivosService.GuardarPaqueteDescargaAsync
            Return MyBase.Channel.GuardarPaqueteDescargaAsync(solicitud)
        End Function
        
        ''' <summary>
        ''' Calls made through one client instance share its channel, so a fault in any one of them
        ''' affects every later call on that instance.
        ''' </summary>
        Public Function ObtenerPaqueteDescargaArchivos(ByVal solicitud As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargaArchivosSolicitud) As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargaArchivosRespuesta Implements DraveTia.BackupStudioService2Reference.IArchivosService.ObtenerPaqueteDescargaArchivos
            Return MyBase.Channel.ObtenerPaqueteDescargaArchivos(solicitud)
        End Function
        
        Public Function ObtenerPaqueteDescargaArchivosAsync(ByVal solicitud As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargaArchivosSolicitud) As System.Threading.Tasks.Task(Of DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargaArchivosRespuesta) Implements DraveTia.BackupStudioService2Reference.IArchivosService.ObtenerPaqueteDescargaArchivosAsync
            Return MyBase.Channel.ObtenerPaqueteDescargaArchivosAsync(solicitud)
        End Function
        
        Public Function GuardarPaqueteDescargaArchivo(ByVal solicitud As DraveTia.BackupStudioService2Reference.GuardarPaqueteDescargaArchivoSolicitud) As DraveTia.BackupStudioService2Reference.GuardarPaqueteDescargaArchivoRespuesta Implements DraveTia.BackupStudioService2Reference.IArchivosService.GuardarPaqueteDescargaArchivo
            Return MyBase.Channel.GuardarPaqueteDescargaArchivo(solicitud)
        End Function
        
        Public Function GuardarPaqueteDescargaArchivoAsync(ByVal solicitud As DraveTia.BackupStudioService2Reference.GuardarPaqueteDescargaArchivoSolicitud) As System.Threading.Tasks.Task(Of DraveTia.BackupStudioService2Reference.GuardarPaqueteDescargaArchivoRespuesta) Implements DraveTia.BackupStudioService2Reference.IArchivosService.GuardarPaqueteDescargaArchivoAsync
            Return MyBase.Channel.GuardarPaqueteDescargaArchivoAsync(solicitud)
        End Function
        
        ''' <summary>
        ''' Its response exposes the returned parts through
        ''' ObtenerParteArchivosRespuesta.ParteArchivos, which may be Nothing.
        ''' </summary>
        Public Function ObtenerParteArchivos(ByVal solicitud As DraveTia.BackupStudioService2Reference.ObtenerParteArchivosSolicitud) As DraveTia.BackupStudioService2Reference.ObtenerParteArchivosRespuesta Implements DraveTia.BackupStudioService2Reference.IArchivosService.ObtenerParteArchivos
            Return MyBase.Channel.ObtenerParteArchivos(solicitud)
        End Function
        
        Public Function ObtenerParteArchivosAsync(ByVal solicitud As DraveTia.BackupStudioService2Reference.ObtenerParteArchivosSolicitud) As System.Threading.Tasks.Task(Of DraveTia.BackupStudioService2Reference.ObtenerParteArchivosRespuesta) Implements DraveTia.BackupStudioService2Reference.IArchivosService.ObtenerParteArchivosAsync
            Return MyBase.Channel.ObtenerParteArchivosAsync(solicitud)
        End Function
        
        ''' <summary>
        ''' GuardarParteArchivoRespuesta adds no payload, so a completed call without an exception
        ''' is the main result the caller gets.
        ''' </summary>
        Public Function GuardarParteArchivo(ByVal solicitud As DraveTia.BackupStudioService2Reference.GuardarParteArchivoSolicitud) As DraveTia.BackupStudioService2Reference.GuardarParteArchivoRespuesta Implements DraveTia.BackupStudioService2Reference.IArchivosService.GuardarParteArchivo
            Return MyBase.Channel.GuardarParteArchivo(solicitud)
        End Function
        
        ''' <summary>
        ''' Like the other wrappers, this adds no retry or timeout of its own; both come from the
        ''' binding used to build the client.
        ''' </summary>
        Public Function GuardarParteArchivoAsync(ByVal solicitud As DraveTia.BackupStudioService2Reference.GuardarParteArchivoSolicitud) As System.Threading.Tasks.Task(Of DraveTia.BackupStudioService2Reference.GuardarParteArchivoRespuesta) Implements DraveTia.BackupStudioService2Reference.IArchivosService.GuardarParteArchivoAsync
            Return MyBase.Channel.GuardarParteArchivoAsync(solicitud)
        End Function
    End Class
End Namespace
