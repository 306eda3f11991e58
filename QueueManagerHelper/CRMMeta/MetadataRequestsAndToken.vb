' Defines the request objects sent to a metadata web service, the SOAP header that carries
' authentication with each call, a date-time wrapper, several caller-origin types and the event
' arguments returned when an asynchronous Execute call finishes. Each request class inherits
' MetadataServiceRequest and holds only private backing fields behind plain read/write properties.
' A caller fills in the properties and hands the object on for XmlSerializer, which writes the
' public properties as XML in the namespace that each XmlType attribute names. No setter or
' constructor here validates anything, so values, Nothing and arrays are stored exactly as
' assigned. Option Strict Off lets this file rely on implicit narrowing conversions and late
' binding.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace QueueManager.Helper.CRMMeta

    ''' <summary>
    ''' Asks for the metadata of one attribute. DebuggerStepThrough makes the debugger step over
    ''' these accessors rather than into them, and DesignerCategory("code") opens the class in code
    ''' view instead of a designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveAttributeRequest
        Inherits MetadataServiceRequest

        ''' <summary>
        ''' Guid is a value type with no MetadataIdSpecified companion, so XmlSerializer always
        ''' writes this element, even when the caller has set only the two names.
        ''' </summary>
        Private metadataIdField As System.Guid

        ''' <summary>
        ''' This is a reference-typed string, so if it is left as Nothing the element is left out of
        ''' the XML rather than sent empty.
        ''' </summary>
        Private entityLogicalNameField As String

        Private logicalNameField As String

        ''' <summary>
        ''' Defaults to False. Like every Boolean in these requests it has no Specified companion,
        ''' so it is always written, whether or not a caller assigned it.
        ''' </summary>
        Private retrieveAsIfPublishedField As Boolean

        Public Property MetadataId() As System.Guid
            Get
                Return Me.metadataIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.metadataIdField = value
            End Set
        End Property

        Public Property EntityLogicalName() As String
            Get
                Return Me.entityLogicalNameField
            End Get
            Set(ByVal value As String)
                Me.entityLogicalNameField = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized independently of MetadataId. Both forms of identification go out whenever
        ''' they are set, and nothing here makes one exclude the other.
        ''' </summary>
        Public Property LogicalName() As String
            Get
                Return Me.logicalNameField
            End Get
            Set(ByVal value As String)
                Me.logicalNameField = value
            End Set
        End Property

        Public Property RetrieveAsIfPublished() As Boolean
            Get
                Return Me.retrieveAsIfPublishedField
            End Get
            Set(ByVal value As Boolean)
                Me.retrieveAsIfPublishedField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Carries a relationship definition and a lookup attribute definition together, so both travel
    ''' in a single request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CreateOneToManyRequest
        Inherits MetadataServiceRequest

        Private oneToManyRelationshipField As OneToManyMetadata

        Private lookupField As LookupAttributeMetadata

        ''' <summary>
        ''' Each property is a plain pass-through to its field, with no null check. A Nothing value
        ''' is simply omitted from the serialized request.
        ''' </summary>
        Public Property OneToManyRelationship() As OneToManyMetadata
            Get
                Return Me.oneToManyRelationshipField
            End Get
            Set(ByVal value As OneToManyMetadata)
                Me.oneToManyRelationshipField = value
            End Set
        End Property

        Public Property Lookup() As LookupAttributeMetadata
            Get
                Return Me.lookupField
            End Get
            Set(ByVal value As LookupAttributeMetadata)
                Me.lookupField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Creates a many-to-many relationship, and sends the intersect entity's schema name alongside
    ''' the relationship definition.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CreateManyToManyRequest
        Inherits MetadataServiceRequest

        Private manyToManyRelationshipField As ManyToManyMetadata

        ''' <summary>
        ''' If left as Nothing, the element is omitted entirely, so the request then carries only
        ''' the relationship definition.
        ''' </summary>
        Private intersectEntitySchemaNameField As String

        Public Property ManyToManyRelationship() As ManyToManyMetadata
            Get
                Return Me.manyToManyRelationshipField
            End Get
            Set(ByVal value As ManyToManyMetadata)
                Me.manyToManyRelationshipField = value
            End Set
        End Property

        Public Property IntersectEntitySchemaName() As String
            Get
                Return Me.intersectEntitySchemaNameField
            End Get
            Set(ByVal value As String)
                Me.intersectEntitySchemaNameField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Retrieves a relationship. The id is always serialized, and the name is added whenever it is
    ''' set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveRelationshipRequest
        Inherits MetadataServiceRequest

        ''' <summary>
        ''' Always written, because a Guid can never be Nothing and this field has no Specified
        ''' flag.
        ''' </summary>
        Private metadataIdField As System.Guid

        Private nameField As String

        Private retrieveAsIfPublishedField As Boolean

        Public Property MetadataId() As System.Guid
            Get
                Return Me.metadataIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.metadataIdField = value
            End Set
        End Property

        ''' <summary>
        ''' A Nothing Name produces no element, which leaves MetadataId as the only identifier in
        ''' the XML.
        ''' </summary>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set(ByVal value As String)
                Me.nameField = value
            End Set
        End Property

        Public Property RetrieveAsIfPublished() As Boolean
            Get
                Return Me.retrieveAsIfPublishedField
            End Get
            Set(ByVal value As Boolean)
                Me.retrieveAsIfPublishedField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Sends a relationship definition. MergeLabels is a plain Boolean and therefore always
    ''' transmitted, as False when it was never set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class UpdateRelationshipRequest
        Inherits MetadataServiceRequest

        Private relationshipField As RelationshipMetadata

        Private mergeLabelsField As Boolean

        Public Property Relationship() As RelationshipMetadata
            Get
                Return Me.relationshipField
            End Get
            Set(ByVal value As RelationshipMetadata)
                Me.relationshipField = value
            End Set
        End Property

        Public Property MergeLabels() As Boolean
            Get
                Return Me.mergeLabelsField
            End Get
            Set(ByVal value As Boolean)
                Me.mergeLabelsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Addresses one option value of an attribute by the entity and attribute logical names plus
    ''' the integer Value, and carries a new label for it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class UpdateOptionValueRequest
        Inherits MetadataServiceRequest

        Private attributeLogicalNameField As String

        Private entityLogicalNameField As String

        ''' <summary>
        ''' This CrmLabel reference is omitted from the XML when it is Nothing.
        ''' </summary>
        Private labelField As CrmLabel

        ''' <summary>
        ''' An Integer with no Specified flag. An unassigned Value goes out as 0 rather than being
        ''' left out, so assign it before sending.
        ''' </summary>
        Private valueField As Integer

        Private mergeLabelsField As Boolean

        Public Property AttributeLogicalName() As String
            Get
                Return Me.attributeLogicalNameField
            End Get
            Set(ByVal value As String)
                Me.attributeLogicalNameField = value
            End Set
        End Property

        Public Property EntityLogicalName() As String
            Get
                Return Me.entityLogicalNameField
            End Get
            Set(ByVal value As String)
                Me.entityLogicalNameField = value
            End Set
        End Property

        Public Property Label() As CrmLabel
            Get
                Return Me.labelField
            End Get
            Set(ByVal value As CrmLabel)
                Me.labelField = value
            End Set
        End Property

        Public Property Value() As Integer
            Get
                Return Me.valueField
            End Get
            Set(ByVal value As Integer)
                Me.valueField = value
            End Set
        End Property

        ''' <summary>
        ''' Always serialized, so leaving it untouched sends False rather than omitting the choice.
        ''' </summary>
        Public Property MergeLabels() As Boolean
            Get
                Return Me.mergeLabelsField
            End Get
            Set(ByVal value As Boolean)
                Me.mergeLabelsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Addresses one option value in the same way as UpdateOptionValueRequest, but carries no label
    ''' and no merge flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class DeleteOptionValueRequest
        Inherits MetadataServiceRequest

        Private attributeLogicalNameField As String

        Private entityLogicalNameField As String

        ''' <summary>
        ''' Follows the same rule as the update request: this element is never omitted, and it is
        ''' sent as 0 when unassigned.
        ''' </summary>
        Private valueField As Integer

        Public Property AttributeLogicalName() As String
            Get
                Return Me.attributeLogicalNameField
            End Get
            Set(ByVal value As String)
                Me.attributeLogicalNameField = value
            End Set
        End Property

        Public Property EntityLogicalName() As String
            Get
                Return Me.entityLogicalNameField
            End Get
            Set(ByVal value As String)
                Me.entityLogicalNameField = value
            End Set
        End Property

        Public Property Value() As Integer
            Get
                Return Me.valueField
            End Get
            Set(ByVal value As Integer)
                Me.valueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Sends the option values of one attribute as an ordered list held in Values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class OrderOptionRequest
        Inherits MetadataServiceRequest

        Private attributeLogicalNameField As String

        Private entityLogicalNameField As String

        ''' <summary>
        ''' When the field is Nothing, no Values element is written. An empty array writes an empty
        ''' wrapper element, and each entry becomes its own int child element in array order.
        ''' </summary>
        Private valuesField() As Integer

        Public Property AttributeLogicalName() As String
            Get
                Return Me.attributeLogicalNameField
            End Get
            Set(ByVal value As String)
                Me.attributeLogicalNameField = value
            End Set
        End Property

        Public Property EntityLogicalName() As String
            Get
                Return Me.entityLogicalNameField
            End Get
            Set(ByVal value As String)
                Me.entityLogicalNameField = value
            End Set
        End Property

        Public Property Values() As Integer()
            Get
                Return Me.valuesField
            End Get
            Set(ByVal value As Integer())
                ' The setter keeps the caller's array itself, not a copy, so changing its elements
                ' after assignment changes what is serialized. For example, setting Values to {3,
                ' 1, 2} and then writing 9 into index 0 sends 9, 1, 2.
                Me.valuesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Retrieves all entities. The MetadataItems setting travels together with the
    ''' RetrieveAsIfPublished flag, which is always written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveAllEntitiesRequest
        Inherits MetadataServiceRequest

        Private metadataItemsField As MetadataItems

        Private retrieveAsIfPublishedField As Boolean

        Public Property MetadataItems() As MetadataItems
            Get
                Return Me.metadataItemsField
            End Get
            Set(ByVal value As MetadataItems)
                Me.metadataItemsField = value
            End Set
        End Property

        Public Property RetrieveAsIfPublished() As Boolean
            Get
                Return Me.retrieveAsIfPublishedField
            End Get
            Set(ByVal value As Boolean)
                Me.retrieveAsIfPublishedField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Adds a status value. Unlike the option-value requests, it types Value and StateCode as
    ''' CrmNumber rather than Integer, so the always-written Integer rule does not apply to them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class InsertStatusValueRequest
        Inherits MetadataServiceRequest

        Private attributeLogicalNameField As String

        Private entityLogicalNameField As String

        Private labelField As CrmLabel

        ''' <summary>
        ''' Stored by plain assignment, as every other field is. Nothing here ties the value to
        ''' StateCode or checks the two against each other.
        ''' </summary>
        Private valueField As CrmNumber

        Private stateCodeField As CrmNumber

        Public Property AttributeLogicalName() As String
            Get
                Return Me.attributeLogicalNameField
            End Get
            Set(ByVal value As String)
                Me.attributeLogicalNameField = value
            End Set
        End Property

        Public Property EntityLogicalName() As String
            Get
                Return Me.entityLogicalNameField
            End Get
            Set(ByVal value As String)
                Me.entityLogicalNameField = value
            End Set
        End Property

        Public Property Label() As CrmLabel
            Get
                Return Me.labelField
            End Get
            Set(ByVal value As CrmLabel)
                Me.labelField = value
            End Set
        End Property

        Public Property Value() As CrmNumber
            Get
                Return Me.valueField
            End Get
            Set(ByVal value As CrmNumber)
                Me.valueField = value
            End Set
        End Property

        Public Property StateCode() As CrmNumber
            Get
                Return Me.stateCodeField
            End Get
            Set(ByVal value As CrmNumber)
                Me.stateCodeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Its only member is the entity name. Leaving that name as Nothing sends a request carrying
    ''' nothing beyond what MetadataServiceRequest contributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CanBeReferencedRequest
        Inherits MetadataServiceRequest

        Private entityNameField As String

        Public Property EntityName() As String
            Get
                Return Me.entityNameField
            End Get
            Set(ByVal value As String)
                Me.entityNameField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Has the same single EntityName member as CanBeReferencedRequest, and the same behavior when
    ''' the name is Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CanBeReferencingRequest
        Inherits MetadataServiceRequest

        Private entityNameField As String

        Public Property EntityName() As String
            Get
                Return Me.entityNameField
            End Get
            Set(ByVal value As String)
                Me.entityNameField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Takes the name of the referenced entity. GetValidReferencedEntitiesRequest below mirrors it
    ''' with the name of the referencing entity.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class GetValidReferencingEntitiesRequest
        Inherits MetadataServiceRequest

        Private referencedEntityNameField As String

        Public Property ReferencedEntityName() As String
            Get
                Return Me.referencedEntityNameField
            End Get
            Set(ByVal value As String)
                Me.referencedEntityNameField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Has the same shape as the class above, with its single string omitted from the XML when it
    ''' is Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class GetValidReferencedEntitiesRequest
        Inherits MetadataServiceRequest

        Private referencingEntityNameField As String

        Public Property ReferencingEntityName() As String
            Get
                Return Me.referencingEntityNameField
            End Get
            Set(ByVal value As String)
                Me.referencingEntityNameField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Declares no members, so the serialized type name alone identifies this request, plus
    ''' whatever MetadataServiceRequest carries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class GetValidManyToManyRequest
        Inherits MetadataServiceRequest
    End Class

    ''' <summary>
    ''' A date-time wrapper in a different XML namespace from the requests. Its flags and parts are
    ''' written as attributes, and the value is written as element text rather than as child
    ''' elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Public Class CrmDateTime

        ''' <summary>
        ''' Written as the IsNull attribute only when IsNullSpecified is True, because XmlSerializer
        ''' honours the Specified-suffix pattern.
        ''' </summary>
        Private isNullField As Boolean

        ''' <summary>
        ''' XmlSerializer sets this to True on deserialization when the incoming element has an
        ''' IsNull attribute. For example, IsNull = True with IsNullSpecified left False produces no
        ''' IsNull attribute at all.
        ''' </summary>
        Private isNullFieldSpecified As Boolean

        Private dateField As String

        Private timeField As String

        Private valueField As String

        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property IsNull() As Boolean
            Get
                Return Me.isNullField
            End Get
            Set(ByVal value As Boolean)
                Me.isNullField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps this flag out of the XML itself. It only controls whether IsNull is
        ''' emitted.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property IsNullSpecified() As Boolean
            Get
                Return Me.isNullFieldSpecified
            End Get
            Set(ByVal value As Boolean)
                Me.isNullFieldSpecified = value
            End Set
        End Property

        ''' <summary>
        ''' The brackets escape the Date keyword so that both the property and its XML attribute can
        ''' be named date.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property [date]() As String
            Get
                Return Me.dateField
            End Get
            Set(ByVal value As String)
                Me.dateField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property time() As String
            Get
                Return Me.timeField
            End Get
            Set(ByVal value As String)
                Me.timeField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlText makes Value the element's text content, while IsNull, date and time sit on the
        ''' same element as attributes. Every part is a plain string, so no format is parsed or
        ''' checked here.
        ''' </summary>
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(ByVal value As String)
                Me.valueField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The only origin type here with data of its own, which is a timestamp held in the CrmDateTime
    ''' wrapper above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/CoreTypes")>  _
    Public Class OfflineOrigin
        Inherits CallerOrigin

        Private offlineTimestampField As CrmDateTime

        Public Property OfflineTimestamp() As CrmDateTime
            Get
                Return Me.offlineTimestampField
            End Get
            Set(ByVal value As CrmDateTime)
                Me.offlineTimestampField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Carries no members, so only its type distinguishes it from the other CallerOrigin
    ''' subclasses.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/CoreTypes")>  _
    Public Class AsyncServiceOrigin
        Inherits CallerOrigin
    End Class

    ''' <summary>
    ''' An empty marker type, like AsyncServiceOrigin.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/CoreTypes")>  _
    Public Class WebServiceApiOrigin
        Inherits CallerOrigin
    End Class

    ''' <summary>
    ''' An empty marker type as well, distinguished from the others only by its class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/CoreTypes")>  _
    Public Class ApplicationOrigin
        Inherits CallerOrigin
    End Class

    ''' <summary>
    ''' A SOAP header sent with service calls. XmlRoot places the header element in the web-services
    ''' namespace, while XmlType keeps its content type in the core-types namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices", IsNullable:=false),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/CoreTypes")>  _
    Public Class CrmAuthenticationToken
        Inherits System.Web.Services.Protocols.SoapHeader

        ''' <summary>
        ''' An Integer with no Specified flag, so it is always sent, as 0 when unset. The code
        ''' attaches no meaning to any particular value.
        ''' </summary>
        Private authenticationTypeField As Integer

        ''' <summary>
        ''' Stored and sent exactly as given, because nothing here encodes, trims or checks it.
        ''' </summary>
        Private crmTicketField As String

        Private organizationNameField As String

        ''' <summary>
        ''' Always serialized, like every Guid field in this file.
        ''' </summary>
        Private callerIdField As System.Guid

        ''' <summary>
        ''' XmlAnyAttribute gathers any attributes on an incoming header that match no other member
        ''' and writes them back out on serialization, so unknown attributes survive a round trip.
        ''' </summary>
        Private anyAttrField() As System.Xml.XmlAttribute

        Public Property AuthenticationType() As Integer
            Get
                Return Me.authenticationTypeField
            End Get
            Set(ByVal value As Integer)
                Me.authenticationTypeField = value
            End Set
        End Property

        Public Property CrmTicket() As String
            Get
                Return Me.crmTicketField
            End Get
            Set(ByVal value As String)
                Me.crmTicketField = value
            End Set
        End Property

        Public Property OrganizationName() As String
            Get
                Return Me.organizationNameField
            End Get
            Set(ByVal value As String)
                Me.organizationNameField = value
            End Set
        End Property

        Public Property CallerId() As System.Guid
            Get
                Return Me.callerIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.callerIdField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
        Public Property AnyAttr() As System.Xml.XmlAttribute()
            Get
                Return Me.anyAttrField
            End Get
            Set(ByVal value As System.Xml.XmlAttribute())
                Me.anyAttrField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Event arguments for an asynchronous Execute call. Because the constructor is Friend, only
    ''' code in this assembly can create them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ExecuteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the raw return values of the call. Result reads only the first element.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passes the error, cancellation flag and user state to AsyncCompletedEventArgs, and
            ' Result depends on those values when it checks the outcome.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As MetadataServiceResponse
            Get
                ' Throws a TargetInvocationException that wraps Error when the call failed, or an
                ' InvalidOperationException when it was cancelled, so the cast below runs only for
                ' a call that completed.
                Me.RaiseExceptionIfNecessary
                ' Expects the response at index 0. A Nothing entry returns Nothing, and an object
                ' of any other type makes CType throw InvalidCastException.
                Return CType(Me.results(0),MetadataServiceResponse)
            End Get
        End Property
    End Class

End Namespace
