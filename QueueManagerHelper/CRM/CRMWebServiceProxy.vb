' Declares XML-serializable data classes for the CRM 2007 web service namespace: ownership targets
' that each wrap an entity id, a family of optional parameters, and several organization request
' messages. None of the classes holds logic; each is a private field paired with a public
' property, and XmlSerializer reads and writes those properties when a message is built or parsed.
' A caller creates a concrete class, sets its properties, and passes it where the base type
' (TargetOwned, OptionalParameter or Request) is expected. The concrete class then decides the
' xsi:type written on the wire. Value-typed members such as Guid, Boolean and Integer are always
' written, while reference members left Nothing are dropped from the XML.
Namespace QueueManager.Helper.CRM

#Region "Calling like Activity Requests"

#Region "Activity "

    ''' <summary>
    ''' Target naming an invoice. XmlTypeAttribute gives no TypeName, so the class name itself
    ''' becomes the XML type name in the service namespace, and renaming the class changes what is
    ''' sent. DebuggerStepThrough makes the debugger step over these accessors, and
    ''' DesignerCategory("code") keeps the designer from opening the file as a component.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TargetOwnedInvoice
        Inherits TargetOwned

        ''' <summary>
        ''' Backing store for EntityId. Because Guid is a value type, the field always holds some
        ''' value, so the serializer writes an EntityId element even if the caller never assigned
        ''' one.
        ''' </summary>
        Private entityIdField As System.Guid

        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                ' The id is stored as given with no check; whatever Guid is assigned here is the
                ' id sent for the invoice.
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Target naming an incident resolution. It has the same shape as the invoice target; only the
    ''' class name differs, and that name is what tells the targets apart once serialized.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TargetOwnedIncidentResolution
        Inherits TargetOwned

        ''' <summary>
        ''' Holds the incident resolution id; there is no null state, so an unassigned target still
        ''' serializes with the default Guid.
        ''' </summary>
        Private entityIdField As System.Guid

        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Target naming an incident. Callers choose this class rather than setting a kind field,
    ''' because the subclass is what identifies the entity type in the XML.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TargetOwnedIncident
        Inherits TargetOwned

        ''' <summary>
        ''' Holds the incident id that the target refers to; the field is written out on every
        ''' serialization.
        ''' </summary>
        Private entityIdField As System.Guid

        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Target naming an import map. Like its siblings it adds a single EntityId to whatever
    ''' TargetOwned contributes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TargetOwnedImportMap
        Inherits TargetOwned

        ''' <summary>
        ''' Holds the import map id; one instance refers to exactly one record.
        ''' </summary>
        Private entityIdField As System.Guid

        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Target naming an import file, serialized under its own type name in the CRM 2007 web service
    ''' namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TargetOwnedImportFile
        Inherits TargetOwned

        ''' <summary>
        ''' Holds the import file id; the setter accepts any Guid without validation.
        ''' </summary>
        Private entityIdField As System.Guid

        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Target naming an import. This is distinct from the import map and import file targets even
    ''' though all three carry only an id.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TargetOwnedImport
        Inherits TargetOwned

        ''' <summary>
        ''' Holds the import id referred to by this target.
        ''' </summary>
        Private entityIdField As System.Guid

        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Target naming a fax. Serializable is applied as well as the XML attributes, so instances can
    ''' also go through runtime serialization.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TargetOwnedFax
        Inherits TargetOwned

        ''' <summary>
        ''' Holds the fax id; reading it before any assignment returns the Guid default rather than
        ''' failing.
        ''' </summary>
        Private entityIdField As System.Guid

        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Target naming an email, built the same way as the fax and invoice targets.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TargetOwnedEmail
        Inherits TargetOwned

        ''' <summary>
        ''' Holds the email id sent with the target.
        ''' </summary>
        Private entityIdField As System.Guid

        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Unlike the other targets here, this one carries the entity kind as data in EntityName
    ''' instead of implying it through the class name. One class can therefore address any entity
    ''' type, but the id alone does not say which entity it belongs to.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TargetOwnedDynamic
        Inherits TargetOwned

        ''' <summary>
        ''' Entity type name as a string. If it is left Nothing, the serializer omits the EntityName
        ''' element entirely rather than writing an empty one.
        ''' </summary>
        Private entityNameField As String
        ''' <summary>
        ''' Holds the record id and is always serialized. It is paired with entityNameField to
        ''' identify a record.
        ''' </summary>
        Private entityIdField As System.Guid

        '''<remarks/>
        Public Property EntityName() As String
            Get
                ' Returns the stored name unchanged; no trimming or case folding is applied.
                Return Me.entityNameField
            End Get
            Set(ByVal value As String)
                Me.entityNameField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Target naming a duplicate detection rule, by id only.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TargetOwnedDuplicateRule
        Inherits TargetOwned

        ''' <summary>
        ''' Holds the duplicate rule id for this target.
        ''' </summary>
        Private entityIdField As System.Guid

        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Target naming a contract; its structure is the common single-id pattern.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TargetOwnedContract
        Inherits TargetOwned

        ''' <summary>
        ''' Holds the contract id; nothing ties this field to the other targets' fields, so each
        ''' instance is independent.
        ''' </summary>
        Private entityIdField As System.Guid

        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Target naming a campaign activity. This is a separate type from the campaign target, so
    ''' passing one where the other is meant changes the entity addressed.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TargetOwnedCampaignActivity
        Inherits TargetOwned

        ''' <summary>
        ''' Holds the campaign activity id.
        ''' </summary>
        Private entityIdField As System.Guid

        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Target naming a campaign.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TargetOwnedCampaign
        Inherits TargetOwned

        ''' <summary>
        ''' Holds the campaign id sent with the target.
        ''' </summary>
        Private entityIdField As System.Guid

        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Target naming a bulk delete operation, again carrying only an EntityId.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TargetOwnedBulkDeleteOperation
        Inherits TargetOwned

        ''' <summary>
        ''' Holds the bulk delete operation id.
        ''' </summary>
        Private entityIdField As System.Guid

        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Target naming an asynchronous operation record.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TargetOwnedAsyncOperation
        Inherits TargetOwned

        ''' <summary>
        ''' Holds the async operation id; as with the other targets, no id format check is made
        ''' locally.
        ''' </summary>
        Private entityIdField As System.Guid

        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Target naming an appointment.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TargetOwnedAppointment
        Inherits TargetOwned

        ''' <summary>
        ''' Holds the appointment id written into the target element.
        ''' </summary>
        Private entityIdField As System.Guid

        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Target naming an annotation.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TargetOwnedAnnotation
        Inherits TargetOwned

        ''' <summary>
        ''' Holds the annotation id for this target.
        ''' </summary>
        Private entityIdField As System.Guid

        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Target naming an account; it closes the set of single-id targets.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TargetOwnedAccount
        Inherits TargetOwned

        ''' <summary>
        ''' Holds the account id that the target serializes.
        ''' </summary>
        Private entityIdField As System.Guid

        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property
    End Class

#End Region 'Activity

#Region "OptionalParameter "

    ''' <summary>
    ''' Abstract root of the optional parameters. Each XmlInclude registers one concrete subclass so
    ''' that XmlSerializer accepts it where a member is typed as OptionalParameter and writes the
    ''' matching xsi:type. A new subclass that is not listed here makes serialization throw an
    ''' InvalidOperationException about an unexpected type. The seven includes correspond to the
    ''' seven subclasses below.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RequestIdOptionalParameter)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(RegardingObjectIdOptionalParameter)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PersistInSyncOptionalParameter)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ExportIdsOptionalParameter)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OfflineDataOptionalParameter)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CreateDuplicatesOptionalParameter)), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CallPriorityOptionalParameter))> _
    Public MustInherit Class OptionalParameter
    End Class

#Region "RequestId Class "

    ''' <summary>
    ''' Optional parameter that carries a request id as a Guid.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class RequestIdOptionalParameter
        Inherits OptionalParameter

        ''' <summary>
        ''' Guid payload; it is always present in the XML once the parameter object exists.
        ''' </summary>
        Private valueField As System.Guid

        '''<remarks/>
        Public Property Value() As System.Guid
            Get
                Return Me.valueField
            End Get
            Set(ByVal value As System.Guid)
                ' Inside this setter, value is the parameter, not the Value property, so the
                ' assignment stores the incoming Guid rather than recursing into the property.
                Me.valueField = value
            End Set
        End Property
    End Class

#End Region 'RequestId Class

#Region "RegardingObjectId Class"

    ''' <summary>
    ''' Optional parameter that carries the id of a related record as a Guid.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class RegardingObjectIdOptionalParameter
        Inherits OptionalParameter

        ''' <summary>
        ''' Holds the related record id; the class has no entity type name, only the id.
        ''' </summary>
        Private valueField As System.Guid

        '''<remarks/>
        Public Property Value() As System.Guid
            Get
                Return Me.valueField
            End Get
            Set(ByVal value As System.Guid)
                ' The incoming Guid is stored without checks. As in the other setters, the
                ' lowercase parameter shadows the property of the same name.
                Me.valueField = value
            End Set
        End Property
    End Class

#End Region 'RegardingObjectId Class

#Region "PersistInSync Class"

    ''' <summary>
    ''' Optional parameter with a Boolean flag.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class PersistInSyncOptionalParameter
        Inherits OptionalParameter

        ''' <summary>
        ''' Defaults to False, so an instance created without setting Value still sends False
        ''' instead of leaving the flag out.
        ''' </summary>
        Private valueField As Boolean

        '''<remarks/>
        Public Property Value() As Boolean
            Get
                Return Me.valueField
            End Get
            Set(ByVal value As Boolean)
                Me.valueField = value
            End Set
        End Property
    End Class

