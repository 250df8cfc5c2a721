' Holds the data contracts and the client proxy for a utility service that returns
' RRHHTipoDocumento and ContribuyenteRUC records, string values and a test call. The contract
' types form a chain. ActiveRecordHooksBase supplies extension data and change notification,
' ActiveRecordBase adds nothing, and HorizonAR adds creation and modification fields.
' RRHHTipoDocumento derives from HorizonAR, while ContribuyenteRUC derives directly from
' ActiveRecordBase. Every property setter reaches the same RaisePropertyChanged in the root class.
' HorizonUtilidadesServiceClient forwards each call unchanged to the channel held by ClientBase,
' in blocking and Task-returning forms.
Imports System.Runtime.Serialization

Namespace HorizonUtilidadesServiceReference
    
    ''' <summary>
    ''' Because it derives from HorizonAR, an instance also carries FHCreacion, FHModificacion,
    ''' RStatus, Usuario and UsuarioMod on the wire, besides its own three strings.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RRHHTipoDocumento", [Namespace]:="http://schemas.datacontract.org/2004/07/Horizon.ObjetosNegocio"),  _
     System.SerializableAttribute()>  _
    Public Class RRHHTipoDocumento
        Inherits DraveTia.HorizonUtilidadesServiceReference.HorizonAR
        
        ''' <summary>
        ''' All three string fields stay Nothing when the matching element is missing from the
        ''' reply.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ContenidoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescripcionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TituloField As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Contenido() As String
            Get
                Return Me.ContenidoField
            End Get
            Set
                ' String setters compare references. Assigning a new string with the same text as
                ' the current one, such as a value read from a fresh reply, still raises
                ' PropertyChanged. Assigning Nothing over Nothing raises nothing.
                If (Object.ReferenceEquals(Me.ContenidoField, value) <> true) Then
                    Me.ContenidoField = value
                    Me.RaisePropertyChanged("Contenido")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Descripcion() As String
            Get
                Return Me.DescripcionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescripcionField, value) <> true) Then
                    Me.DescripcionField = value
                    Me.RaisePropertyChanged("Descripcion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Titulo() As String
            Get
                Return Me.TituloField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TituloField, value) <> true) Then
                    Me.TituloField = value
                    Me.RaisePropertyChanged("Titulo")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Root of the contract hierarchy. The KnownTypeAttribute list lets DataContractSerializer
    ''' accept any of the four derived types wherever this base type is declared. A new derived
    ''' contract type must be added here, or deserializing it through a base-typed member fails.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ActiveRecordHooksBase", [Namespace]:="http://schemas.datacontract.org/2004/07/Castle.ActiveRecord"),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.HorizonUtilidadesServiceReference.ActiveRecordBase)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.HorizonUtilidadesServiceReference.ContribuyenteRUC)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.HorizonUtilidadesServiceReference.HorizonAR)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.HorizonUtilidadesServiceReference.RRHHTipoDocumento))>  _
    Public Class ActiveRecordHooksBase
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Keeps elements the serializer did not recognise so they are written back when the object
        ''' is serialized again. NonSerializedAttribute keeps the field out of binary serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' BrowsableAttribute(false) hides this property from property grids. Its content is
        ''' meaningful only to the serializer that filled it, so code should pass it through rather
        ''' than edit it.
        ''' </summary>
        <System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by every DataMember property setter in this file through RaisePropertyChanged.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Handlers run synchronously on the thread that called the setter. When no handler is
        ''' attached, RaiseEvent does nothing, so no null check is needed. The name passed must
        ''' match the property name exactly, or data bindings will not refresh the right field.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Adds no members of its own. It repeats the KnownType entries for its three descendants so
    ''' that members declared as ActiveRecordBase can still carry them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ActiveRecordBase", [Namespace]:="http://schemas.datacontract.org/2004/07/Castle.ActiveRecord"),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.HorizonUtilidadesServiceReference.ContribuyenteRUC)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.HorizonUtilidadesServiceReference.HorizonAR)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.HorizonUtilidadesServiceReference.RRHHTipoDocumento))>  _
    Public Class ActiveRecordBase
        Inherits DraveTia.HorizonUtilidadesServiceReference.ActiveRecordHooksBase
    End Class
    
    ''' <summary>
    ''' Derives directly from ActiveRecordBase rather than HorizonAR, so it has none of the creation
    ''' or modification fields.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ContribuyenteRUC", [Namespace]:="http://schemas.datacontract.org/2004/07/Horizon.ObjetosNegocio"),  _
     System.SerializableAttribute()>  _
    Public Class ContribuyenteRUC
        Inherits DraveTia.HorizonUtilidadesServiceReference.ActiveRecordBase
        
        ''' <summary>
        ''' Integer fields default to 0 when the element is missing, so a 0 received here cannot be
        ''' told apart from an absent value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DigitoverificadorField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDContribuyenteRucField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NombrecompletoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RucField As Integer
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Digitoverificador() As Integer
            Get
                Return Me.DigitoverificadorField
            End Get
            Set
                ' Value-type setters use Equals, so only a real change of value raises the event.
                If (Me.DigitoverificadorField.Equals(value) <> true) Then
                    Me.DigitoverificadorField = value
                    Me.RaisePropertyChanged("Digitoverificador")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IDContribuyenteRuc() As Integer
            Get
                Return Me.IDContribuyenteRucField
            End Get
            Set
                If (Me.IDContribuyenteRucField.Equals(value) <> true) Then
                    Me.IDContribuyenteRucField = value
                    Me.RaisePropertyChanged("IDContribuyenteRuc")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Nombrecompleto() As String
            Get
                Return Me.NombrecompletoField
            End Get
            Set
                ' Uses reference comparison like every other String property in this file.
                If (Object.ReferenceEquals(Me.NombrecompletoField, value) <> true) Then
                    Me.NombrecompletoField = value
                    Me.RaisePropertyChanged("Nombrecompleto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Ruc() As Integer
            Get
                Return Me.RucField
            End Get
            Set
                ' Example: setting Ruc to 5 on a fresh instance raises one notification. Setting
                ' it to 5 again raises none, and setting it to 6 raises another.
                If (Me.RucField.Equals(value) <> true) Then
                    Me.RucField = value
                    Me.RaisePropertyChanged("Ruc")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Its KnownTypeAttribute for RRHHTipoDocumento lets a member declared as HorizonAR carry that
    ''' subtype.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="HorizonAR", [Namespace]:="http://schemas.datacontract.org/2004/07/Horizon.ObjetosNegocio"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.HorizonUtilidadesServiceReference.RRHHTipoDocumento)),  _
     System.SerializableAttribute()>  _
    Public Class HorizonAR
        Inherits DraveTia.HorizonUtilidadesServiceReference.ActiveRecordBase
        
        ''' <summary>
        ''' Date cannot be Nothing, so a missing element leaves this field at Date.MinValue.
        ''' FHModificacion is nullable and stays Nothing when unset.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FHCreacionField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FHModificacionField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Short field; it defaults to 0 when the reply omits it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RStatusField As Short
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UsuarioField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UsuarioModField As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FHCreacion() As Date
            Get
                Return Me.FHCreacionField
            End Get
            Set
                ' DateTime.Equals compares ticks only, so assigning the same instant with a
                ' different Kind raises no notification.
                If (Me.FHCreacionField.Equals(value) <> true) Then
                    Me.FHCreacionField = value
                    Me.RaisePropertyChanged("FHCreacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FHModificacion() As System.Nullable(Of Date)
            Get
                Return Me.FHModificacionField
            End Get
            Set
                ' Nullable Equals treats two Nothing values as equal and treats a date and Nothing
                ' as different, so clearing a set date raises the event once.
                If (Me.FHModificacionField.Equals(value) <> true) Then
                    Me.FHModificacionField = value
                    Me.RaisePropertyChanged("FHModificacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RStatus() As Short
            Get
                Return Me.RStatusField
            End Get
            Set
                If (Me.RStatusField.Equals(value) <> true) Then
                    Me.RStatusField = value
                    Me.RaisePropertyChanged("RStatus")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Usuario() As String
            Get
                Return Me.UsuarioField
            End Get
            Set
                ' UsuarioField and UsuarioModField are independent; setting one never touches the
                ' other.
                If (Object.ReferenceEquals(Me.UsuarioField, value) <> true) Then
                    Me.UsuarioField = value
                    Me.RaisePropertyChanged("Usuario")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UsuarioMod() As String
            Get
                Return Me.UsuarioModField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UsuarioModField, value) <> true) Then
                    Me.UsuarioModField = value
                    Me.RaisePropertyChanged("UsuarioMod")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Proxy whose methods forward to the channel that ClientBase opens. Unlike the file-service
    ''' client, these methods take plain arguments rather than request objects.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class HorizonUtilidadesServiceClient
        Inherits System.ServiceModel.ClientBase(Of DraveTia.HorizonUtilidadesServiceReference.IHorizonUtilidadesService)
        Implements DraveTia.HorizonUtilidadesServiceReference.IHorizonUtilidadesService
        
        ''' <summary>
        ''' The five constructors map one to one onto the ClientBase constructors: from
        ''' configuration alone, from a named endpoint, with an overriding address as a string or an
        ''' EndpointAddress, or fully in code from a binding and an address.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Returns an array that the service may deliver as Nothing or as empty, so callers should
        ''' handle both cases.
        ''' </summary>
        Public Function DescargarTiposDocumentos() As DraveTia.HorizonUtilidadesServiceReference.RRHHTipoDocumento() Implements DraveTia.HorizonUtilidadesServiceReference.IHorizonUtilidadesService.DescargarTiposDocumentos
            Return MyBase.Channel.DescargarTiposDocumentos
        End Function
        
        ''' <summary>
        ''' The Task carries the same array; await it to see failures.
        ''' </summary>
        Public Function DescargarTiposDocumentosAsync() As System.Threading.Tasks.Task(Of DraveTia.HorizonUtilidadesServiceReference.RRHHTipoDocumento()) Implements DraveTia.HorizonUtilidadesServiceReference.IHorizonUtilidadesService.DescargarTiposDocumentosAsync
            Return MyBase.Channel.DescargarTiposDocumentosAsync
        End Function
        
        Public Function DescargarContribuyenteRUCs() As DraveTia.HorizonUtilidadesServiceReference.ContribuyenteRUC() Implements DraveTia.HorizonUtilidadesServiceReference.IHorizonUtilidadesService.DescargarContribuyenteRUCs
            Return MyBase.Channel.DescargarContribuyenteRUCs
        End Function
        
        Public Function DescargarContribuyenteRUCsAsync() As System.Threading.Tasks.Task(Of DraveTia.HorizonUtilidadesServiceReference.ContribuyenteRUC()) Implements DraveTia.HorizonUtilidadesServiceReference.IHorizonUtilidadesService.DescargarContribuyenteRUCsAsync
            Return MyBase.Channel.DescargarContribuyenteRUCsAsync
        End Function
        
        ''' <summary>
        ''' pRUC is sent as an Integer, the same type as ContribuyenteRUC.Ruc.
        ''' </summary>
        Public Function ObtenerContribuyenteRUC(ByVal pRUC As Integer) As DraveTia.HorizonUtilidadesServiceReference.ContribuyenteRUC Implements DraveTia.HorizonUtilidadesServiceReference.IHorizonUtilidadesService.ObtenerContribuyenteRUC
            Return MyBase.Channel.ObtenerContribuyenteRUC(pRUC)
        End Function
        
        Public Function ObtenerContribuyenteRUCAsync(ByVal pRUC As Integer) As System.Threading.Tasks.Task(Of DraveTia.HorizonUtilidadesServiceReference.ContribuyenteRUC) Implements DraveTia.HorizonUtilidadesServiceReference.IHorizonUtilidadesService.ObtenerContribuyenteRUCAsync
            Return MyBase.Channel.ObtenerContribuyenteRUCAsync(pRUC)
        End Function
        
        ''' <summary>
        ''' pVersion is forwarded as given, and the returned string comes back from the service
        ''' unchanged.
        ''' </summary>
        Public Function ObtenerLinkPaginaHorizonApp(ByVal pVersion As String) As String Implements DraveTia.HorizonUtilidadesServiceReference.IHorizonUtilidadesService.ObtenerLinkPaginaHorizonApp
            Return MyBase.Channel.ObtenerLinkPaginaHorizonApp(pVersion)
        End Function
        
        Public Function ObtenerLinkPaginaHorizonAppAsync(ByVal pVersion As String) As System.Threading.Tasks.Task(Of String) Implements DraveTia.HorizonUtilidadesServiceReference.IHorizonUtilidadesService.ObtenerLinkPaginaHorizonAppAsync
            Return MyBase.Channel.ObtenerLinkPaginaHorizonAppAsync(pVersion)
        End Function
        
        ''' <summary>
        ''' Same shape as ObtenerLinkPaginaHorizonApp. It is a separate service operation with its
        ''' own result.
        ''' </summary>
        Public Function ObtenerLinkDescargaHorizonApp(ByVal pVersion As String) As String Implements DraveTia.HorizonUtilidadesServiceReference.IHorizonUtilidadesService.ObtenerLinkDescargaHorizonApp
            Return MyBase.Channel.ObtenerLinkDescargaHorizonApp(pVersion)
        End Function
        
        Public Function ObtenerLinkDescargaHorizonAppAsync(ByVal pVersion As String) As System.Threading.Tasks.Task(Of String) Implements DraveTia.HorizonUtilidadesServiceReference.IHorizonUtilidadesService.ObtenerLinkDescargaHorizonAppAsync
            Return MyBase.Channel.ObtenerLinkDescargaHorizonAppAsync(pVersion)
        End Function
        
        ''' <summary>
        ''' Test returns nothing, so the blocking form tells the caller only that the call finished
        ''' without an exception.
        ''' </summary>
        Public Sub Test() Implements DraveTia.HorizonUtilidadesServiceReference.IHorizonUtilidadesService.Test
            MyBase.Channel.Test
        End Sub
        
        ''' <summary>
        ''' The returned Task completes when the call ends. Awaiting it is the only way to observe a
        ''' failure.
        ''' </summary>
        Public Function TestAsync() As System.Threading.Tasks.Task Implements DraveTia.HorizonUtilidadesServiceReference.IHorizonUtilidadesService.TestAsync
            Return MyBase.Channel.TestAsync
        End Function
        
        ''' <summary>
        ''' Returns the address string exactly as the service sends it; the client does not parse or
        ''' check it.
        ''' </summary>
        Public Function ObtenerDireccionServicioActualizador() As String Implements DraveTia.HorizonUtilidadesServiceReference.IHorizonUtilidadesService.ObtenerDireccionServicioActualizador
            Return MyBase.Channel.ObtenerDireccionServicioActualizador
        End Function
        
        ''' <summary>
        ''' Task-returning form of the same call; await it to read the address string or to see a
        ''' failure.
        ''' </summary>
        Public Function ObtenerDireccionServicioActualizadorAsync() As System.Threading.Tasks.Task(Of String) Implements DraveTia.HorizonUtilidadesServiceReference.IHorizonUtilidadesService.ObtenerDireccionServicioActualizadorAsync
            Return MyBase.Channel.ObtenerDireccionServicioActualizadorAsync
        End Function
    End Class
End Namespace
