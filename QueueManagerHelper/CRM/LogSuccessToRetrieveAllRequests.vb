' Defines XML-serializable request message classes that each carry the parameters of one operation
' as plain properties over private backing fields. Every class inherits Request, so any of them
' can be passed wherever a Request is expected. The XmlType attribute places each class in the
' same XML namespace. No class validates its input, runs logic or shares state with another, so
' properties can be set in any order and unset ones keep their type defaults. Three classes
' declare no members of their own and add nothing beyond their type identity.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace QueueManager.Helper.CRM
    
    ''' <summary>
    ''' Every class in the file carries this same set of attributes. Serializable lets runtime
    ''' serialization copy the private fields. DebuggerStepThrough makes the debugger step over the
    ''' trivial property bodies. DesignerCategory("code") makes the IDE open the type as code.
    ''' XmlType places the serialized type in the namespace it names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveAllChildUsersSystemUserRequest
        Inherits Request
        
        ''' <summary>
        ''' Guid is a value type, so it can never be Nothing and the XmlSerializer always writes an
        ''' element for it. A request whose EntityId was never assigned therefore still sends a
        ''' value, and the receiver cannot tell it from one that was assigned the type's default.
        ''' </summary>
        Private entityIdField As System.Guid
        
        ''' <summary>
        ''' Declared as the base type ColumnSetBase, so a derived column set can be assigned here.
        ''' The XmlSerializer writes a derived instance only if that type is known to it, for
        ''' example through XmlInclude on the base. Otherwise serialization throws
        ''' InvalidOperationException. This field stays Nothing until assigned, and a Nothing value
        ''' is left out of the XML.
        ''' </summary>
        Private columnSetField As ColumnSetBase
        
        ''' <summary>
        ''' Defaults to False. Unlike the other members of this class, it is serialized as an XML
        ''' attribute because of the marker on its property.
        ''' </summary>
        Private returnDynamicEntitiesField As Boolean
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ColumnSet() As ColumnSetBase
            Get
                ' Returns the stored reference itself, not a copy. A caller that changes the
                ' returned column set changes what this request will serialize.
                Return Me.columnSetField
            End Get
            Set
                Me.columnSetField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
                ' The XmlAttribute marker on this property makes the flag appear in the start tag
                ' of the request element, for example ReturnDynamicEntities="true", rather than as
                ' a child element. Removing the marker would move it into the element content and
                ' change the wire shape.
                Return Me.returnDynamicEntitiesField
            End Get
            Set
                Me.returnDynamicEntitiesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class ResetDataFiltersRequest
        Inherits Request
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RescheduleRequest
        Inherits Request
        
        ''' <summary>
        ''' The only parameter of this request. It holds whatever TargetSchedule reference the
        ''' caller assigns. While it is Nothing, the XmlSerializer omits the Target element, because
        ''' the member is not marked nullable.
        ''' </summary>
        Private targetField As TargetSchedule
        
        '''<remarks/>
        Public Property Target() As TargetSchedule
            Get
                Return Me.targetField
            End Get
            Set
                ' No null check or copy: assigning Nothing clears the target, and the same object
                ' may be shared by several requests at once.
                Me.targetField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class ReplacePrivilegesRoleRequest
        Inherits Request
        
        ''' <summary>
        ''' The single role whose privileges are carried in the array below. Compare
        ''' RemovePrivilegeRoleRequest, which pairs a role with one privilege id instead of a list.
        ''' </summary>
        Private roleIdField As System.Guid
        
        ''' <summary>
        ''' An array stored by reference. A Nothing array is omitted from the XML, while an empty
        ''' array is written as an empty wrapper element. The two can therefore mean different
        ''' things to the receiver. Each entry is written as a child element named after its element
        ''' type.
        ''' </summary>
        Private privilegesField() As RolePrivilege
        
        '''<remarks/>
        Public Property RoleId() As System.Guid
            Get
                Return Me.roleIdField
            End Get
            Set
                Me.roleIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Privileges() As RolePrivilege()
            Get
                ' Returns the internal array directly, so setting an element, for example
                ' Privileges(0) = other, changes the request without going through the setter.
                Return Me.privilegesField
            End Get
            Set
                ' Stores the caller's array without copying. Later edits the caller makes to that
                ' array are still seen when the request is serialized.
                Me.privilegesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RenewContractRequest
        Inherits Request
        
        ''' <summary>
        ''' Identifies the contract; as a Guid it is always serialized even when not set.
        ''' </summary>
        Private contractIdField As System.Guid
        
        ''' <summary>
        ''' A plain Integer with no range check. Any assigned number, including a negative one, is
        ''' passed on unchanged, and an unassigned one reads as 0.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Defaults to False and is written as a child element. Only ReturnDynamicEntities in this
        ''' class goes out as an attribute.
        ''' </summary>
        Private includeCanceledLinesField As Boolean
        
        ''' <summary>
        ''' Same attribute-serialized flag as in RetrieveAllChildUsersSystemUserRequest. It defaults
        ''' to False when not set.
        ''' </summary>
        Private returnDynamicEntitiesField As Boolean
        
        '''<remarks/>
        Public Property ContractId() As System.Guid
            Get
                Return Me.contractIdField
            End Get
            Set
                Me.contractIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IncludeCanceledLines() As Boolean
            Get
                Return Me.includeCanceledLinesField
            End Get
            Set
                Me.includeCanceledLinesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
                ' Serialized as an attribute of the request element because of the XmlAttribute
                ' marker above this property.
                Return Me.returnDynamicEntitiesField
            End Get
            Set
                Me.returnDynamicEntitiesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RemoveUserRolesRoleRequest
        Inherits Request
        
        ''' <summary>
        ''' The user whose roles are affected. A Guid, so it is always present in the serialized
        ''' request.
        ''' </summary>
        Private userIdField As System.Guid
        
        ''' <summary>
        ''' Role ids held as an array reference. Nothing omits the element and an empty array sends
        ''' an empty list. Duplicate ids are not filtered here, so each copy is serialized.
        ''' </summary>
        Private roleIdsField() As System.Guid
        
        '''<remarks/>
        Public Property UserId() As System.Guid
            Get
                Return Me.userIdField
            End Get
            Set
                Me.userIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RoleIds() As System.Guid()
            Get
                ' Hands out the stored array itself. Callers must copy it if they want to change a
                ' local list without altering the request.
                Return Me.roleIdsField
            End Get
            Set
                Me.roleIdsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RemoveSubstituteProductRequest
        Inherits Request
        
        ''' <summary>
        ''' Product and substitute ids share the Guid type. The compiler cannot catch them being
        ''' swapped, and nothing here rejects the two being equal.
        ''' </summary>
        Private productIdField As System.Guid
        
        ''' <summary>
        ''' Second id of the pair. Like the first, it is always serialized even when not set.
        ''' </summary>
        Private substituteIdField As System.Guid
        
        '''<remarks/>
        Public Property ProductId() As System.Guid
            Get
                Return Me.productIdField
            End Get
            Set
                Me.productIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SubstituteId() As System.Guid
            Get
                Return Me.substituteIdField
            End Get
            Set
                Me.substituteIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RemoveRelatedRequest
        Inherits Request
        
        ''' <summary>
        ''' The sole parameter. It holds the caller's TargetRelated reference and is left out of the
        ''' XML while it is Nothing.
        ''' </summary>
        Private targetField As TargetRelated
        
        '''<remarks/>
        Public Property Target() As TargetRelated
            Get
                Return Me.targetField
            End Get
            Set
                Me.targetField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RemoveProductFromKitRequest
        Inherits Request
        
        ''' <summary>
        ''' Kit and product ids are both Guids with no cross-check. Assigning them to the wrong
        ''' properties compiles and serializes without error.
        ''' </summary>
        Private kitIdField As System.Guid
        
        ''' <summary>
        ''' Always serialized, like every Guid member in this file.
        ''' </summary>
        Private productIdField As System.Guid
        
        '''<remarks/>
        Public Property KitId() As System.Guid
            Get
                Return Me.kitIdField
            End Get
            Set
                Me.kitIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductId() As System.Guid
            Get
                Return Me.productIdField
            End Get
            Set
                Me.productIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RemovePrivilegeRoleRequest
        Inherits Request
        
        ''' <summary>
        ''' Role whose single privilege is named by PrivilegeId. This is the one-id counterpart of
        ''' the array carried by ReplacePrivilegesRoleRequest.
        ''' </summary>
        Private roleIdField As System.Guid
        
        ''' <summary>
        ''' A single Guid, not an array. Removing several privileges takes one request per id with
        ''' this class.
        ''' </summary>
        Private privilegeIdField As System.Guid
        
        '''<remarks/>
        Public Property RoleId() As System.Guid
            Get
                Return Me.roleIdField
            End Get
            Set
                Me.roleIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PrivilegeId() As System.Guid
            Get
                Return Me.privilegeIdField
            End Get
            Set
                Me.privilegeIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RemoveParentRequest
        Inherits Request
        
        ''' <summary>
        ''' Holds the TargetRemoveParent reference supplied by the caller. It is omitted from the
        ''' XML while Nothing.
        ''' </summary>
        Private targetField As TargetRemoveParent
        
        '''<remarks/>
        Public Property Target() As TargetRemoveParent
            Get
                Return Me.targetField
            End Get
            Set
                Me.targetField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RemoveMembersTeamRequest
        Inherits Request
        
        ''' <summary>
        ''' The team whose membership changes. A Guid, so always serialized.
        ''' </summary>
        Private teamIdField As System.Guid
        
        ''' <summary>
        ''' Member ids as an array reference with the same null-versus-empty distinction as the
        ''' other arrays in this file. Elements are serialized in array order.
        ''' </summary>
        Private memberIdsField() As System.Guid
        
        '''<remarks/>
        Public Property TeamId() As System.Guid
            Get
                Return Me.teamIdField
            End Get
            Set
                Me.teamIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MemberIds() As System.Guid()
            Get
                ' The returned array is the stored one, so element edits through it change this
                ' request.
                Return Me.memberIdsField
            End Get
            Set
                Me.memberIdsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RemoveMemberListRequest
        Inherits Request
        
        ''' <summary>
        ''' List and entity ids are both Guids and must be assigned to the matching properties.
        ''' Nothing here checks which is which.
        ''' </summary>
        Private listIdField As System.Guid
        
        ''' <summary>
        ''' Always serialized, even if left unset.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property ListId() As System.Guid
            Get
                Return Me.listIdField
            End Get
            Set
                Me.listIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RemoveItemCampaignRequest
        Inherits Request
        
        ''' <summary>
        ''' Same two-Guid shape as RemoveMemberListRequest, with the campaign id in place of the
        ''' list id.
        ''' </summary>
        Private campaignIdField As System.Guid
        
        ''' <summary>
        ''' Always serialized, even if left unset.
        ''' </summary>
        Private entityIdField As System.Guid
        
        '''<remarks/>
        Public Property CampaignId() As System.Guid
            Get
                Return Me.campaignIdField
            End Get
            Set
                Me.campaignIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RemoveItemCampaignActivityRequest
        Inherits Request
        
        ''' <summary>
        ''' Pairs a campaign activity id with an item id. Both are Guids, so both always appear in
        ''' the XML.
        ''' </summary>
        Private campaignActivityIdField As System.Guid
        
        ''' <summary>
        ''' No check that the item relates to the activity. Any Guid is accepted.
        ''' </summary>
        Private itemIdField As System.Guid
        
        '''<remarks/>
        Public Property CampaignActivityId() As System.Guid
            Get
                Return Me.campaignActivityIdField
            End Get
            Set
                Me.campaignActivityIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ItemId() As System.Guid
            Get
                Return Me.itemIdField
            End Get
            Set
                Me.itemIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RegisterSolutionRequest
        Inherits Request
        
        ''' <summary>
        ''' Declared as the base type BusinessEntity. A derived entity assigned here must be known
        ''' to the XmlSerializer, or serialization throws InvalidOperationException. It stays
        ''' Nothing, and is omitted, until assigned.
        ''' </summary>
        Private pluginAssemblyField As BusinessEntity
        
        ''' <summary>
        ''' Steps are held as an array reference. Nothing omits them, an empty array sends an empty
        ''' list, and entries keep their array order.
        ''' </summary>
        Private stepsField() As SdkMessageProcessingStepRegistration
        
        '''<remarks/>
        Public Property PluginAssembly() As BusinessEntity
            Get
                Return Me.pluginAssemblyField
            End Get
            Set
                Me.pluginAssemblyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Steps() As SdkMessageProcessingStepRegistration()
            Get
                ' Returns the internal array without copying. Mutating it changes what will be
                ' sent.
                Return Me.stepsField
            End Get
            Set
                Me.stepsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class ReassignObjectsSystemUserRequest
        Inherits Request
        
        ''' <summary>
        ''' The user whose objects are reassigned. A Guid, so always present in the XML.
        ''' </summary>
        Private userIdField As System.Guid
        
        ''' <summary>
        ''' Holds the caller's SecurityPrincipal reference. While it is Nothing, no element is
        ''' written for it.
        ''' </summary>
        Private reassignPrincipalField As SecurityPrincipal
        
        '''<remarks/>
        Public Property UserId() As System.Guid
            Get
                Return Me.userIdField
            End Get
            Set
                Me.userIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReassignPrincipal() As SecurityPrincipal
            Get
                Return Me.reassignPrincipalField
            End Get
            Set
                Me.reassignPrincipalField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class QueryScheduleRequest
        Inherits Request
        
        ''' <summary>
        ''' A single resource id. QueryMultipleSchedulesRequest below carries the same parameters
        ''' with an array of ids instead.
        ''' </summary>
        Private resourceIdField As System.Guid
        
        ''' <summary>
        ''' Start and End are independent references with no ordering check. A Start later than End,
        ''' or either left Nothing, is not rejected here. A Nothing value is simply omitted.
        ''' </summary>
        Private startField As CrmDateTime
        
        ''' <summary>
        ''' Backing store for the bracketed End property.
        ''' </summary>
        Private endField As CrmDateTime
        
        ''' <summary>
        ''' Time codes as an array reference. Nothing omits the element, while an empty array sends
        ''' an empty list.
        ''' </summary>
        Private timeCodesField() As TimeCode
        
        '''<remarks/>
        Public Property ResourceId() As System.Guid
            Get
                Return Me.resourceIdField
            End Get
            Set
                Me.resourceIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Start() As CrmDateTime
            Get
                Return Me.startField
            End Get
            Set
                Me.startField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [End]() As CrmDateTime
            Get
                ' The brackets around the property name let the reserved word End serve as an
                ' identifier. Callers can write request.End, and the XmlSerializer names the
                ' element End.
                Return Me.endField
            End Get
            Set
                Me.endField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TimeCodes() As TimeCode()
            Get
                Return Me.timeCodesField
            End Get
            Set
                Me.timeCodesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class QueryMultipleSchedulesRequest
        Inherits Request
        
        ''' <summary>
        ''' Array form of the single resource id used by QueryScheduleRequest. It is stored by
        ''' reference, and Nothing and empty serialize differently.
        ''' </summary>
        Private resourceIdsField() As System.Guid
        
        ''' <summary>
        ''' Shares the unchecked start/end pairing described for QueryScheduleRequest.
        ''' </summary>
        Private startField As CrmDateTime
        
        ''' <summary>
        ''' Backing store for the bracketed End property, which is escaped for the same reason as in
        ''' QueryScheduleRequest.
        ''' </summary>
        Private endField As CrmDateTime
        
        ''' <summary>
        ''' Time codes array, stored and returned by reference without copying.
        ''' </summary>
        Private timeCodesField() As TimeCode
        
        '''<remarks/>
        Public Property ResourceIds() As System.Guid()
            Get
                Return Me.resourceIdsField
            End Get
            Set
                Me.resourceIdsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Start() As CrmDateTime
            Get
                Return Me.startField
            End Get
            Set
                Me.startField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [End]() As CrmDateTime
            Get
                Return Me.endField
            End Get
            Set
                Me.endField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TimeCodes() As TimeCode()
            Get
                Return Me.timeCodesField
            End Get
            Set
                Me.timeCodesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class QueryExpressionToFetchXmlRequest
        Inherits Request
        
        ''' <summary>
        ''' Declared as the base type QueryBase, so any derived query can be passed. A derived
        ''' instance must be known to the XmlSerializer for serialization to succeed.
        ''' </summary>
        Private queryField As QueryBase
        
        '''<remarks/>
        Public Property Query() As QueryBase
            Get
                Return Me.queryField
            End Get
            Set
                ' Stores the reference without copying. Changes made to the query object after
                ' assignment are still serialized.
                Me.queryField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class QualifyMemberListRequest
        Inherits Request
        
        ''' <summary>
        ''' The list being qualified. A Guid, so always serialized.
        ''' </summary>
        Private listIdField As System.Guid
        
        ''' <summary>
        ''' Member ids array, stored by reference. Duplicates are not removed, and a Nothing array
        ''' is omitted while an empty array is sent as an empty list.
        ''' </summary>
        Private membersIdField() As System.Guid
        
        ''' <summary>
        ''' Defaults to False and is written as a child element, not an attribute.
        ''' </summary>
        Private overrideorRemoveField As Boolean
        
        '''<remarks/>
        Public Property ListId() As System.Guid
            Get
                Return Me.listIdField
            End Get
            Set
                Me.listIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MembersId() As System.Guid()
            Get
                Return Me.membersIdField
            End Get
            Set
                Me.membersIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OverrideorRemove() As Boolean
            Get
                Return Me.overrideorRemoveField
            End Get
            Set
                Me.overrideorRemoveField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class PublishXmlRequest
        Inherits Request
        
        ''' <summary>
        ''' Carries XML text as an ordinary string. The XmlSerializer escapes markup characters in
        ''' it, so "&lt;a/&gt;" is sent as "&amp;lt;a/&amp;gt;" text and not as nested elements. A
        ''' Nothing value is omitted.
        ''' </summary>
        Private parameterXmlField As String
        
        '''<remarks/>
        Public Property ParameterXml() As String
            Get
                Return Me.parameterXmlField
            End Get
            Set
                ' No well-formedness check is made on assignment. Malformed text is accepted and
                ' sent as-is, inside the escaped string.
                Me.parameterXmlField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class PublishDuplicateRuleRequest
        Inherits Request
        
        ''' <summary>
        ''' The only parameter of this request. A Guid, so always present in the XML.
        ''' </summary>
        Private duplicateRuleIdField As System.Guid
        
        '''<remarks/>
        Public Property DuplicateRuleId() As System.Guid
            Get
                Return Me.duplicateRuleIdField
            End Get
            Set
                Me.duplicateRuleIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class PublishAllXmlRequest
        Inherits Request
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class ProcessOneMemberBulkOperationRequest
        Inherits Request
        
        ''' <summary>
        ''' Identifies the bulk operation that the Entity below belongs to. As a Guid, it is always
        ''' serialized.
        ''' </summary>
        Private bulkOperationIdField As System.Guid
        
        ''' <summary>
        ''' Declared as the base type BusinessEntity. A derived instance must be known to the
        ''' XmlSerializer. It stays Nothing, and is omitted, until assigned.
        ''' </summary>
        Private entityField As BusinessEntity
        
        ''' <summary>
        ''' Holds whatever BulkOperationSource value the caller assigns. It is copied into and out
        ''' of the field without any check.
        ''' </summary>
        Private bulkOperationSourceField As BulkOperationSource
        
        '''<remarks/>
        Public Property BulkOperationId() As System.Guid
            Get
                Return Me.bulkOperationIdField
            End Get
            Set
                Me.bulkOperationIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Entity() As BusinessEntity
            Get
                Return Me.entityField
            End Get
            Set
                Me.entityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BulkOperationSource() As BulkOperationSource
            Get
                Return Me.bulkOperationSourceField
            End Get
            Set
                ' Plain assignment. The value is not validated here.
                Me.bulkOperationSourceField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class ProcessInboundEmailRequest
        Inherits Request
        
        ''' <summary>
        ''' Despite holding an email activity, this is only a Guid id, not an entity object. It is
        ''' always serialized.
        ''' </summary>
        Private inboundEmailActivityField As System.Guid
        
        '''<remarks/>
        Public Property InboundEmailActivity() As System.Guid
            Get
                Return Me.inboundEmailActivityField
            End Get
            Set
                Me.inboundEmailActivityField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class ParseImportRequest
        Inherits Request
        
        ''' <summary>
        ''' The import to process. A Guid, so always present in the serialized request.
        ''' </summary>
        Private importIdField As System.Guid
        
        '''<remarks/>
        Public Property ImportId() As System.Guid
            Get
                Return Me.importIdField
            End Get
            Set
                Me.importIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class ModifyAccessRequest
        Inherits Request
        
        ''' <summary>
        ''' Holds the TargetOwned reference. It is omitted from the XML while Nothing.
        ''' </summary>
        Private targetField As TargetOwned
        
        ''' <summary>
        ''' Holds the PrincipalAccess reference independently of Target. Either may be left Nothing,
        ''' and no check pairs them.
        ''' </summary>
        Private principalAccessField As PrincipalAccess
        
        '''<remarks/>
        Public Property Target() As TargetOwned
            Get
                Return Me.targetField
            End Get
            Set
                Me.targetField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PrincipalAccess() As PrincipalAccess
            Get
                Return Me.principalAccessField
            End Get
            Set
                Me.principalAccessField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class MergeRequest
        Inherits Request
        
        ''' <summary>
        ''' Holds the TargetMerge reference. It is omitted from the XML while Nothing.
        ''' </summary>
        Private targetField As TargetMerge
        
        ''' <summary>
        ''' A Guid, so it is always sent. An unassigned subordinate id still produces an element.
        ''' </summary>
        Private subordinateIdField As System.Guid
        
        ''' <summary>
        ''' Declared as the base type BusinessEntity, so a derived instance must be known to the
        ''' XmlSerializer. While it is Nothing, the element is left out.
        ''' </summary>
        Private updateContentField As BusinessEntity
        
        ''' <summary>
        ''' Defaults to False. An untouched request sends False and is written as a child element.
        ''' </summary>
        Private performParentingChecksField As Boolean
        
        '''<remarks/>
        Public Property Target() As TargetMerge
            Get
                Return Me.targetField
            End Get
            Set
                Me.targetField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SubordinateId() As System.Guid
            Get
                Return Me.subordinateIdField
            End Get
            Set
                Me.subordinateIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UpdateContent() As BusinessEntity
            Get
                Return Me.updateContentField
            End Get
            Set
                Me.updateContentField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PerformParentingChecks() As Boolean
            Get
                Return Me.performParentingChecksField
            End Get
            Set
                Me.performParentingChecksField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class MakeUnavailableToOrganizationTemplateRequest
        Inherits Request
        
        ''' <summary>
        ''' The only parameter. This class has the same shape as
        ''' MakeAvailableToOrganizationTemplateRequest, so the two are distinguished only by their
        ''' type.
        ''' </summary>
        Private templateIdField As System.Guid
        
        '''<remarks/>
        Public Property TemplateId() As System.Guid
            Get
                Return Me.templateIdField
            End Get
            Set
                Me.templateIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class MakeUnavailableToOrganizationReportRequest
        Inherits Request
        
        ''' <summary>
        ''' Single report id. Its shape matches MakeAvailableToOrganizationReportRequest, and the
        ''' class type alone decides which operation is requested.
        ''' </summary>
        Private reportIdField As System.Guid
        
        '''<remarks/>
        Public Property ReportId() As System.Guid
            Get
                Return Me.reportIdField
            End Get
            Set
                Me.reportIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class MakeAvailableToOrganizationTemplateRequest
        Inherits Request
        
        ''' <summary>
        ''' Single template id. Its shape matches the MakeUnavailable template request above.
        ''' </summary>
        Private templateIdField As System.Guid
        
        '''<remarks/>
        Public Property TemplateId() As System.Guid
            Get
                Return Me.templateIdField
            End Get
            Set
                Me.templateIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class MakeAvailableToOrganizationReportRequest
        Inherits Request
        
        ''' <summary>
        ''' Single report id. Its shape matches the MakeUnavailable report request above.
        ''' </summary>
        Private reportIdField As System.Guid
        
        '''<remarks/>
        Public Property ReportId() As System.Guid
            Get
                Return Me.reportIdField
            End Get
            Set
                Me.reportIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class LoseOpportunityRequest
        Inherits Request
        
        ''' <summary>
        ''' Declared as the base type BusinessEntity, so a derived instance must be known to the
        ''' XmlSerializer. It is omitted while Nothing.
        ''' </summary>
        Private opportunityCloseField As BusinessEntity
        
        ''' <summary>
        ''' A plain Integer with no range check. Any value is sent unchanged, and an unassigned one
        ''' reads as 0.
        ''' </summary>
        Private statusField As Integer
        
        '''<remarks/>
        Public Property OpportunityClose() As BusinessEntity
            Get
                Return Me.opportunityCloseField
            End Get
            Set
                Me.opportunityCloseField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class LogSuccessBulkOperationRequest
        Inherits Request
        
        ''' <summary>
        ''' The bulk operation being logged against. A Guid, so always serialized.
        ''' </summary>
        Private bulkOperationIdField As System.Guid
        
        ''' <summary>
        ''' The regarding id and the type code below form a pair. Nothing here checks that they
        ''' describe the same object, so both should be assigned together.
        ''' </summary>
        Private regardingObjectIdField As System.Guid
        
        ''' <summary>
        ''' A plain Integer sent as-is. An unassigned code reads as 0, which no check here
        ''' distinguishes from an assigned one.
        ''' </summary>
        Private regardingObjectTypeCodeField As Integer
        
        ''' <summary>
        ''' The created id and the type code below form a second id-and-code pair. As with the
        ''' regarding pair, they are not cross-checked.
        ''' </summary>
        Private createdObjectIdField As System.Guid
        
        ''' <summary>
        ''' A plain Integer with no range check. An unassigned one reads as 0.
        ''' </summary>
        Private createdObjectTypeCodeField As Integer
        
        ''' <summary>
        ''' Free text. The XmlSerializer escapes markup characters in it, and a Nothing value is
        ''' omitted from the XML.
        ''' </summary>
        Private additionalInfoField As String
        
        '''<remarks/>
        Public Property BulkOperationId() As System.Guid
            Get
                Return Me.bulkOperationIdField
            End Get
            Set
                Me.bulkOperationIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RegardingObjectId() As System.Guid
            Get
                Return Me.regardingObjectIdField
            End Get
            Set
                Me.regardingObjectIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RegardingObjectTypeCode() As Integer
            Get
                Return Me.regardingObjectTypeCodeField
            End Get
            Set
                Me.regardingObjectTypeCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreatedObjectId() As System.Guid
            Get
                Return Me.createdObjectIdField
            End Get
            Set
                Me.createdObjectIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreatedObjectTypeCode() As Integer
            Get
                Return Me.createdObjectTypeCodeField
            End Get
            Set
                Me.createdObjectTypeCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AdditionalInfo() As String
            Get
                Return Me.additionalInfoField
            End Get
            Set
                ' Plain assignment with no length or content limit applied here.
                Me.additionalInfoField = value
            End Set
        End Property
    End Class
    
End Namespace
