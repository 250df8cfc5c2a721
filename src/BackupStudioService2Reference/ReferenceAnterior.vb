Option Strict On
Option Explicit On

Imports System

Namespace BackupStudioService2Reference
    
    ''' <summary>
    ''' Declares the service contract that the client proxy speaks. ConfigurationName is the name
    ''' that a client endpoint's contract setting in the application configuration must carry for
    ''' ClientBase to find that endpoint. Renaming the interface alone leaves this string, and so
    ''' the configuration match, unchanged. Editing the string means the configuration must be
    ''' edited to match. Each operation below is a synchronous request-reply call that takes one
    ''' data contract object and returns another.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="BackupStudioService2Reference.IArchivosService")>  _
    Public Interface IArchivosService
        
        ''' <summary>
        ''' Action is the SOAP action header the service dispatches on, and ReplyAction is the
        ''' header expected on the reply; here it is the same text with "Response" appended. If
        ''' either differs from what the service declares, the call fails with a fault or a reply
        ''' mismatch instead of reaching the operation. Both strings therefore have to be copied
        ''' exactly from the service metadata.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IBackupStudioService/ObtenerParteArchivos", ReplyAction:="http://tempuri.org/IBackupStudioService/ObtenerParteArchivosResponse")>  _
        Function ObtenerParteArchivos(ByVal request As DraveTia.BackupStudioService2Reference.ObtenerParteArchivosSolicitud) As DraveTia.BackupStudioService2Reference.ObtenerParteArchivosRespuesta
        
        ''' <summary>
        ''' Same request-reply shape as the operation above. The request object is written as the
        ''' message body, and the returned object is built by the data contract serializer from the
        ''' reply body.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IBackupStudioService/ObtenerPaqueteDescargas", ReplyAction:="http://tempuri.org/IBackupStudioService/ObtenerPaqueteDescargasResponse")>  _
        Function ObtenerPaqueteDescargas(ByVal request As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargasSolicitud) As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargasRespuesta
        
        ''' <summary>
        ''' The reply carries a list of PaqueteDescargaArchivo items. If the service sends no list,
        ''' the list property stays Nothing, so callers must test it before iterating.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IBackupStudioService/ObtenerPaqueteDescargaArchivos", ReplyAction:="http://tempuri.org/IBackupStudioService/ObtenerPaqueteDescargaArchivosResponse")>  _
        Function ObtenerPaqueteDescargaArchivos(ByVal request As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargaArchivosSolicitud) As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargaArchivosRespuesta
        
        ''' <summary>
        ''' The request carries two string lists and the reply a list of Archivo records. The proxy
        ''' sends whatever lists it is given, including Nothing, without checking them.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IBackupStudioService/ObtenerArchivos", ReplyAction:="http://tempuri.org/IBackupStudioService/ObtenerArchivosResponse")>  _
        Function ObtenerArchivos(ByVal request As DraveTia.BackupStudioService2Reference.ObtenerArchivosSolicitud) As DraveTia.BackupStudioService2Reference.ObtenerArchivosRespuesta
    End Interface
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.42000"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ParteArchivo", [Namespace]:="http://schemas.datacontract.org/2004/07/BackupStudio.Core.Dominio"),  _
     System.SerializableAttribute()>  _
    Partial Public Class ParteArchivo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds reply elements that this class has no member for, so that they are written out
        ''' again if the same object is sent back. NonSerialized keeps this buffer out of binary or
        ''' SOAP formatter output, which the Serializable attribute on the class would otherwise
        ''' include.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets the Serializable-based formatters read older streams that lack this
        ''' field without throwing, and the field is then left Nothing. It has no effect on the data
        ''' contract serializer, which follows the DataMember attributes instead.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HashField As String
        
        ''' <summary>
        ''' Under the same binary version tolerance, an Integer field that is absent from the stream
        ''' is left at 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDField As Integer
        
        ''' <summary>
        ''' Implements IExtensibleDataObject, so the data contract serializer stores unknown members
        ''' here on read and writes them back on write. Browsable(false) only hides the property
        ''' from designer property grids. Setting it to Nothing discards any unknown data before the
        ''' object is sent again.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsRequired:=true makes deserialization throw a SerializationException when a reply omits
        ''' this element, and all five members of ParteArchivo are marked this way. With no Order
        ''' given, the serializer writes members in alphabetical order: Bytes, Hash, ID, IDArchivo,
        ''' Orden. That is also the sequence of the properties here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Bytes() As Byte()
            Get
                Return Me.BytesField
            End Get
            Set
                ' Compares array identity, not content. Assigning a new array with the same bytes
                ' still raises PropertyChanged, while changing bytes inside the current array
                ' raises nothing because the reference is unchanged.
                If (Object.ReferenceEquals(Me.BytesField, value) <> true) Then
                    Me.BytesField = value
                    Me.RaisePropertyChanged("Bytes")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Hash is carried as a plain string; the class does not check its length or format.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Hash() As String
            Get
                Return Me.HashField
            End Get
            Set
                ' ReferenceEquals on strings counts two equal strings held in different instances
                ' as a change, so a value read again from another reply raises "Hash" even when
                ' its text is the same. Only the very same instance, or Nothing replacing Nothing,
                ' is skipped.
                If (Object.ReferenceEquals(Me.HashField, value) <> true) Then
                    Me.HashField = value
                    Me.RaisePropertyChanged("Hash")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' ID and the other Integer properties use value comparison, so they raise PropertyChanged
        ''' only when the number itself changes.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property ID() As Integer
            Get
                Return Me.IDField
            End Get
            Set
                ' Example: with ID at 5, setting 5 does nothing, while setting 6 stores it and
                ' raises "ID" once. The field is written before the event, so handlers read the
                ' new value.
                If (Me.IDField.Equals(value) <> true) Then
                    Me.IDField = value
                    Me.RaisePropertyChanged("ID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Required like the other members. When it is missing from a reply, the whole
        ''' ObtenerParteArchivos call fails at deserialization instead of yielding 0 here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property IDArchivo() As Integer
            Get
                Return Me.IDArchivoField
            End Get
            Set
                If (Me.IDArchivoField.Equals(value) <> true) Then
                    Me.IDArchivoField = value
                    Me.RaisePropertyChanged("IDArchivo")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Orden is a plain Integer with no range check; negative or repeated values are stored as
        ''' given.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Orden() As Integer
            Get
                Return Me.OrdenField
            End Get
            Set
                If (Me.OrdenField.Equals(value) <> true) Then
                    Me.OrdenField = value
                    Me.RaisePropertyChanged("Orden")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic backs this event with a hidden PropertyChangedEvent field, which
        ''' RaisePropertyChanged reads directly. Handlers run synchronously on whichever thread sets
        ''' the property.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each setter calls this after updating its field and passes its own name as a literal
        ''' string. If a property is renamed, the literal in its setter must change too, or bound
        ''' listeners wait for a name that is never raised.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copies the delegate into a local before testing it, so a handler removed on another
            ' thread between the check and the call cannot leave a null delegate to be invoked.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.42000"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PaqueteDescarga", [Namespace]:="http://schemas.datacontract.org/2004/07/BackupStudio.Core.Dominio"),  _
     System.SerializableAttribute()>  _
    Partial Public Class PaqueteDescarga
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unknown reply elements for one PaqueteDescarga are kept here, per instance. An instance
        ''' built locally starts with Nothing and sends no extra elements.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' When an older binary stream lacks this Boolean, it is left False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EstaActivaField As Boolean
        
        ''' <summary>
        ''' When an older binary stream lacks this Date, it is left at Date.MinValue.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FechaCreacionField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDField As Integer
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' All four members of PaqueteDescarga are IsRequired. A single list item missing any one
        ''' of them makes deserialization of the whole ObtenerPaqueteDescargas reply fail.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property EstaActiva() As Boolean
            Get
                Return Me.EstaActivaField
            End Get
            Set
                If (Me.EstaActivaField.Equals(value) <> true) Then
                    Me.EstaActivaField = value
                    Me.RaisePropertyChanged("EstaActiva")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The data contract serializer writes a Date together with its Kind: Utc values get a
        ''' trailing Z, Local values an offset, and Unspecified values neither. Both sides must
        ''' agree on the kind used, or the read time can be shifted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property FechaCreacion() As Date
            Get
                Return Me.FechaCreacionField
            End Get
            Set
                ' Date.Equals compares only ticks and ignores Kind. Assigning a value with the
                ' same ticks but a different Kind counts as no change: the old Kind is kept and no
                ' event fires.
                If (Me.FechaCreacionField.Equals(value) <> true) Then
                    Me.FechaCreacionField = value
                    Me.RaisePropertyChanged("FechaCreacion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property ID() As Integer
            Get
                Return Me.IDField
            End Get
            Set
                If (Me.IDField.Equals(value) <> true) Then
                    Me.IDField = value
                    Me.RaisePropertyChanged("ID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Tipo uses the nested TipoPaquete enum and travels by member name. Writing a numeric
        ''' value that is not one of the listed members makes serialization throw.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Tipo() As DraveTia.BackupStudioService2Reference.PaqueteDescarga.TipoPaquete
            Get
                Return Me.TipoField
            End Get
            Set
                ' Equals on the enum compares the underlying numbers. Switching from
                ' VersionActualizador (0) to VersionBaseDatos (2) raises "Tipo", while assigning
                ' the member already held does not.
                If (Me.TipoField.Equals(value) <> true) Then
                    Me.TipoField = value
                    Me.RaisePropertyChanged("Tipo")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can raise notifications for properties it adds. The name
        ''' passed in is not checked against any real property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
        
        ''' <summary>
        ''' The contract name includes the outer type, "PaqueteDescarga.TipoPaquete", and must match
        ''' the name the service publishes for this enum. Only member names are exchanged, never the
        ''' numbers below.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
         System.Runtime.Serialization.DataContractAttribute(Name:="PaqueteDescarga.TipoPaquete", [Namespace]:="http://schemas.datacontract.org/2004/07/BackupStudio.Core.Dominio")>  _
        Public Enum TipoPaquete
            
            ''' <summary>
            ''' EnumMember with no Value sends the member name itself, so VersionActualizador
            ''' travels as that text. Renaming the member changes the wire value, and the other side
            ''' would then fail to read it.
            ''' </summary>
            <System.Runtime.Serialization.EnumMemberAttribute()>  _
            VersionActualizador = 0
            
            ''' <summary>
            ''' The number 1 matters only inside this process, for example in storage or in a cast
            ''' such as CType(1, TipoPaquete); it is never sent.
            ''' </summary>
            <System.Runtime.Serialization.EnumMemberAttribute()>  _
            VersionBackupStudio = 1
            
            ''' <summary>
            ''' Example: Tipo = VersionBaseDatos is written as the text VersionBaseDatos, and
            ''' reading that text back yields 2. A name in a reply that is not listed here makes
            ''' deserialization of that reply fail.
            ''' </summary>
            <System.Runtime.Serialization.EnumMemberAttribute()>  _
            VersionBaseDatos = 2
        End Enum
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.42000"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PaqueteDescargaArchivo", [Namespace]:="http://schemas.datacontract.org/2004/07/BackupStudio.Core.Dominio"),  _
     System.SerializableAttribute()>  _
    Partial Public Class PaqueteDescargaArchivo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' When an older binary stream lacks this Integer, it stays 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDField As Integer
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Checksum is stored without any format or length check. Because it is required, a reply
        ''' item that leaves it out fails the whole reply.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Checksum() As String
            Get
                Return Me.ChecksumField
            End Get
            Set
                ' Assigning Nothing over a non-null value raises "Checksum". Assigning Nothing
                ' when the field is already Nothing raises nothing, since ReferenceEquals(Nothing,
                ' Nothing) is True.
                If (Object.ReferenceEquals(Me.ChecksumField, value) <> true) Then
                    Me.ChecksumField = value
                    Me.RaisePropertyChanged("Checksum")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property ID() As Integer
            Get
                Return Me.IDField
            End Get
            Set
                If (Me.IDField.Equals(value) <> true) Then
                    Me.IDField = value
                    Me.RaisePropertyChanged("ID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' PaqueteDescargaArchivo has three required members, Checksum, ID and Nombre, and they are
        ''' written in that alphabetical order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Nombre() As String
            Get
                Return Me.NombreField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NombreField, value) <> true) Then
                    Me.NombreField = value
                    Me.RaisePropertyChanged("Nombre")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerParteArchivosSolicitud", [Namespace]:="http://schemas.datacontract.org/2004/07/BackupStudio.Core.DataContracts.Solicit"& _ 
        "ud.Archivos.Partes"),  _
     System.SerializableAttribute()>  _
    Partial Public Class ObtenerParteArchivosSolicitud
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A request is normally built by the caller, so this stays Nothing. It only holds data
        ''' when a request object came from deserialization and is reused.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDArchivoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OrdenInicioField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OrdenSalteoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PosicionInicioField As Integer
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The request members carry no IsRequired, so a receiver tolerates their absence and uses
        ''' defaults: 0 for the Integers, False for IncluirBytes and Nothing for IDArchivos. All of
        ''' them are still written, because EmitDefaultValue keeps its default of True.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IDArchivo() As Integer
            Get
                Return Me.IDArchivoField
            End Get
            Set
                If (Me.IDArchivoField.Equals(value) <> true) Then
                    Me.IDArchivoField = value
                    Me.RaisePropertyChanged("IDArchivo")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Both IDArchivo and this list are sent whenever they are set; the class does not require
        ''' that only one of them is used. A list left Nothing is written as a nil-marked element,
        ''' not as an empty list.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IDArchivos() As System.Collections.Generic.List(Of Integer)
            Get
                Return Me.IDArchivosField
            End Get
            Set
                ' Assigning a list raises one notification at the assignment. Later Add, Remove or
                ' Clear calls on that list are not observed, and the contents at call time are
                ' what get sent.
                If (Object.ReferenceEquals(Me.IDArchivosField, value) <> true) Then
                    Me.IDArchivosField = value
                    Me.RaisePropertyChanged("IDArchivos")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A plain flag that is False on a new request until set.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IncluirBytes() As Boolean
            Get
                Return Me.IncluirBytesField
            End Get
            Set
                If (Me.IncluirBytesField.Equals(value) <> true) Then
                    Me.IncluirBytesField = value
                    Me.RaisePropertyChanged("IncluirBytes")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' OrdenInicio, OrdenSalteo and PosicionInicio are sent exactly as set. Nothing checks that
        ''' they are non-negative or consistent with each other, and a new request has all three at
        ''' 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property OrdenInicio() As Integer
            Get
                Return Me.OrdenInicioField
            End Get
            Set
                If (Me.OrdenInicioField.Equals(value) <> true) Then
                    Me.OrdenInicioField = value
                    Me.RaisePropertyChanged("OrdenInicio")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Example: on a new request, setting OrdenSalteo to 3 raises "OrdenSalteo" once; setting 3
        ''' again raises nothing, because 0 and then 3 are compared by value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property OrdenSalteo() As Integer
            Get
                Return Me.OrdenSalteoField
            End Get
            Set
                If (Me.OrdenSalteoField.Equals(value) <> true) Then
                    Me.OrdenSalteoField = value
                    Me.RaisePropertyChanged("OrdenSalteo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PosicionInicio() As Integer
            Get
                Return Me.PosicionInicioField
            End Get
            Set
                If (Me.PosicionInicioField.Equals(value) <> true) Then
                    Me.PosicionInicioField = value
                    Me.RaisePropertyChanged("PosicionInicio")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerParteArchivosRespuesta", [Namespace]:="http://schemas.datacontract.org/2004/07/BackupStudio.Core.DataContracts.Respues"& _ 
        "ta.Archivos.Partes"),  _
     System.SerializableAttribute()>  _
    Partial Public Class ObtenerParteArchivosRespuesta
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' A Boolean left False if an older binary stream lacks it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TieneMaximoField As Boolean
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each ParteArchivo in this list is read with all five of its members required, so one
        ''' incomplete item fails the whole reply. The list itself is optional and may come back
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ParteArchivos() As System.Collections.Generic.List(Of DraveTia.BackupStudioService2Reference.ParteArchivo)
            Get
                Return Me.ParteArchivosField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ParteArchivosField, value) <> true) Then
                    Me.ParteArchivosField = value
                    Me.RaisePropertyChanged("ParteArchivos")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' TieneMaximo is filled from the reply. Since it is not IsRequired, it stays False when
        ''' the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TieneMaximo() As Boolean
            Get
                Return Me.TieneMaximoField
            End Get
            Set
                If (Me.TieneMaximoField.Equals(value) <> true) Then
                    Me.TieneMaximoField = value
                    Me.RaisePropertyChanged("TieneMaximo")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerPaqueteDescargasRespuesta", [Namespace]:="http://schemas.datacontract.org/2004/07/BackupStudio.Core.DataContracts.Respues"& _ 
        "ta.Paquetes.Descarga"),  _
     System.SerializableAttribute()>  _
    Partial Public Class ObtenerPaqueteDescargasRespuesta
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unknown elements of this reply are kept here, separately from those kept on each
        ''' PaqueteDescarga item.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The only data member of this reply. Each PaqueteDescarga item must carry all four of its
        ''' required members for the reply to be read.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PaqueteDescargas() As System.Collections.Generic.List(Of DraveTia.BackupStudioService2Reference.PaqueteDescarga)
            Get
                Return Me.PaqueteDescargasField
            End Get
            Set
                ' Replacing the list with another instance raises "PaqueteDescargas". Reassigning
                ' the same list after editing it does not, since the comparison is by reference.
                If (Object.ReferenceEquals(Me.PaqueteDescargasField, value) <> true) Then
                    Me.PaqueteDescargasField = value
                    Me.RaisePropertyChanged("PaqueteDescargas")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerPaqueteDescargaArchivosRespuesta", [Namespace]:="http://schemas.datacontract.org/2004/07/BackupStudio.Core.DataContracts.Respu"& _ 
        "esta.Paquetes.Descarga.Archivos"),  _
     System.SerializableAttribute()>  _
    Partial Public Class ObtenerPaqueteDescargaArchivosRespuesta
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The reply's only data member. Its items are PaqueteDescargaArchivo records, each with
        ''' Checksum, ID and Nombre required.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PaqueteDescargaArchivos() As System.Collections.Generic.List(Of DraveTia.BackupStudioService2Reference.PaqueteDescargaArchivo)
            Get
                Return Me.PaqueteDescargaArchivosField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PaqueteDescargaArchivosField, value) <> true) Then
                    Me.PaqueteDescargaArchivosField = value
                    Me.RaisePropertyChanged("PaqueteDescargaArchivos")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerArchivosSolicitud", [Namespace]:="http://schemas.datacontract.org/2004/07/BackupStudio.Core.DataContracts.Solicitud.A"& _ 
        "rchivos"),  _
     System.SerializableAttribute()>  _
    Partial Public Class ObtenerArchivosSolicitud
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A string list sent as given. Duplicates, empty strings and Nothing entries are passed
        ''' through without checks.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Checksums() As System.Collections.Generic.List(Of String)
            Get
                Return Me.ChecksumsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ChecksumsField, value) <> true) Then
                    Me.ChecksumsField = value
                    Me.RaisePropertyChanged("Checksums")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Sent alongside Checksums. Either list may be left Nothing, which is written as a nil
        ''' element, because neither is IsRequired.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Nombres() As System.Collections.Generic.List(Of String)
            Get
                Return Me.NombresField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NombresField, value) <> true) Then
                    Me.NombresField = value
                    Me.RaisePropertyChanged("Nombres")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.42000"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Archivo", [Namespace]:="http://schemas.datacontract.org/2004/07/BackupStudio.Core.Dominio"),  _
     System.SerializableAttribute()>  _
    Partial Public Class Archivo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' When an older binary stream lacks this Integer, it is left 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDField As Integer
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Archivo has two required members, ID and Nombre. A reply item missing either one makes
        ''' the whole ObtenerArchivos reply fail to deserialize.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property ID() As Integer
            Get
                Return Me.IDField
            End Get
            Set
                If (Me.IDField.Equals(value) <> true) Then
                    Me.IDField = value
                    Me.RaisePropertyChanged("ID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Nombre is stored as received, with no trimming or validation.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(IsRequired:=true)>  _
        Public Property Nombre() As String
            Get
                Return Me.NombreField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NombreField, value) <> true) Then
                    Me.NombreField = value
                    Me.RaisePropertyChanged("Nombre")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ObtenerArchivosRespuesta", [Namespace]:="http://schemas.datacontract.org/2004/07/BackupStudio.Core.DataContracts.Respuesta.Ar"& _ 
        "chivos"),  _
     System.SerializableAttribute()>  _
    Partial Public Class ObtenerArchivosRespuesta
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A list of Archivo records from the reply. It may be Nothing when the service sends no
        ''' list, since this member is not IsRequired.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Archivos() As System.Collections.Generic.List(Of DraveTia.BackupStudioService2Reference.Archivo)
            Get
                Return Me.ArchivosField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ArchivosField, value) <> true) Then
                    Me.ArchivosField = value
                    Me.RaisePropertyChanged("Archivos")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Partial Public Class ObtenerParteArchivosRequest
        Inherits Object
        
        ''' <summary>
        ''' Wraps the request as the single body part, at position 0, of a message contract. The
        ''' body element takes its name from this field, request.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Order:=0)>  _
        Public request As DraveTia.BackupStudioService2Reference.ObtenerParteArchivosSolicitud
        
        ''' <summary>
        ''' Lets the serializer or a caller create an empty wrapper and fill the field later;
        ''' request stays Nothing until set.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the given reference, not a copy, so later changes to the request object are seen
        ''' through this wrapper.
        ''' </summary>
        Public Sub New(ByVal request As DraveTia.BackupStudioService2Reference.ObtenerParteArchivosSolicitud)
            MyBase.New
            Me.request = request
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Partial Public Class ObtenerParteArchivosResponse
        Inherits Object
        
        ''' <summary>
        ''' This field's name becomes the body element name of the reply message, so renaming it
        ''' changes what the reply is matched against.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Order:=0)>  _
        Public ObtenerParteArchivosResult As DraveTia.BackupStudioService2Reference.ObtenerParteArchivosRespuesta
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the given reply reference as is; passing Nothing yields a wrapper with an empty
        ''' body part.
        ''' </summary>
        Public Sub New(ByVal ObtenerParteArchivosResult As DraveTia.BackupStudioService2Reference.ObtenerParteArchivosRespuesta)
            MyBase.New
            Me.ObtenerParteArchivosResult = ObtenerParteArchivosResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Partial Public Class ObtenerPaqueteDescargasRequest
        Inherits Object
        
        ''' <summary>
        ''' Same single-part body wrapper as above, here for ObtenerPaqueteDescargas; Order:=0
        ''' places it first and only in the body.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Order:=0)>  _
        Public request As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargasSolicitud
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The wrapper holds a reference to the caller's request; it does not clone it.
        ''' </summary>
        Public Sub New(ByVal request As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargasSolicitud)
            MyBase.New
            Me.request = request
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Partial Public Class ObtenerPaqueteDescargasResponse
        Inherits Object
        
        ''' <summary>
        ''' The reply body element name is taken from this field, so it has to stay as it is for the
        ''' reply to be read.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Order:=0)>  _
        Public ObtenerPaqueteDescargasResult As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargasRespuesta
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ObtenerPaqueteDescargasResult As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargasRespuesta)
            MyBase.New
            Me.ObtenerPaqueteDescargasResult = ObtenerPaqueteDescargasResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Partial Public Class ObtenerPaqueteDescargaArchivosRequest
        Inherits Object
        
        ''' <summary>
        ''' Body wrapper for ObtenerPaqueteDescargaArchivos requests; its element name is the field
        ''' name, request.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Order:=0)>  _
        Public request As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargaArchivosSolicitud
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal request As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargaArchivosSolicitud)
            MyBase.New
            Me.request = request
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Partial Public Class ObtenerPaqueteDescargaArchivosResponse
        Inherits Object
        
        ''' <summary>
        ''' The result field name fixes the reply body element name for
        ''' ObtenerPaqueteDescargaArchivos.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Order:=0)>  _
        Public ObtenerPaqueteDescargaArchivosResult As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargaArchivosRespuesta
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ObtenerPaqueteDescargaArchivosResult As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargaArchivosRespuesta)
            MyBase.New
            Me.ObtenerPaqueteDescargaArchivosResult = ObtenerPaqueteDescargaArchivosResult
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Partial Public Class ObtenerArchivosRequest
        Inherits Object
        
        ''' <summary>
        ''' Body wrapper for ObtenerArchivos requests, holding the request at position 0.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Order:=0)>  _
        Public request As DraveTia.BackupStudioService2Reference.ObtenerArchivosSolicitud
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal request As DraveTia.BackupStudioService2Reference.ObtenerArchivosSolicitud)
            MyBase.New
            Me.request = request
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Partial Public Class ObtenerArchivosResponse
        Inherits Object
        
        ''' <summary>
        ''' The ObtenerArchivos reply wrapper; the element name comes from this field name.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Order:=0)>  _
        Public ObtenerArchivosResult As DraveTia.BackupStudioService2Reference.ObtenerArchivosRespuesta
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal ObtenerArchivosResult As DraveTia.BackupStudioService2Reference.ObtenerArchivosRespuesta)
            MyBase.New
            Me.ObtenerArchivosResult = ObtenerArchivosResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Joins the service contract with IClientChannel, so a channel made by a ChannelFactory can
    ''' both make the calls and be opened, closed or aborted through one reference.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Interface IArchivosServiceChannel
        Inherits DraveTia.BackupStudioService2Reference.IArchivosService, System.ServiceModel.IClientChannel
    End Interface
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Partial Public Class ArchivosServiceClient
        Inherits System.ServiceModel.ClientBase(Of DraveTia.BackupStudioService2Reference.IArchivosService)
        Implements DraveTia.BackupStudioService2Reference.IArchivosService
        
        ''' <summary>
        ''' Uses the one endpoint in the application configuration whose contract matches the
        ''' ConfigurationName above. ClientBase throws InvalidOperationException when there is no
        ''' such endpoint or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects the configured endpoint by its name, which is needed when the configuration
        ''' defines several endpoints for this contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes the binding and behaviors of the named endpoint but replaces its address with this
        ''' string, which must be a valid absolute URI.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the constructor above, but the address is given as an EndpointAddress, which can
        ''' also carry identity and headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client in code alone, with no configuration lookup; both the binding and the
        ''' address must be supplied.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Explicit implementation of the contract method. It forwards to the channel that
        ''' ClientBase creates and opens on first use, so the first call also pays for channel
        ''' setup. Transport and service errors surface here as CommunicationException,
        ''' FaultException or TimeoutException.
        ''' </summary>
        <System.Diagnostics.DebuggerStepThroughAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
        Private Function DraveTia_BackupStudioService2Reference_IArchivosService_ObtenerParteArchivos(ByVal request As DraveTia.BackupStudioService2Reference.ObtenerParteArchivosSolicitud) As DraveTia.BackupStudioService2Reference.ObtenerParteArchivosRespuesta Implements DraveTia.BackupStudioService2Reference.IArchivosService.ObtenerParteArchivos
            ' All four operations of this client share the one Channel. Once it faults, every
            ' later call through the same client fails until a new client is created.
            Return MyBase.Channel.ObtenerParteArchivos(request)
        End Function
        
        ''' <summary>
        ''' Public entry point. Casting Me to the interface routes the call to the private
        ''' implementation above, so both names run the same code.
        ''' </summary>
        Public Function ObtenerParteArchivos(ByVal request As DraveTia.BackupStudioService2Reference.ObtenerParteArchivosSolicitud) As DraveTia.BackupStudioService2Reference.ObtenerParteArchivosRespuesta
            Return CType(Me,DraveTia.BackupStudioService2Reference.IArchivosService).ObtenerParteArchivos(request)
        End Function
        
        <System.Diagnostics.DebuggerStepThroughAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
        Private Function DraveTia_BackupStudioService2Reference_IArchivosService_ObtenerPaqueteDescargas(ByVal request As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargasSolicitud) As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargasRespuesta Implements DraveTia.BackupStudioService2Reference.IArchivosService.ObtenerPaqueteDescargas
            Return MyBase.Channel.ObtenerPaqueteDescargas(request)
        End Function
        
        ''' <summary>
        ''' After use, call Close on the client, or Abort if the channel has faulted, since Close on
        ''' a faulted channel throws.
        ''' </summary>
        Public Function ObtenerPaqueteDescargas(ByVal request As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargasSolicitud) As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargasRespuesta
            Return CType(Me,DraveTia.BackupStudioService2Reference.IArchivosService).ObtenerPaqueteDescargas(request)
        End Function
        
        <System.Diagnostics.DebuggerStepThroughAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
        Private Function DraveTia_BackupStudioService2Reference_IArchivosService_ObtenerPaqueteDescargaArchivos(ByVal request As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargaArchivosSolicitud) As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargaArchivosRespuesta Implements DraveTia.BackupStudioService2Reference.IArchivosService.ObtenerPaqueteDescargaArchivos
            Return MyBase.Channel.ObtenerPaqueteDescargaArchivos(request)
        End Function
        
        ''' <summary>
        ''' Blocks the calling thread until the reply arrives or the binding's send timeout expires.
        ''' </summary>
        Public Function ObtenerPaqueteDescargaArchivos(ByVal request As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargaArchivosSolicitud) As DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargaArchivosRespuesta
            Return CType(Me,DraveTia.BackupStudioService2Reference.IArchivosService).ObtenerPaqueteDescargaArchivos(request)
        End Function
        
        <System.Diagnostics.DebuggerStepThroughAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
        Private Function DraveTia_BackupStudioService2Reference_IArchivosService_ObtenerArchivos(ByVal request As DraveTia.BackupStudioService2Reference.ObtenerArchivosSolicitud) As DraveTia.BackupStudioService2Reference.ObtenerArchivosRespuesta Implements DraveTia.BackupStudioService2Reference.IArchivosService.ObtenerArchivos
            Return MyBase.Channel.ObtenerArchivos(request)
        End Function
        
        ''' <summary>
        ''' Like the other operations, it returns the reply object as deserialized; a list inside it
        ''' may be Nothing and is not replaced with an empty one.
        ''' </summary>
        Public Function ObtenerArchivos(ByVal request As DraveTia.BackupStudioService2Reference.ObtenerArchivosSolicitud) As DraveTia.BackupStudioService2Reference.ObtenerArchivosRespuesta
            Return CType(Me,DraveTia.BackupStudioService2Reference.IArchivosService).ObtenerArchivos(request)
        End Function
    End Class
End Namespace