#End Region 'PersistInSync Class

#Region "OfflineData Class"

    ''' <summary>
    ''' The only optional parameter with two members, a Name and a Value, both strings. They are
    ''' serialized in the order declared.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class OfflineDataOptionalParameter
        Inherits OptionalParameter

        ''' <summary>
        ''' Name half of the pair; left Nothing, its element is omitted from the XML.
        ''' </summary>
        Private nameField As String

        ''' <summary>
        ''' Value half of the pair; a Nothing value is dropped from the XML just like the name, so
        ''' the two can be sent independently.
        ''' </summary>
        Private valueField As String

        '''<remarks/>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                Me.nameField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(ByVal value As String)
                ' Stores the string reference as given; no length or content check is made.
                Me.valueField = value
            End Set
        End Property
    End Class

#End Region 'OfflineData Class

#Region "ExportIds Class"

    ''' <summary>
    ''' Optional parameter with a Boolean flag. Creating the object sends the flag, so to leave it
    ''' unsent, the parameter object itself must be left out.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class ExportIdsOptionalParameter
        Inherits OptionalParameter

        ''' <summary>
        ''' Boolean payload, False until assigned.
        ''' </summary>
        Private valueField As Boolean

        '''<remarks/>
        Public Property Value() As Boolean
            Get
                Return Me.valueField
            End Get
            Set(ByVal value As Boolean)
                Me.valueField = value
            End Set
        End Property
    End Class

