' Declares serializable data classes for the CRM metadata web service. They are typed
' attribute-metadata subclasses, response classes that carry keys, flags, names or metadata back
' from metadata operations, and request classes under one abstract request base. Each class is a
' set of private fields behind public read/write properties, with no logic, so values reach the
' XML exactly as a caller sets them. The XmlType attribute makes XmlSerializer read and write
' every class in the CRM web-services namespace, with element names taken from the property names.
' A caller fills a request subclass and passes it where a MetadataServiceRequest is expected, and
' the XmlInclude list on that base is what lets the serializer emit and recognize each concrete
' request type.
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
    ''' Text attribute metadata that adds format, maximum length, input-method mode and database
    ''' length to the AttributeMetadata base. It can go anywhere an AttributeMetadata is accepted,
    ''' such as CreateAttributeRequest.Attribute, and it is the only type
    ''' CreateEntityRequest.PrimaryAttribute accepts. When it travels through a base-typed property,
    ''' the serializer writes an xsi:type marker so the receiver can rebuild this subclass and not
    ''' the base.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class StringAttributeMetadata
        Inherits AttributeMetadata
        
        Private formatField As CrmStringFormat
        
        ''' <summary>
        ''' MaxLength and DatabaseLength are separate fields, and nothing in this class relates or
        ''' bounds one against the other. Keeping them consistent is left to the caller and the
        ''' service.
        ''' </summary>
        Private maxLengthField As CrmNumber
        
        Private imeModeField As CrmImeMode
        
        Private databaseLengthField As CrmNumber
        
        ''' <summary>
        ''' Like every property in this file, the getter and setter only pass the backing field
        ''' through, with no checks. XmlSerializer includes a property only when both accessors are
        ''' public, so dropping a setter would silently drop that element from the XML. Renaming a
        ''' property renames its element on the wire.
        ''' </summary>
        Public Property Format() As CrmStringFormat
            Get
                Return Me.formatField
            End Get
            Set
                Me.formatField = value
            End Set
        End Property
        
        Public Property MaxLength() As CrmNumber
            Get
                Return Me.maxLengthField
            End Get
            Set
                Me.maxLengthField = value
            End Set
        End Property
        
        Public Property ImeMode() As CrmImeMode
            Get
                Return Me.imeModeField
            End Get
            Set
                Me.imeModeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Only the text type carries DatabaseLength. MemoAttributeMetadata has the other three
        ''' members but not this one.
        ''' </summary>
        Public Property DatabaseLength() As CrmNumber
            Get
                Return Me.databaseLengthField
            End Get
            Set
                Me.databaseLengthField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the same format, maximum-length and input-method members as StringAttributeMetadata
    ''' but no database length. The two classes share no code, so a change to a shared member must
    ''' be made in both by hand.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class MemoAttributeMetadata
        Inherits AttributeMetadata
        
        Private formatField As CrmStringFormat
        
        Private maxLengthField As CrmNumber
        
        Private imeModeField As CrmImeMode
        
        Public Property Format() As CrmStringFormat
            Get
                Return Me.formatField
            End Get
            Set
                Me.formatField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same type and name as StringAttributeMetadata.MaxLength. Code that reads MaxLength from
        ''' an AttributeMetadata still has to cast to one of the two classes first, because the base
        ''' has no such member here.
        ''' </summary>
        Public Property MaxLength() As CrmNumber
            Get
                Return Me.maxLengthField
            End Get
            Set
                Me.maxLengthField = value
            End Set
        End Property
        
        Public Property ImeMode() As CrmImeMode
            Get
                Return Me.imeModeField
            End Get
            Set
                Me.imeModeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs two Option values, one for the true state and one for the false state. Nothing here
    ''' checks that both are set or that they differ.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class BooleanAttributeMetadata
        Inherits AttributeMetadata
        
        Private trueOptionField As [Option]
        
        Private falseOptionField As [Option]
        
        ''' <summary>
        ''' Set and read independently of FalseOption. Setting one never touches the other.
        ''' </summary>
        Public Property TrueOption() As [Option]
            Get
                Return Me.trueOptionField
            End Get
            Set
                Me.trueOptionField = value
            End Set
        End Property
        
        Public Property FalseOption() As [Option]
            Get
                Return Me.falseOptionField
            End Get
            Set
                Me.falseOptionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Date/time attribute metadata with a CrmDateTimeFormat where the text types use
    ''' CrmStringFormat. The property is still named Format, so code reading Format from an
    ''' AttributeMetadata must cast to the right subclass to get the right format type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class DateTimeAttributeMetadata
        Inherits AttributeMetadata
        
        Private formatField As CrmDateTimeFormat
        
        Private imeModeField As CrmImeMode
        
        Public Property Format() As CrmDateTimeFormat
            Get
                Return Me.formatField
            End Get
            Set
                Me.formatField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ImeMode appears on the string, memo and date/time classes but not on
        ''' BooleanAttributeMetadata. Code that sets it generically must test the subclass first.
        ''' </summary>
        Public Property ImeMode() As CrmImeMode
            Get
                Return Me.imeModeField
            End Get
            Set
                Me.imeModeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Describes one security privilege. Unlike the attribute classes above, it inherits from
    ''' nothing declared here, so it is not an AttributeMetadata and cannot travel in the
    ''' attribute-typed properties.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SecurityPrivilegeMetadata
        
        Private nameField As String
        
        Private privilegeIdField As Key
        
        Private privilegeTypeField As CrmPrivilegeType
        
        ''' <summary>
        ''' The four CanBe flags are independent Booleans, and no relation between them is enforced
        ''' here. Each starts as False and, being a value type, is always written to the XML. An
        ''' unset flag therefore goes out as False instead of being omitted.
        ''' </summary>
        Private canBeBasicField As Boolean
        
        Private canBeLocalField As Boolean
        
        Private canBeDeepField As Boolean
        
        Private canBeGlobalField As Boolean
        
        ''' <summary>
        ''' The name is stored as given. Nothing here checks it for Nothing or for duplicates across
        ''' privileges.
        ''' </summary>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        Public Property PrivilegeId() As Key
            Get
                Return Me.privilegeIdField
            End Get
            Set
                Me.privilegeIdField = value
            End Set
        End Property
        
        Public Property PrivilegeType() As CrmPrivilegeType
            Get
                Return Me.privilegeTypeField
            End Get
            Set
                Me.privilegeTypeField = value
            End Set
        End Property
        
        Public Property CanBeBasic() As Boolean
            Get
                Return Me.canBeBasicField
            End Get
            Set
                Me.canBeBasicField = value
            End Set
        End Property
        
        Public Property CanBeLocal() As Boolean
            Get
                Return Me.canBeLocalField
            End Get
            Set
                Me.canBeLocalField = value
            End Set
        End Property
        
        Public Property CanBeDeep() As Boolean
            Get
                Return Me.canBeDeepField
            End Get
            Set
                Me.canBeDeepField = value
            End Set
        End Property
        
        Public Property CanBeGlobal() As Boolean
            Get
                Return Me.canBeGlobalField
            End Get
            Set
                Me.canBeGlobalField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Returned when an attribute is created. Its one addition to the response base is the Key of
    ''' the new attribute.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CreateAttributeResponse
        Inherits MetadataServiceResponse
        
        Private attributeIdField As Key
        
        Public Property AttributeId() As Key
            Get
                Return Me.attributeIdField
            End Get
            Set
                Me.attributeIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Adds no members to MetadataServiceResponse. The distinct type is what lets a caller tell
    ''' with TypeOf which kind of response it received.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class UpdateAttributeResponse
        Inherits MetadataServiceResponse
    End Class
    
    ''' <summary>
    ''' Empty like UpdateAttributeResponse. A separate class is still needed because the serializer
    ''' matches XML to classes by type name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class DeleteAttributeResponse
        Inherits MetadataServiceResponse
    End Class
    
    ''' <summary>
    ''' Hands back the attribute as the AttributeMetadata base type. The object inside may be any
    ''' subclass, such as the four in this file, so a caller tests it with TypeOf before reading
    ''' subclass-only members like MaxLength or TrueOption.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveAttributeResponse
        Inherits MetadataServiceResponse
        
        Private attributeMetadataField As AttributeMetadata
        
        ''' <summary>
        ''' The property shares its name with its type, which Visual Basic allows. The element
        ''' written to the XML is named after the property.
        ''' </summary>
        Public Property AttributeMetadata() As AttributeMetadata
            Get
                Return Me.attributeMetadataField
            End Get
            Set
                Me.attributeMetadataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries two keys, one for the relationship and one for an attribute. They are separate
    ''' fields, and nothing here ties them together or checks that both are filled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CreateOneToManyResponse
        Inherits MetadataServiceResponse
        
        Private relationshipIdField As Key
        
        Private attributeIdField As Key
        
        Public Property RelationshipId() As Key
            Get
                Return Me.relationshipIdField
            End Get
            Set
                Me.relationshipIdField = value
            End Set
        End Property
        
        Public Property AttributeId() As Key
            Get
                Return Me.attributeIdField
            End Get
            Set
                Me.attributeIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Returns only a relationship key, with no attribute key, unlike CreateOneToManyResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CreateManyToManyResponse
        Inherits MetadataServiceResponse
        
        Private manyToManyRelationshipIdField As Key
        
        Public Property ManyToManyRelationshipId() As Key
            Get
                Return Me.manyToManyRelationshipIdField
            End Get
            Set
                Me.manyToManyRelationshipIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps a single RelationshipMetadata. If the response element is missing from the XML, the
    ''' property stays Nothing after deserialization, so callers check it before use.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveRelationshipResponse
        Inherits MetadataServiceResponse
        
        Private relationshipMetadataField As RelationshipMetadata
        
        Public Property RelationshipMetadata() As RelationshipMetadata
            Get
                Return Me.relationshipMetadataField
            End Get
            Set
                Me.relationshipMetadataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A single yes/no answer. Boolean starts as False, so a response object built without setting
    ''' it reads as False, not as unknown.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CanBeReferencedResponse
        Inherits MetadataServiceResponse
        
        Private canBeReferencedField As Boolean
        
        Public Property CanBeReferenced() As Boolean
            Get
                Return Me.canBeReferencedField
            End Get
            Set
                Me.canBeReferencedField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' No members beyond the response base. Its type alone distinguishes it from the other empty
    ''' responses.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class DeleteRelationshipResponse
        Inherits MetadataServiceResponse
    End Class
    
    ''' <summary>
    ''' Same empty shape as the other update and delete responses, kept as its own type so the
    ''' serializer can map it by name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class UpdateOptionValueResponse
        Inherits MetadataServiceResponse
    End Class
    
    ''' <summary>
    ''' Empty, like UpdateOptionValueResponse. The two are distinct only by type name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class DeleteOptionValueResponse
        Inherits MetadataServiceResponse
    End Class
    
    ''' <summary>
    ''' Holds an array of CrmMetadata together with a timestamp string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveAllEntitiesResponse
        Inherits MetadataServiceResponse
        
        Private crmMetadataField() As CrmMetadata
        
        Private timestampField As String
        
        Public Property CrmMetadata() As CrmMetadata()
            Get
                ' Returns the stored array itself, not a copy, since arrays are reference types.
                ' Changing an element through this property changes the response object.
                Return Me.crmMetadataField
            End Get
            Set
                Me.crmMetadataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as an opaque String. Nothing here parses, compares or validates it.
        ''' </summary>
        Public Property Timestamp() As String
            Get
                Return Me.timestampField
            End Get
            Set
                Me.timestampField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as InsertOptionValueResponse, but a separate type. The serializer names and
    ''' matches the two differently, so one cannot stand in for the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class InsertStatusValueResponse
        Inherits MetadataServiceResponse
        
        Private newOptionValueField As Integer
        
        ''' <summary>
        ''' A plain Integer, so it is always present in the XML and starts as 0 on a newly built
        ''' object. A caller cannot tell an unset value from a real 0 through this property alone.
        ''' </summary>
        Public Property NewOptionValue() As Integer
            Get
                Return Me.newOptionValueField
            End Get
            Set
                Me.newOptionValueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Mirrors InsertStatusValueResponse member for member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class InsertOptionValueResponse
        Inherits MetadataServiceResponse
        
        Private newOptionValueField As Integer
        
        Public Property NewOptionValue() As Integer
            Get
                Return Me.newOptionValueField
            End Get
            Set
                Me.newOptionValueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean answer. It starts as False, like CanBeReferencedResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CanBeReferencingResponse
        Inherits MetadataServiceResponse
        
        Private canBeReferencingField As Boolean
        
        Public Property CanBeReferencing() As Boolean
            Get
                Return Me.canBeReferencingField
            End Get
            Set
                Me.canBeReferencingField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Returns entity names as a string array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class GetValidReferencingEntitiesResponse
        Inherits MetadataServiceResponse
        
        Private entityNamesField() As String
        
        ''' <summary>
        ''' After deserialization this is Nothing if the element was absent and a zero-length array
        ''' if it was present but empty. Callers should handle both before looping. The getter
        ''' returns the stored array, not a copy.
        ''' </summary>
        Public Property EntityNames() As String()
            Get
                Return Me.entityNamesField
            End Get
            Set
                Me.entityNamesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as GetValidReferencingEntitiesResponse, with the same Nothing-versus-empty rule
    ''' for EntityNames.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class GetValidReferencedEntitiesResponse
        Inherits MetadataServiceResponse
        
        Private entityNamesField() As String
        
        Public Property EntityNames() As String()
            Get
                Return Me.entityNamesField
            End Get
            Set
                Me.entityNamesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Third class with a lone EntityNames array. The types differ only so the serializer can map
    ''' each response by name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class GetValidManyToManyResponse
        Inherits MetadataServiceResponse
        
        Private entityNamesField() As String
        
        Public Property EntityNames() As String()
            Get
                Return Me.entityNamesField
            End Get
            Set
                Me.entityNamesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Boolean answer that starts as False when not set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CanManyToManyResponse
        Inherits MetadataServiceResponse
        
        Private canManyToManyField As Boolean
        
        Public Property CanManyToMany() As Boolean
            Get
                Return Me.canManyToManyField
            End Get
            Set
                Me.canManyToManyField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Abstract base with no members, so one parameter type can accept any metadata request.
    ''' XmlSerializer only handles subclasses it knows in advance, and the XmlInclude list supplies
    ''' them. A request class missing from this list fails with an InvalidOperationException when
    ''' serialized through a MetadataServiceRequest-typed slot, so each new request class must be
    ''' added here as well as declared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices"),  _
     XmlInclude(GetType(RetrieveEntityRequest)),  _
     XmlInclude(GetType(RetrieveRelationshipRequest)),  _
     XmlInclude(GetType(RetrieveTimestampRequest)),  _
     XmlInclude(GetType(GetValidManyToManyRequest)),  _
     XmlInclude(GetType(GetValidReferencedEntitiesRequest)),  _
     XmlInclude(GetType(GetValidReferencingEntitiesRequest)),  _
     XmlInclude(GetType(CanBeReferencingRequest)),  _
     XmlInclude(GetType(CanBeReferencedRequest)),  _
     XmlInclude(GetType(InsertStatusValueRequest)),  _
     XmlInclude(GetType(RetrieveAllEntitiesRequest)),  _
     XmlInclude(GetType(OrderOptionRequest)),  _
     XmlInclude(GetType(DeleteOptionValueRequest)),  _
     XmlInclude(GetType(UpdateOptionValueRequest)),  _
     XmlInclude(GetType(UpdateRelationshipRequest)),  _
     XmlInclude(GetType(CreateManyToManyRequest)),  _
     XmlInclude(GetType(CreateOneToManyRequest)),  _
     XmlInclude(GetType(RetrieveAttributeRequest)),  _
     XmlInclude(GetType(DeleteAttributeRequest)),  _
     XmlInclude(GetType(UpdateAttributeRequest)),  _
     XmlInclude(GetType(CreateAttributeRequest)),  _
     XmlInclude(GetType(DeleteEntityRequest)),  _
     XmlInclude(GetType(UpdateEntityRequest)),  _
     XmlInclude(GetType(CreateEntityRequest)),  _
     XmlInclude(GetType(CanManyToManyRequest)),  _
     XmlInclude(GetType(InsertOptionValueRequest)),  _
     XmlInclude(GetType(DeleteRelationshipRequest))>  _
    Public MustInherit Class MetadataServiceRequest
    End Class
    
    ''' <summary>
    ''' Has no members. Sending an instance is the whole request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveTimestampRequest
        Inherits MetadataServiceRequest
    End Class
    
    ''' <summary>
    ''' Names the relationship only by its Name string. No key or id is accepted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class DeleteRelationshipRequest
        Inherits MetadataServiceRequest
        
        Private nameField As String
        
        ''' <summary>
        ''' Stored as given. An unmatched name is not caught here and passes straight to the
        ''' service.
        ''' </summary>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Addresses an option list by entity and attribute logical names, with a CrmLabel for display
    ''' text and a CrmNumber value. None of the four members is checked here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class InsertOptionValueRequest
        Inherits MetadataServiceRequest
        
        ''' <summary>
        ''' Attribute and entity names are independent strings. Nothing confirms that the attribute
        ''' belongs to the entity.
        ''' </summary>
        Private attributeLogicalNameField As String
        
        Private entityLogicalNameField As String
        
        Private labelField As CrmLabel
        
        Private valueField As CrmNumber
        
        Public Property AttributeLogicalName() As String
            Get
                Return Me.attributeLogicalNameField
            End Get
            Set
                Me.attributeLogicalNameField = value
            End Set
        End Property
        
        Public Property EntityLogicalName() As String
            Get
                Return Me.entityLogicalNameField
            End Get
            Set
                Me.entityLogicalNameField = value
            End Set
        End Property
        
        Public Property Label() As CrmLabel
            Get
                Return Me.labelField
            End Get
            Set
                Me.labelField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The property named Value has a setter whose implicit parameter is also named value.
        ''' Visual Basic is case-insensitive, yet the assignment still stores the parameter, because
        ''' inside a Set block the parameter name shadows the property.
        ''' </summary>
        Public Property Value() As CrmNumber
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Takes only an entity name and asks about that one entity.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CanManyToManyRequest
        Inherits MetadataServiceRequest
        
        Private entityNameField As String
        
        Public Property EntityName() As String
            Get
                Return Me.entityNameField
            End Get
            Set
                Me.entityNameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Creating an entity takes its EntityMetadata and, separately, a StringAttributeMetadata for
    ''' the primary attribute. The primary attribute must therefore be the text subclass, and the
    ''' compiler rejects any other AttributeMetadata here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CreateEntityRequest
        Inherits MetadataServiceRequest
        
        Private entityField As EntityMetadata
        
        Private primaryAttributeField As StringAttributeMetadata
        
        Private hasNotesField As Boolean
        
        Private hasActivitiesField As Boolean
        
        Public Property Entity() As EntityMetadata
            Get
                Return Me.entityField
            End Get
            Set
                Me.entityField = value
            End Set
        End Property
        
        Public Property PrimaryAttribute() As StringAttributeMetadata
            Get
                Return Me.primaryAttributeField
            End Get
            Set
                Me.primaryAttributeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' HasNotes and HasActivities start as False and, as Booleans, are always serialized. A
        ''' request built without setting them sends False for both.
        ''' </summary>
        Public Property HasNotes() As Boolean
            Get
                Return Me.hasNotesField
            End Get
            Set
                Me.hasNotesField = value
            End Set
        End Property
        
        Public Property HasActivities() As Boolean
            Get
                Return Me.hasActivitiesField
            End Get
            Set
                Me.hasActivitiesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the changed EntityMetadata plus a MergeLabels flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class UpdateEntityRequest
        Inherits MetadataServiceRequest
        
        Private entityField As EntityMetadata
        
        Private mergeLabelsField As Boolean
        
        Public Property Entity() As EntityMetadata
            Get
                Return Me.entityField
            End Get
            Set
                Me.entityField = value
            End Set
        End Property
        
        ''' <summary>
        ''' MergeLabels starts as False and is always written, so leaving it unset sends an explicit
        ''' False.
        ''' </summary>
        Public Property MergeLabels() As Boolean
            Get
                Return Me.mergeLabelsField
            End Get
            Set
                Me.mergeLabelsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Identifies the entity by LogicalName only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class DeleteEntityRequest
        Inherits MetadataServiceRequest
        
        Private logicalNameField As String
        
        Public Property LogicalName() As String
            Get
                Return Me.logicalNameField
            End Get
            Set
                Me.logicalNameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Offers two ways to identify the entity, MetadataId and LogicalName, and nothing here decides
    ''' which one applies or stops both from being set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveEntityRequest
        Inherits MetadataServiceRequest
        
        Private metadataIdField As System.Guid
        
        Private entityItemsField As EntityItems
        
        Private logicalNameField As String
        
        Private retrieveAsIfPublishedField As Boolean
        
        ''' <summary>
        ''' A Guid is a value type, so MetadataId is always serialized, even when the caller only
        ''' set LogicalName.
        ''' </summary>
        Public Property MetadataId() As System.Guid
            Get
                Return Me.metadataIdField
            End Get
            Set
                Me.metadataIdField = value
            End Set
        End Property
        
        Public Property EntityItems() As EntityItems
            Get
                Return Me.entityItemsField
            End Get
            Set
                Me.entityItemsField = value
            End Set
        End Property
        
        Public Property LogicalName() As String
            Get
                Return Me.logicalNameField
            End Get
            Set
                Me.logicalNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Starts as False and is always written to the XML.
        ''' </summary>
        Public Property RetrieveAsIfPublished() As Boolean
            Get
                Return Me.retrieveAsIfPublishedField
            End Get
            Set
                Me.retrieveAsIfPublishedField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Attribute is typed as the AttributeMetadata base, so any subclass such as
    ''' StringAttributeMetadata or BooleanAttributeMetadata can be passed. EntityName says which
    ''' entity receives it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class CreateAttributeRequest
        Inherits MetadataServiceRequest
        
        Private attributeField As AttributeMetadata
        
        Private entityNameField As String
        
        Public Property Attribute() As AttributeMetadata
            Get
                Return Me.attributeField
            End Get
            Set
                Me.attributeField = value
            End Set
        End Property
        
        Public Property EntityName() As String
            Get
                Return Me.entityNameField
            End Get
            Set
                Me.entityNameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same Attribute and EntityName pair as CreateAttributeRequest, plus a MergeLabels flag that
    ''' starts as False and is always serialized.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class UpdateAttributeRequest
        Inherits MetadataServiceRequest
        
        Private attributeField As AttributeMetadata
        
        Private entityNameField As String
        
        Private mergeLabelsField As Boolean
        
        Public Property Attribute() As AttributeMetadata
            Get
                Return Me.attributeField
            End Get
            Set
                Me.attributeField = value
            End Set
        End Property
        
        Public Property EntityName() As String
            Get
                Return Me.entityNameField
            End Get
            Set
                Me.entityNameField = value
            End Set
        End Property
        
        Public Property MergeLabels() As Boolean
            Get
                Return Me.mergeLabelsField
            End Get
            Set
                Me.mergeLabelsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Uses LogicalName for the attribute and EntityLogicalName for its entity, whereas the create
    ''' and update attribute requests call the entity property EntityName. Element names follow
    ''' property names, so unifying them would change the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     XmlType(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class DeleteAttributeRequest
        Inherits MetadataServiceRequest
        
        Private logicalNameField As String
        
        Private entityLogicalNameField As String
        
        Public Property LogicalName() As String
            Get
                Return Me.logicalNameField
            End Get
            Set
                Me.logicalNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of LogicalName. Nothing here checks that the two names match an existing
        ''' attribute on that entity.
        ''' </summary>
        Public Property EntityLogicalName() As String
            Get
                Return Me.entityLogicalNameField
            End Get
            Set
                Me.entityLogicalNameField = value
            End Set
        End Property
    End Class
    
End Namespace
