' Defines the data contracts a client exchanges with a remote service through data contract
' serialization. Request types derive from SolicitudServicio, response types derive from
' RespuestaServicio, and record types derive from BaseModel; requests and responses carry these
' records singly or in lists. Every settable property writes a private backing field and raises
' PropertyChanged through its base's RaisePropertyChanged only when the new value differs:
' objects, strings, lists and arrays are compared by reference, and value types by Equals. The
' DataContract names, namespaces and DataMember orders fix the XML element names and their
' sequence. The KnownType lists on the three bases let a value declared as a base be read back as
' a listed subclass, and IExtensibleDataObject keeps elements the reader does not recognise in
' ExtensionData so they are written back out on the next serialization.
Namespace BackupStudioService2Reference
    
    ''' <summary>
    ''' Request that carries one PaqueteDescargaArchivo record. SolicitudServicio declares no data
    ''' members, so this single element is the whole payload apart from extension data. The
    ''' KnownType entry on SolicitudServicio is what lets this type travel where a SolicitudServicio
    ''' is declared.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="GuardarPaqueteDescargaArchivoSolicitud")>  _
    Public Class GuardarPaqueteDescargaArchivoSolicitud
        Inherits DraveTia.BackupStudioService2Reference.SolicitudServicio
        
        ''' <summary>
        ''' Backing field, Nothing until set. OptionalField affects only the classic [Serializable]
        ''' formatters, letting them read a stream that lacks the field; the data contract
        ''' serializer ignores it and uses the DataMember on the property instead.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PaqueteDescargaArchivoField As DraveTia.BackupStudioService2Reference.PaqueteDescargaArchivo
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad PaqueteDescargaArchivo.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PaqueteDescargaArchivo() As DraveTia.BackupStudioService2Reference.PaqueteDescargaArchivo
            Get
                ' Returns the stored record itself, not a copy, so edits made through it change
                ' what this request will send without raising this class's PropertyChanged.
                Return Me.PaqueteDescargaArchivoField
            End Get
            Set
                ' ReferenceEquals compares identity. Assigning the same instance again neither
                ' stores nor notifies, while any other instance counts as a change, even one
                ' holding identical data. Assigning Nothing over Nothing is silent because two
                ' Nothing references are reference-equal.
                If (Object.ReferenceEquals(Me.PaqueteDescargaArchivoField, value) <> true) Then
                    Me.PaqueteDescargaArchivoField = value
                    ' The event fires after the field is updated, so a handler that reads the
                    ' property inside its callback sees the new value. Swapping these two lines
                    ' would hand listeners the old one.
                    Me.RaisePropertyChanged("PaqueteDescargaArchivo")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request with three lists of Integer and one Boolean. No member sets Order, so the serializer
    ''' writes them in alphabetical order: IDArchivos, IDDiferentes, IDs, IncluirBytes. Renaming a
    ''' property changes both its XML name and its position, and the receiving side must match both.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="ObtenerParteArchivosSolicitud")>  _
    Public Class ObtenerParteArchivosSolicitud
        Inherits DraveTia.BackupStudioService2Reference.SolicitudServicio
        
        ''' <summary>
        ''' All three list fields start as Nothing. A Nothing list is written as a nil element and
        ''' an empty list as an empty element, so a caller that means "no entries" must decide which
        ''' one to send.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDArchivosField As System.Collections.Generic.List(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDDiferentesField As System.Collections.Generic.List(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDsField As System.Collections.Generic.List(Of Integer)
        
        ''' <summary>
        ''' Defaults to False. Because the setter compares with Equals, assigning False to a fresh
        ''' instance raises no event.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IncluirBytesField As Boolean
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad IDArchivos.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IDArchivos() As System.Collections.Generic.List(Of Integer)
            Get
                ' Returns the live list, so items added through it are included the next time this
                ' request is serialized, and no event is raised.
                Return Me.IDArchivosField
            End Get
            Set
                ' Only the list reference is compared. Adding, removing or replacing items inside
                ' the current list never raises PropertyChanged; listeners hear of a change only
                ' when a different List instance is assigned.
                If (Object.ReferenceEquals(Me.IDArchivosField, value) <> true) Then
                    Me.IDArchivosField = value
                    Me.RaisePropertyChanged("IDArchivos")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad IDDiferentes.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IDDiferentes() As System.Collections.Generic.List(Of Integer)
            Get
                Return Me.IDDiferentesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IDDiferentesField, value) <> true) Then
                    Me.IDDiferentesField = value
                    Me.RaisePropertyChanged("IDDiferentes")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad IDs.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IDs() As System.Collections.Generic.List(Of Integer)
            Get
                Return Me.IDsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IDsField, value) <> true) Then
                    Me.IDsField = value
                    Me.RaisePropertyChanged("IDs")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad IncluirBytes.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IncluirBytes() As Boolean
            Get
                Return Me.IncluirBytesField
            End Get
            Set
                ' Booleans compare by value, so only a real flip between False and True stores and
                ' notifies. Repeating the current value is silent.
                If (Me.IncluirBytesField.Equals(value) <> true) Then
                    Me.IncluirBytesField = value
                    Me.RaisePropertyChanged("IncluirBytes")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request that carries one ParteArchivo record, whose byte payload travels inside it; the
    ''' request adds nothing beyond that single member.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="GuardarParteArchivoSolicitud")>  _
    Public Class GuardarParteArchivoSolicitud
        Inherits DraveTia.BackupStudioService2Reference.SolicitudServicio
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ParteArchivoField As DraveTia.BackupStudioService2Reference.ParteArchivo
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad ParteArchivo.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ParteArchivo() As DraveTia.BackupStudioService2Reference.ParteArchivo
            Get
                ' Hands out the stored ParteArchivo itself, so changing its Bytes or Orden through
                ' this reference alters the request without notifying at this level.
                Return Me.ParteArchivoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ParteArchivoField, value) <> true) Then
                    Me.ParteArchivoField = value
                    Me.RaisePropertyChanged("ParteArchivo")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request with two String lists and two Integer lists, each optional and independent; the
    ''' class neither relates nor validates them. With no Order on any member, they serialize as
    ''' Checksums, IDDiferentes, IDs, Nombres.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="ObtenerArchivosSolicitud")>  _
    Public Class ObtenerArchivosSolicitud
        Inherits DraveTia.BackupStudioService2Reference.SolicitudServicio
        
        ''' <summary>
        ''' The String list fields, like the Integer ones below, stay Nothing until assigned.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ChecksumsField As System.Collections.Generic.List(Of String)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDDiferentesField As System.Collections.Generic.List(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDsField As System.Collections.Generic.List(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NombresField As System.Collections.Generic.List(Of String)
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad Checksums.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Checksums() As System.Collections.Generic.List(Of String)
            Get
                Return Me.ChecksumsField
            End Get
            Set
                ' Like every list setter here, this compares identity only, so editing the
                ' existing list in place does not notify.
                If (Object.ReferenceEquals(Me.ChecksumsField, value) <> true) Then
                    Me.ChecksumsField = value
                    Me.RaisePropertyChanged("Checksums")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad IDDiferentes.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IDDiferentes() As System.Collections.Generic.List(Of Integer)
            Get
                Return Me.IDDiferentesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IDDiferentesField, value) <> true) Then
                    Me.IDDiferentesField = value
                    Me.RaisePropertyChanged("IDDiferentes")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad IDs.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IDs() As System.Collections.Generic.List(Of Integer)
            Get
                Return Me.IDsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IDsField, value) <> true) Then
                    Me.IDsField = value
                    Me.RaisePropertyChanged("IDs")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad Nombres.
        '''</summary>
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
    End Class
    
    ''' <summary>
    ''' Record adding a name string and a checksum string to BaseModel's identifier, timestamps and
    ''' status. Base members come first, so the full sequence is ID, FHCreacion, FHModificacion,
    ''' RStatus, then Nombre (no Order) and Checksum (Order 1). The data contract serializer expects
    ''' that order when reading too. An element that arrives out of sequence is treated as unknown
    ''' and kept in ExtensionData, and its property keeps its default.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="Archivo")>  _
    Public Class Archivo
        Inherits DraveTia.BackupStudioService2Reference.BaseModel
        
        ''' <summary>
        ''' Both string fields start as Nothing, and nothing in this class checks their format or
        ''' length.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NombreField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ChecksumField As String
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad Nombre.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Nombre() As String
            Get
                Return Me.NombreField
            End Get
            Set
                ' Strings compare by reference, not by content. Assigning a different String
                ' instance with the same text, for example one built by concatenation, still
                ' stores it and raises PropertyChanged for Nombre.
                If (Object.ReferenceEquals(Me.NombreField, value) <> true) Then
                    Me.NombreField = value
                    Me.RaisePropertyChanged("Nombre")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad Checksum.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property Checksum() As String
            Get
                Return Me.ChecksumField
            End Get
            Set
                ' Same identity rule as Nombre. Order:=1 puts Checksum after Nombre, because
                ' members without an Order come first among a class's own members.
                If (Object.ReferenceEquals(Me.ChecksumField, value) <> true) Then
                    Me.ChecksumField = value
                    Me.RaisePropertyChanged("Checksum")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Root of the record types. It holds an Integer ID, a creation Date, an optional modification
    ''' Date and a Short status; it also keeps unknown XML in ExtensionData and provides
    ''' PropertyChanged for every subclass. The KnownType list lets a value declared as BaseModel be
    ''' written and read as one of the listed subclasses; a subclass left off the list fails to
    ''' serialize in that position.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Compartido.V1", Name:="BaseModel"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.CambioBD)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.PaqueteDescarga)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.PaqueteDescargaArchivo)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.ParteArchivo)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.Archivo))>  _
    Public Class BaseModel
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds elements that a read could not map to any DataMember, so they can be written back
        ''' out on re-serialization. NonSerialized keeps this field out of the classic
        ''' [Serializable] formatters, so that path drops the unknown data.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Integer identifier, 0 until set. Because no member is marked IsRequired, a missing ID
        ''' element simply leaves 0 rather than failing the read.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDField As Integer
        
        ''' <summary>
        ''' Not nullable, so a value that was never set, or an element absent from the XML, leaves
        ''' Date.MinValue rather than Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FHCreacionField As Date
        
        ''' <summary>
        ''' Nullable Date. Nothing means no value was set, and it serializes as a nil element
        ''' instead of a default Date, unlike FHCreacion.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FHModificacionField? As Date
        
        ''' <summary>
        ''' Short status code. This class gives its values no meaning or range, so any Short from
        ''' -32768 to 32767 is accepted.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RStatusField As Short
        
        ''' <summary>
        ''' Implements IExtensibleDataObject. Browsable(False) hides the property from property
        ''' grids and designers; the serializer reads and writes it directly.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' Returns what the last read stored, or Nothing on an instance built in code.
                Return Me.extensionDataField
            End Get
            Set
                ' Assigned with no change check and no PropertyChanged, since it is not a data
                ' member. Replacing it discards whatever unknown elements were kept.
                Me.extensionDataField = value
            End Set
        End Property
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad ID.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ID() As Integer
            Get
                Return Me.IDField
            End Get
            Set
                ' Integer comparison by value: setting 5 over 5 neither stores nor notifies, while
                ' 5 over 6 does both.
                If (Me.IDField.Equals(value) <> true) Then
                    Me.IDField = value
                    Me.RaisePropertyChanged("ID")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad FHCreacion.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property FHCreacion() As Date
            Get
                Return Me.FHCreacionField
            End Get
            Set
                ' Date.Equals compares only the tick count and ignores Kind. Switching a value
                ' between local and UTC with the same ticks is therefore treated as no change and
                ' raises nothing.
                If (Me.FHCreacionField.Equals(value) <> true) Then
                    Me.FHCreacionField = value
                    Me.RaisePropertyChanged("FHCreacion")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad FHModificacion.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property FHModificacion() As Date?
            Get
                Return Me.FHModificacionField
            End Get
            Set
                ' Nullable(Of Date).Equals treats two Nothing values as equal and Nothing versus
                ' any Date as different. Clearing a set time notifies once, and clearing it again
                ' is silent; when both sides hold values, ticks are compared as for FHCreacion.
                If (Me.FHModificacionField.Equals(value) <> true) Then
                    Me.FHModificacionField = value
                    Me.RaisePropertyChanged("FHModificacion")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad RStatus.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public Property RStatus() As Short
            Get
                Return Me.RStatusField
            End Get
            Set
                ' Status codes compare by value, so only a different Short triggers storage and
                ' notification.
                If (Me.RStatusField.Equals(value) <> true) Then
                    Me.RStatusField = value
                    Me.RaisePropertyChanged("RStatus")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Shared by every record type. Visual Basic lets only the declaring class raise an event,
        ''' which is why subclass setters go through RaisePropertyChanged.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The name passed must match the property name exactly for bound listeners to refresh the
        ''' right member. Handlers run synchronously on the setter's thread before the setter
        ''' returns. With no handler attached, RaiseEvent does nothing and throws nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Record adding an Integer, a Date and a String to BaseModel. Its own elements follow the
    ''' base's as VersionCodigo (no Order), Fecha (Order 1), Comando (Order 2).
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="CambioBD")>  _
    Public Class CambioBD
        Inherits DraveTia.BackupStudioService2Reference.BaseModel
        
        ''' <summary>
        ''' VersionCodigo starts at 0, Fecha at Date.MinValue and Comando at Nothing; the class
        ''' validates none of them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VersionCodigoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FechaField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ComandoField As String
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad VersionCodigo.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property VersionCodigo() As Integer
            Get
                Return Me.VersionCodigoField
            End Get
            Set
                If (Me.VersionCodigoField.Equals(value) <> true) Then
                    Me.VersionCodigoField = value
                    Me.RaisePropertyChanged("VersionCodigo")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad Fecha.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public Property Fecha() As Date
            Get
                Return Me.FechaField
            End Get
            Set
                ' As with FHCreacion, Date equality ignores Kind, so only a different tick count
                ' notifies.
                If (Me.FechaField.Equals(value) <> true) Then
                    Me.FechaField = value
                    Me.RaisePropertyChanged("Fecha")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad Comando.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property Comando() As String
            Get
                Return Me.ComandoField
            End Get
            Set
                ' Compared by reference like every other string here, so equal text in a new
                ' instance still counts as a change.
                If (Object.ReferenceEquals(Me.ComandoField, value) <> true) Then
                    Me.ComandoField = value
                    Me.RaisePropertyChanged("Comando")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Record adding a TipoPaquete and two strings to BaseModel, with its own elements ordered
    ''' Tipo, Nombre (Order 1), Version (Order 2). Version is a plain String, so any text, including
    ''' Nothing, is accepted without parsing.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="PaqueteDescarga")>  _
    Public Class PaqueteDescarga
        Inherits DraveTia.BackupStudioService2Reference.BaseModel
        
        ''' <summary>
        ''' Starts at the enum's zero member, PaqueteDescarga, both when never set and when the
        ''' element is absent from the XML.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TipoField As DraveTia.BackupStudioService2Reference.PaqueteDescarga.TipoPaquete
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NombreField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VersionField As String
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad Tipo.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Tipo() As DraveTia.BackupStudioService2Reference.PaqueteDescarga.TipoPaquete
            Get
                Return Me.TipoField
            End Get
            Set
                ' Enum values compare with Equals on the underlying Short, so reassigning the
                ' current member is silent.
                If (Me.TipoField.Equals(value) <> true) Then
                    Me.TipoField = value
                    Me.RaisePropertyChanged("Tipo")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad Nombre.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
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
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad Version.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property Version() As String
            Get
                Return Me.VersionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.VersionField, value) <> true) Then
                    Me.VersionField = value
                    Me.RaisePropertyChanged("Version")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Short-backed enum nested in PaqueteDescarga, with its own contract name. Each member has
        ''' EnumMember without a Value, so the XML carries the member name, not the number. Renaming
        ''' a member therefore changes the wire text, while the numbers 0 to 3 matter only in memory
        ''' and in casts. A Short outside 0 to 3 cast into this type cannot be serialized, because
        ''' it matches no EnumMember.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
         System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="PaqueteDescarga.TipoPaquete")>  _
        Public Enum TipoPaquete As Short
            
            ''' <summary>
            ''' Being the zero member, it is also what a TipoPaquete holds when its element is
            ''' missing, so a missing Tipo cannot be told apart from this member.
            ''' </summary>
            <System.Runtime.Serialization.EnumMemberAttribute()>  _
            PaqueteDescarga = 0
            
            <System.Runtime.Serialization.EnumMemberAttribute()>  _
            VersionHorizon = 1
            
            <System.Runtime.Serialization.EnumMemberAttribute()>  _
            VersionActualizador = 2
            
            <System.Runtime.Serialization.EnumMemberAttribute()>  _
            VersionBackupStudio = 3
        End Enum
    End Class
    
    ''' <summary>
    ''' Record adding an Integer IDPaqueteDescarga, a name and a checksum string to BaseModel. Its
    ''' own elements serialize as IDPaqueteDescarga and Nombre (no Order, so alphabetical), then
    ''' Checksum (Order 2). No member uses Order 1, which changes nothing, since only relative order
    ''' counts.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="PaqueteDescargaArchivo")>  _
    Public Class PaqueteDescargaArchivo
        Inherits DraveTia.BackupStudioService2Reference.BaseModel
        
        ''' <summary>
        ''' 0 until set; nothing here checks the value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDPaqueteDescargaField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NombreField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ChecksumField As String
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad IDPaqueteDescarga.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IDPaqueteDescarga() As Integer
            Get
                Return Me.IDPaqueteDescargaField
            End Get
            Set
                If (Me.IDPaqueteDescargaField.Equals(value) <> true) Then
                    Me.IDPaqueteDescargaField = value
                    Me.RaisePropertyChanged("IDPaqueteDescarga")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad Nombre.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad Checksum.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property Checksum() As String
            Get
                Return Me.ChecksumField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ChecksumField, value) <> true) Then
                    Me.ChecksumField = value
                    Me.RaisePropertyChanged("Checksum")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Record adding an Integer IDArchivo, an Integer Orden and a byte array to BaseModel,
    ''' serialized after the base's members as IDArchivo, Orden, then Bytes (Order 2). The data
    ''' contract serializer writes a Byte array as one base64 text element of about four thirds the
    ''' raw length: 3000 bytes become 4000 characters.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="ParteArchivo")>  _
    Public Class ParteArchivo
        Inherits DraveTia.BackupStudioService2Reference.BaseModel
        
        ''' <summary>
        ''' IDArchivo and Orden default to 0. The class does not check that they are positive or
        ''' consistent with any other record.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDArchivoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OrdenField As Integer
        
        ''' <summary>
        ''' Nothing until set. A Nothing array is written as a nil element, and a length-0 array as
        ''' an empty one.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BytesField() As Byte
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad IDArchivo.
        '''</summary>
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
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad Orden.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad Bytes.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public Property Bytes() As Byte()
            Get
                Return Me.BytesField
            End Get
            Set
                ' The array is compared by reference. Writing new bytes into the existing array
                ' raises nothing, while an identical copy in a new array does raise. The caller's
                ' array is stored as given, so later edits by either side are shared.
                If (Object.ReferenceEquals(Me.BytesField, value) <> true) Then
                    Me.BytesField = value
                    Me.RaisePropertyChanged("Bytes")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request with an Integer list and a TipoPaquete list, serialized as IDs, then Tipos. Every
    ''' entry in Tipos must be a defined TipoPaquete member, or serializing the request fails.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="ObtenerPaqueteDescargasSolicitud")>  _
    Public Class ObtenerPaqueteDescargasSolicitud
        Inherits DraveTia.BackupStudioService2Reference.SolicitudServicio
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDsField As System.Collections.Generic.List(Of Integer)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TiposField As System.Collections.Generic.List(Of DraveTia.BackupStudioService2Reference.PaqueteDescarga.TipoPaquete)
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IDs() As System.Collections.Generic.List(Of Integer)
            Get
                Return Me.IDsField
            End Get
            Set
                ' Reference comparison as elsewhere: Add or Remove on the current list does not
                ' notify.
                If (Object.ReferenceEquals(Me.IDsField, value) <> true) Then
                    Me.IDsField = value
                    Me.RaisePropertyChanged("IDs")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Tipos() As System.Collections.Generic.List(Of DraveTia.BackupStudioService2Reference.PaqueteDescarga.TipoPaquete)
            Get
                Return Me.TiposField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TiposField, value) <> true) Then
                    Me.TiposField = value
                    Me.RaisePropertyChanged("Tipos")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request whose only member is an Integer list. Leaving it Nothing sends a nil element rather
    ''' than an empty list.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="ObtenerPaqueteDescargaArchivosSolicitud")>  _
    Public Class ObtenerPaqueteDescargaArchivosSolicitud
        Inherits DraveTia.BackupStudioService2Reference.SolicitudServicio
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IDPaqueteDescargasField As System.Collections.Generic.List(Of Integer)
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IDPaqueteDescargas() As System.Collections.Generic.List(Of Integer)
            Get
                Return Me.IDPaqueteDescargasField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IDPaqueteDescargasField, value) <> true) Then
                    Me.IDPaqueteDescargasField = value
                    Me.RaisePropertyChanged("IDPaqueteDescargas")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Base of all request types. It declares no data members of its own, only ExtensionData and
    ''' PropertyChanged, so each element of a request comes from its subclass. The KnownType list
    ''' must name every request subclass that is sent where SolicitudServicio is declared; a
    ''' subclass missing from it fails to serialize there.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Compartido.V1", Name:="SolicitudServicio"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.GuardarPaqueteDescargaArchivoSolicitud)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.ObtenerParteArchivosSolicitud)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.GuardarParteArchivoSolicitud)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.ObtenerArchivosSolicitud)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.GuardarArchivoSolicitud)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.BorrarArchivoSolicitud)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.ObtenerCambioBDsSolicitud)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.GuardarCambioBDSolicitud)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargasSolicitud)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.GuardarPaqueteDescargaSolicitud)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargaArchivosSolicitud))>  _
    Public Class SolicitudServicio
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same role as BaseModel's field: elements unknown to a read are held here and written
        ''' back out, and NonSerialized excludes them from the classic formatters.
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
        ''' A separate event from the ones on BaseModel and RespuestaServicio, because the three
        ''' bases are unrelated classes, so a handler must subscribe on each object it watches.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Only route by which subclasses raise PropertyChanged; pass the exact property name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request with no members of its own. Its XML holds nothing beyond the type attribute written
    ''' when it stands in for SolicitudServicio and any extension data kept from a previous read.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="GuardarArchivoSolicitud")>  _
    Public Class GuardarArchivoSolicitud
        Inherits DraveTia.BackupStudioService2Reference.SolicitudServicio
        
    End Class
    
    ''' <summary>
    ''' Likewise memberless; its contract name alone distinguishes it on the wire from the other
    ''' requests.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="BorrarArchivoSolicitud")>  _
    Public Class BorrarArchivoSolicitud
        Inherits DraveTia.BackupStudioService2Reference.SolicitudServicio
        
    End Class
    
    ''' <summary>
    ''' Another memberless request; any data it sends can come only from ExtensionData.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="ObtenerCambioBDsSolicitud")>  _
    Public Class ObtenerCambioBDsSolicitud
        Inherits DraveTia.BackupStudioService2Reference.SolicitudServicio
        
    End Class
    
    ''' <summary>
    ''' Memberless request as well, identified on the wire only by its contract name.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="GuardarCambioBDSolicitud")>  _
    Public Class GuardarCambioBDSolicitud
        Inherits DraveTia.BackupStudioService2Reference.SolicitudServicio
        
    End Class
    
    ''' <summary>
    ''' Memberless request; a value assigned to ExtensionData is the only way it carries content.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="GuardarPaqueteDescargaSolicitud")>  _
    Public Class GuardarPaqueteDescargaSolicitud
        Inherits DraveTia.BackupStudioService2Reference.SolicitudServicio
        
    End Class
    
    ''' <summary>
    ''' Base of all response types, mirroring SolicitudServicio with no data members, just
    ''' ExtensionData and PropertyChanged. Its KnownType list lets a reply declared as
    ''' RespuestaServicio be read as any listed subclass, chosen by the type attribute on the
    ''' incoming element. A reply whose type attribute names a subclass not on the list fails to
    ''' deserialize.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Compartido.V1", Name:="RespuestaServicio"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.GuardarArchivoRespuesta)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.BorrarArchivoRespuesta)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.ObtenerCambioBDsRespuesta)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.GuardarCambioBDRespuesta)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargasRespuesta)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.GuardarPaqueteDescargaRespuesta)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.ObtenerPaqueteDescargaArchivosRespuesta)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.GuardarPaqueteDescargaArchivoRespuesta)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.ObtenerParteArchivosRespuesta)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.GuardarParteArchivoRespuesta)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(DraveTia.BackupStudioService2Reference.ObtenerArchivosRespuesta))>  _
    Public Class RespuestaServicio
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds unrecognised reply elements, such as members these classes lack, so they survive a
        ''' read followed by a write.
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Subclass setters call this; with no handlers attached it does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Response with a single Archivo record. A reply without that element leaves Archivo as
    ''' Nothing, so callers must check it before reading its fields.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="GuardarArchivoRespuesta")>  _
    Public Class GuardarArchivoRespuesta
        Inherits DraveTia.BackupStudioService2Reference.RespuestaServicio
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ArchivoField As DraveTia.BackupStudioService2Reference.Archivo
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad Archivo.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Archivo() As DraveTia.BackupStudioService2Reference.Archivo
            Get
                Return Me.ArchivoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ArchivoField, value) <> true) Then
                    Me.ArchivoField = value
                    Me.RaisePropertyChanged("Archivo")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response that carries nothing but the base's extension data; the type itself is the whole
    ''' result.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="BorrarArchivoRespuesta")>  _
    Public Class BorrarArchivoRespuesta
        Inherits DraveTia.BackupStudioService2Reference.RespuestaServicio
        
    End Class
    
    ''' <summary>
    ''' Response with a list of CambioBD records. A nil element arrives as Nothing and an empty
    ''' element as an empty list, so callers may see either.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="ObtenerCambioBDsRespuesta")>  _
    Public Class ObtenerCambioBDsRespuesta
        Inherits DraveTia.BackupStudioService2Reference.RespuestaServicio
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CambioBDsField As System.Collections.Generic.List(Of DraveTia.BackupStudioService2Reference.CambioBD)
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad CambioBDs.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CambioBDs() As System.Collections.Generic.List(Of DraveTia.BackupStudioService2Reference.CambioBD)
            Get
                Return Me.CambioBDsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CambioBDsField, value) <> true) Then
                    Me.CambioBDsField = value
                    Me.RaisePropertyChanged("CambioBDs")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response with a single CambioBD record, left Nothing when the element is absent.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="GuardarCambioBDRespuesta")>  _
    Public Class GuardarCambioBDRespuesta
        Inherits DraveTia.BackupStudioService2Reference.RespuestaServicio
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CambioBDField As DraveTia.BackupStudioService2Reference.CambioBD
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad CambioBD.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CambioBD() As DraveTia.BackupStudioService2Reference.CambioBD
            Get
                Return Me.CambioBDField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CambioBDField, value) <> true) Then
                    Me.CambioBDField = value
                    Me.RaisePropertyChanged("CambioBD")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response with a list of PaqueteDescarga records. A Tipo in any entry that is not a defined
    ''' TipoPaquete name makes the whole reply fail to deserialize.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="ObtenerPaqueteDescargasRespuesta")>  _
    Public Class ObtenerPaqueteDescargasRespuesta
        Inherits DraveTia.BackupStudioService2Reference.RespuestaServicio
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PaqueteDescargasField As System.Collections.Generic.List(Of DraveTia.BackupStudioService2Reference.PaqueteDescarga)
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad PaqueteDescargas.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PaqueteDescargas() As System.Collections.Generic.List(Of DraveTia.BackupStudioService2Reference.PaqueteDescarga)
            Get
                Return Me.PaqueteDescargasField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PaqueteDescargasField, value) <> true) Then
                    Me.PaqueteDescargasField = value
                    Me.RaisePropertyChanged("PaqueteDescargas")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response with one PaqueteDescarga record; as with the other single-record replies, check for
    ''' Nothing before use.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="GuardarPaqueteDescargaRespuesta")>  _
    Public Class GuardarPaqueteDescargaRespuesta
        Inherits DraveTia.BackupStudioService2Reference.RespuestaServicio
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PaqueteDescargaField As DraveTia.BackupStudioService2Reference.PaqueteDescarga
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad PaqueteDescarga.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PaqueteDescarga() As DraveTia.BackupStudioService2Reference.PaqueteDescarga
            Get
                Return Me.PaqueteDescargaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PaqueteDescargaField, value) <> true) Then
                    Me.PaqueteDescargaField = value
                    Me.RaisePropertyChanged("PaqueteDescarga")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response with a list of PaqueteDescargaArchivo records, Nothing when the reply carries a nil
    ''' element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/PelmeRia.PCL.Archivos.V1", Name:="ObtenerPaqueteDescargaArchivosRespuesta")>  _
    Public Class ObtenerPaqueteDescargaArchivosRespuesta
        Inherits DraveTia.BackupStudioService2Reference.RespuestaServicio
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PaqueteDescargaArchivosField As System.Collections.Generic.List(Of DraveTia.BackupStudioService2Reference.PaqueteDescargaArchivo)
        
        '''<summary>
        '''Retorna o establece el valor de la propiedad PaqueteDescargaArchivos.
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PaqueteDescargaArchivos() As System.Collections.Generic.List(Of DraveTia.BackupStudioService2Reference.PaqueteDescargaArchivo)
            Get
                ' Returns the list as received, without copying, so changes made through it are
                ' visible to every holder of this response.
                Return Me.PaqueteDescargaArchivosField
            End Get
            Set
                ' The same identity check as every list setter: replacing the list instance
                ' notifies, editing its items does not.
                If (Object.ReferenceEquals(Me.PaqueteDescargaArchivosField, value) <> true) Then
                    Me.PaqueteDescargaArchivosField = value
                    Me.RaisePropertyChanged("PaqueteDescargaArchivos")
                End If
            End Set
        End Property
    End Class
    
End Namespace