#End Region 'ExportIds Class

#Region "CreateDuplicates Class"

    ''' <summary>
    ''' Optional parameter with a Boolean flag. Its layout is identical to the other Boolean
    ''' parameters; only the XML type name distinguishes them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class CreateDuplicatesOptionalParameter
        Inherits OptionalParameter

        ''' <summary>
        ''' Flag value; it starts False, so setting it is needed to send True.
        ''' </summary>
        Private valueField As Boolean

        '''<remarks/>
        Public Property Value() As Boolean
            Get
                Return Me.valueField
            End Get
            Set(ByVal value As Boolean)
                Me.valueField = value
            End Set
        End Property
    End Class

#End Region 'CreateDuplicates Class

#Region "CallPriority Class "

    ''' <summary>
    ''' Optional parameter carrying an Integer priority.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class CallPriorityOptionalParameter
        Inherits OptionalParameter

        ''' <summary>
        ''' Integer payload, 0 until assigned. No range is checked here, so any Integer, negative
        ''' included, is sent as set.
        ''' </summary>
        Private valueField As Integer

        '''<remarks/>
        Public Property Value() As Integer
            Get
                Return Me.valueField
            End Get
            Set(ByVal value As Integer)
                Me.valueField = value
            End Set
        End Property
    End Class

#End Region 'CallPriority Class

#End Region 'OptionalParameter

#Region "OrganizationRequest Classes"

#Region "WinQuoteRequest Class "

    ''' <summary>
    ''' Request that carries a quote close entity and a status code. Setters here use Value with a
    ''' capital V; Visual Basic names are case-insensitive, so it is the setter parameter all the
    ''' same.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute, _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class WinQuoteRequest
        Inherits Request

        ''' <summary>
        ''' Close record sent with the request, typed as the general BusinessEntity so that any
        ''' entity subclass can be assigned.
        ''' </summary>
        Private quoteCloseField As BusinessEntity

        ''' <summary>
        ''' Status code sent as a raw Integer; it is 0 unless assigned, and no local check limits
        ''' it.
        ''' </summary>
        Private statusField As Integer

        '''<remarks/>
        Public Property QuoteClose() As BusinessEntity
            Get
                Return Me.quoteCloseField
            End Get
            Set(ByVal value As BusinessEntity)
                ' Stores the reference, not a copy of its contents, so later changes to the same
                ' entity object show up when the request is serialized.
                Me.quoteCloseField = Value
            End Set
        End Property

        '''<remarks/>
        Public Property Status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As Integer)
                Me.statusField = Value
            End Set
        End Property
    End Class

#End Region 'WinQuoteRequest Class

#Region "WinOpportunityRequest Class "

    ''' <summary>
    ''' Request that carries an opportunity close entity and a status code, following the same
    ''' pattern as the quote request.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class WinOpportunityRequest
        Inherits Request

        ''' <summary>
        ''' Close record for the opportunity, held as a BusinessEntity reference.
        ''' </summary>
        Private opportunityCloseField As BusinessEntity

        ''' <summary>
        ''' Status code for the win. It is an unchecked Integer whose default is 0.
        ''' </summary>
        Private statusField As Integer

        '''<remarks/>
        Public Property OpportunityClose() As BusinessEntity
            Get
                Return Me.opportunityCloseField
            End Get
            Set(ByVal value As BusinessEntity)
                Me.opportunityCloseField = Value
            End Set
        End Property

        '''<remarks/>
        Public Property Status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As Integer)
                Me.statusField = Value
            End Set
        End Property
    End Class

#End Region 'WinOpportunityRequest Class

#Region "WhoAmIRequest Class "

    ''' <summary>
    ''' Request with no members of its own. Only its type, and whatever Request supplies, goes on
    ''' the wire.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class WhoAmIRequest
        Inherits Request
    End Class

#End Region 'WhoAmIRequest Class

#Region "ValidateSavedQueryRequest Class "

    ''' <summary>
    ''' Request that carries a fetch query string and an Integer query type.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class ValidateSavedQueryRequest
        Inherits Request

        ''' <summary>
        ''' The query text is kept as a plain string; no XML parsing or validation happens in this
        ''' class.
        ''' </summary>
        Private fetchXmlField As String

        ''' <summary>
        ''' Query type as an Integer, 0 unless set, and always serialized.
        ''' </summary>
        Private queryTypeField As Integer

        '''<remarks/>
        Public Property FetchXml() As String
            Get
                Return Me.fetchXmlField
            End Get
            Set(ByVal value As String)
                Me.fetchXmlField = Value
            End Set
        End Property

        Public Property QueryType() As Integer
            Get
                Return Me.queryTypeField
            End Get
            Set(ByVal value As Integer)
                Me.queryTypeField = Value
            End Set
        End Property
    End Class

#End Region 'ValidateSavedQueryRequest Class

#Region "UtcTimeFromLocalTimeRequest Class "

    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class UtcTimeFromLocalTimeRequest
        Inherits Request

        ''' <summary>
        ''' Time zone code as an Integer. The default of 0 is sent if the caller forgets to set it,
        ''' because value types are never omitted.
        ''' </summary>
        Private timeZoneCodeField As Integer

        ''' <summary>
        ''' Local time to convert, held as a CrmDateTime.
        ''' </summary>
        Private localTimeField As CrmDateTime

        '''<remarks/>
        Public Property TimeZoneCode() As Integer
            Get
                Return Me.timeZoneCodeField
            End Get
            Set(ByVal value As Integer)
                Me.timeZoneCodeField = Value
            End Set
        End Property

        '''<remarks/>
        Public Property LocalTime() As CrmDateTime
            Get
                Return Me.localTimeField
            End Get
            Set(ByVal value As CrmDateTime)
                ' Stores the reference that was passed in; a later change to that object before
                ' serialization alters the time sent.
                Me.localTimeField = Value
            End Set
        End Property
    End Class

#End Region 'UtcTimeFromLocalTimeRequest Class

#Region "UpdateUserSettingsSystemUserRequest Class "

    ''' <summary>
    ''' Request that pairs a user id with a settings entity.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class UpdateUserSettingsSystemUserRequest
        Inherits Request

        ''' <summary>
        ''' Id of the user whose settings are targeted; it is always written.
        ''' </summary>
        Private userIdField As System.Guid

        ''' <summary>
        ''' Settings payload as a BusinessEntity; if it is left Nothing, the element is not written.
        ''' </summary>
        Private settingsField As BusinessEntity

        '''<remarks/>
        Public Property UserId() As System.Guid
            Get
                Return Me.userIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.userIdField = Value
            End Set
        End Property

        '''<remarks/>
        Public Property Settings() As BusinessEntity
            Get
                Return Me.settingsField
            End Get
            Set(ByVal value As BusinessEntity)
                Me.settingsField = Value
            End Set
        End Property
    End Class

#End Region 'UpdateUserSettingsSystemUserRequest Class

#Region "UnregisterSolutionRequest Class "

    ''' <summary>
    ''' Request that names a plugin assembly by id.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class UnregisterSolutionRequest
        Inherits Request

        ''' <summary>
        ''' Plugin assembly id; it is the request's only member besides what Request contributes.
        ''' </summary>
        Private pluginAssemblyIdField As System.Guid

        '''<remarks/>
        Public Property PluginAssemblyId() As System.Guid
            Get
                Return Me.pluginAssemblyIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.pluginAssemblyIdField = Value
            End Set
        End Property
    End Class

#End Region 'UnregisterSolutionRequest Class

#Region "UnpublishDuplicateRuleRequest Class "

    ''' <summary>
    ''' Request that names a duplicate rule by id.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class UnpublishDuplicateRuleRequest
        Inherits Request

        ''' <summary>
        ''' Duplicate rule id; any Guid is accepted by the setter.
        ''' </summary>
        Private duplicateRuleIdField As System.Guid

        '''<remarks/>
        Public Property DuplicateRuleId() As System.Guid
            Get
                Return Me.duplicateRuleIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.duplicateRuleIdField = Value
            End Set
        End Property
    End Class

#End Region 'UnpublishDuplicateRuleRequest Class

#Region "UnlockInvoicePricingRequest Class "

    ''' <summary>
    ''' Request that names an invoice by id.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class UnlockInvoicePricingRequest
        Inherits Request

        ''' <summary>
        ''' Invoice id sent with the request.
        ''' </summary>
        Private invoiceIdField As System.Guid

        '''<remarks/>
        Public Property InvoiceId() As System.Guid
            Get
                Return Me.invoiceIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.invoiceIdField = Value
            End Set
        End Property
    End Class

#End Region 'UnlockInvoicePricingRequest Class

#Region "TransformImportRequest Class "

    ''' <summary>
    ''' Request that names an import by id.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TransformImportRequest
        Inherits Request

        ''' <summary>
        ''' Import id; it is written on every serialization of the request.
        ''' </summary>
        Private importIdField As System.Guid

        '''<remarks/>
        Public Property ImportId() As System.Guid
            Get
                Return Me.importIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.importIdField = Value
            End Set
        End Property
    End Class

#End Region 'TransformImportRequest Class

#End Region 'OrganizationRequest Classes

#End Region 'Calling like Activity Requests

End Namespace
