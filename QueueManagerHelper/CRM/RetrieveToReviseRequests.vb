' Defines the request message types sent to a CRM web service, each a plain data holder derived
' from Request that XmlSerializer turns into the XML body of a call. Callers create an instance,
' set the properties the operation needs and pass it wherever a Request is accepted; no class here
' holds logic, shared state or a required call order. Every property is a field-backed get/set
' with no checks, so unset Guids stay Guid.Empty, unset references stay Nothing and Booleans stay
' False. Properties marked XmlAttribute, always ReturnDynamicEntities here, become attributes on
' the request element, and the others become child elements in the type's namespace.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace QueueManager.Helper.CRM
    
    ''' <summary>
    ''' Every class in this namespace carries this same attribute set. Serializable allows runtime
    ''' serialization of instances, DebuggerStepThrough makes the debugger step over the trivial
    ''' accessors, DesignerCategory "code" keeps design tools from opening the class in a designer
    ''' view, and XmlType fixes the XML namespace so the receiving side can match element names.
    ''' ReviseQuoteRequest adds a quote Guid, a column set and the dynamic-entities flag to whatever
    ''' Request already contributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class ReviseQuoteRequest
        Inherits Request
        
        ''' <summary>
        ''' Backing field for QuoteId. As a Guid it can never be Nothing, so a request built without
        ''' setting it still serializes a QuoteId element, holding Guid.Empty rather than leaving
        ''' the element out.
        ''' </summary>
        Private quoteIdField As System.Guid
        
        ''' <summary>
        ''' Declared as ColumnSetBase, so an instance of any type derived from it can be assigned.
        ''' While it is Nothing, XmlSerializer writes no ColumnSet element for it.
        ''' </summary>
        Private columnSetField As ColumnSetBase
        
        ''' <summary>
        ''' Starts as False until set. Its property carries XmlAttribute, so the value travels as an
        ''' attribute on the request element instead of as a child element.
        ''' </summary>
        Private returnDynamicEntitiesField As Boolean
        
        '''<remarks/>
        Public Property QuoteId() As System.Guid
            Get
                ' Returns the stored Guid exactly as set. No lookup or validation happens here, so
                ' a Guid that matches no quote is only caught by whatever processes the request.
                Return Me.quoteIdField
            End Get
            Set
                ' Accepts any Guid, Guid.Empty included, and overwrites the earlier value. If it
                ' is set twice, only the last value is sent.
                Me.quoteIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ColumnSet() As ColumnSetBase
            Get
                ' Returns Nothing until a column set has been assigned, so code that reads it back
                ' before sending must allow for that.
                Return Me.columnSetField
            End Get
            Set
                ' There is no null check. Assigning Nothing clears the column set, which then
                ' drops out of the serialized request.
                Me.columnSetField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
                ' XmlSerializer reads this getter when it writes the attribute. With no
                ' DefaultValue attribute and no Specified companion member, a False value is still
                ' written out rather than skipped.
                Return Me.returnDynamicEntitiesField
            End Get
            Set
                ' A plain assignment. Nothing else in the class reacts to the flag, so what True
                ' or False changes is decided entirely by the receiver.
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
    Public Class RetrieveVersionRequest
        Inherits Request
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveUserSettingsSystemUserRequest
        Inherits Request
        
        ''' <summary>
        ''' Same three-member shape as ReviseQuoteRequest, but the Guid is named EntityId, so the
        ''' serialized child element is EntityId. An unset value sends Guid.Empty.
        ''' </summary>
        Private entityIdField As System.Guid
        
        ''' <summary>
        ''' The column set for this request. Leaving it Nothing omits the ColumnSet element, and
        ''' assigning a derived column set type is allowed by the declared base type.
        ''' </summary>
        Private columnSetField As ColumnSetBase
        
        ''' <summary>
        ''' Carries no default beyond False, and like every ReturnDynamicEntities in this namespace
        ''' it is serialized as an XML attribute.
        ''' </summary>
        Private returnDynamicEntitiesField As Boolean
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' Any Guid is stored without checking whether it is empty or refers to an existing
                ' record.
                Me.entityIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ColumnSet() As ColumnSetBase
            Get
                Return Me.columnSetField
            End Get
            Set
                ' Replaces the earlier column set outright. The property keeps no history of
                ' previous values.
                Me.columnSetField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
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
    Public Class RetrieveUserPrivilegesRequest
        Inherits Request
        
        ''' <summary>
        ''' The only member of RetrieveUserPrivilegesRequest, so the serialized body is the base
        ''' Request content plus a single UserId element. An unset field sends Guid.Empty.
        ''' </summary>
        Private userIdField As System.Guid
        
        '''<remarks/>
        Public Property UserId() As System.Guid
            Get
                Return Me.userIdField
            End Get
            Set
                ' There is no validation, so an empty or unknown Guid reaches the receiver
                ' unchanged.
                Me.userIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveTeamsSystemUserRequest
        Inherits Request
        
        ''' <summary>
        ''' Same EntityId, ColumnSet and flag layout as RetrieveUserSettingsSystemUserRequest. Only
        ''' the class name, and so the XML type name, tells the two requests apart.
        ''' </summary>
        Private entityIdField As System.Guid
        
        ''' <summary>
        ''' Left as Nothing, it produces no ColumnSet element. Set it to choose which columns come
        ''' back, and keep in mind that any ColumnSetBase subtype can be stored.
        ''' </summary>
        Private columnSetField As ColumnSetBase
        
        ''' <summary>
        ''' Defaults to False. It is written as an attribute of the request element, not as a child.
        ''' </summary>
        Private returnDynamicEntitiesField As Boolean
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' Overwrites the target Guid without checks. Guid.Empty is accepted like any other
                ' value.
                Me.entityIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ColumnSet() As ColumnSetBase
            Get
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
    Public Class RetrieveSubsidiaryUsersBusinessUnitRequest
        Inherits Request
        
        ''' <summary>
        ''' Same three-member layout as the other EntityId-based requests, so code that fills one of
        ''' these can fill the others the same way. Only the type name and XML type differ.
        ''' </summary>
        Private entityIdField As System.Guid
        
        ''' <summary>
        ''' The column set is optional at this level. Nothing means no element is emitted, and no
        ''' default set is substituted by this class.
        ''' </summary>
        Private columnSetField As ColumnSetBase
        
        ''' <summary>
        ''' A Boolean that is always emitted as an attribute, including when it is False.
        ''' </summary>
        Private returnDynamicEntitiesField As Boolean
        
        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' Accepts and stores the Guid as given. This class never derives or checks it.
                Me.entityIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ColumnSet() As ColumnSetBase
            Get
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
    Public Class RetrieveSubsidiaryTeamsBusinessUnitRequest
        Inherits Request
        
        ''' <summary>
        ''' Mirrors RetrieveSubsidiaryUsersBusinessUnitRequest member for member. A change to one
        ''' layout is not carried over to the other automatically.
        ''' </summary>
        Private entityIdField As System.Guid
        
        ''' <summary>
        ''' Holds a reference to the caller's ColumnSetBase instance or Nothing. There is no copy or
        ''' validation step in the setter.
        ''' </summary>
        Private columnSetField As ColumnSetBase
        
        ''' <summary>
        ''' Serialized as an attribute. It has the same name and behavior as in every other request
        ''' here that has the flag.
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
                Return Me.columnSetField
            End Get
            Set
                ' Assigning Nothing removes the ColumnSet element from the next serialization. No
                ' exception is raised.
                Me.columnSetField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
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
    Public Class RetrieveSubGroupsResourceGroupRequest
        Inherits Request
        
        ''' <summary>
        ''' The group Guid this request is about. It is a value type, so it is always present in the
        ''' XML and defaults to Guid.Empty.
        ''' </summary>
        Private resourceGroupIdField As System.Guid
        
        ''' <summary>
        ''' Typed as QueryBase rather than ColumnSetBase, so this request carries a query object
        ''' instead of a column set. Any QueryBase subtype may be stored, and Nothing omits the
        ''' Query element.
        ''' </summary>
        Private queryField As QueryBase
        
        ''' <summary>
        ''' The same attribute-serialized flag as elsewhere. False unless set.
        ''' </summary>
        Private returnDynamicEntitiesField As Boolean
        
        '''<remarks/>
        Public Property ResourceGroupId() As System.Guid
            Get
                Return Me.resourceGroupIdField
            End Get
            Set
                Me.resourceGroupIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Query() As QueryBase
            Get
                ' Returns the stored query or Nothing. No default query is built on demand.
                Return Me.queryField
            End Get
            Set
                ' Stores the caller's query as given, with no check for Nothing or for which
                ' QueryBase subtype it is.
                Me.queryField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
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
    Public Class RetrieveSharedPrincipalsAndAccessRequest
        Inherits Request
        
        ''' <summary>
        ''' RetrieveSharedPrincipalsAndAccessRequest has only this member. It is typed TargetOwned,
        ''' so any assignable TargetOwned instance describes what is asked about, and Nothing leaves
        ''' no Target element.
        ''' </summary>
        Private targetField As TargetOwned
        
        '''<remarks/>
        Public Property Target() As TargetOwned
            Get
                Return Me.targetField
            End Get
            Set
                ' A plain overwrite. The request does not inspect the target object.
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
    Public Class RetrieveRolePrivilegesRoleRequest
        Inherits Request
        
        ''' <summary>
        ''' The single Guid in RetrieveRolePrivilegesRoleRequest. Unset, it serializes as
        ''' Guid.Empty, and there is no flag or column set alongside it.
        ''' </summary>
        Private roleIdField As System.Guid
        
        '''<remarks/>
        Public Property RoleId() As System.Guid
            Get
                Return Me.roleIdField
            End Get
            Set
                ' Any Guid is accepted. Validation, if any, happens wherever the request is
                ' processed.
                Me.roleIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveRequest
        Inherits Request
        
        ''' <summary>
        ''' Typed TargetRetrieve, unlike the TargetOwned used by the access requests. The two target
        ''' properties therefore accept different type hierarchies even though both are named
        ''' Target.
        ''' </summary>
        Private targetField As TargetRetrieve
        
        ''' <summary>
        ''' Chooses the returned columns for the single record this request targets. Left Nothing,
        ''' no ColumnSet element is written.
        ''' </summary>
        Private columnSetField As ColumnSetBase
        
        ''' <summary>
        ''' An attribute-serialized Boolean, default False, as in the other retrieve requests.
        ''' </summary>
        Private returnDynamicEntitiesField As Boolean
        
        '''<remarks/>
        Public Property Target() As TargetRetrieve
            Get
                Return Me.targetField
            End Get
            Set
                ' Stores the target reference without checks. Nothing is allowed and simply omits
                ' the element.
                Me.targetField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ColumnSet() As ColumnSetBase
            Get
                Return Me.columnSetField
            End Get
            Set
                ' Replaces the column set, with no merging with a previously assigned set.
                Me.columnSetField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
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
    Public Class RetrieveProvisionedLanguagesRequest
        Inherits Request
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrievePrivilegeSetRequest
        Inherits Request
        
        ''' <summary>
        ''' RetrievePrivilegeSetRequest has only this flag, so apart from base Request content its
        ''' XML is just one attribute, always written even when False.
        ''' </summary>
        Private returnDynamicEntitiesField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
                ' Returns the stored flag. It is False for a freshly constructed request.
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
    Public Class RetrievePrincipalAccessRequest
        Inherits Request
        
        ''' <summary>
        ''' What the access check is about. It is typed TargetOwned, the same as in
        ''' RetrieveSharedPrincipalsAndAccessRequest, so a target built for one can be assigned to
        ''' the other.
        ''' </summary>
        Private targetField As TargetOwned
        
        ''' <summary>
        ''' The principal whose access is asked about, typed SecurityPrincipal. Both this and Target
        ''' default to Nothing, and each is omitted from the XML while unset.
        ''' </summary>
        Private principalField As SecurityPrincipal
        
        '''<remarks/>
        Public Property Target() As TargetOwned
            Get
                Return Me.targetField
            End Get
            Set
                ' Overwrites the target. Setting the principal does not clear it, and the reverse
                ' also holds.
                Me.targetField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Principal() As SecurityPrincipal
            Get
                Return Me.principalField
            End Get
            Set
                ' Stores the principal as given, without any check.
                Me.principalField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveParsedDataImportFileRequest
        Inherits Request
        
        ''' <summary>
        ''' The import file Guid. It is always serialized, as Guid.Empty when unset.
        ''' </summary>
        Private importFileIdField As System.Guid
        
        ''' <summary>
        ''' A PagingInfo reference rather than a Guid or Boolean, so the caller controls paging by
        ''' assigning one. Nothing omits the PagingInfo element.
        ''' </summary>
        Private pagingInfoField As PagingInfo
        
        '''<remarks/>
        Public Property ImportFileId() As System.Guid
            Get
                Return Me.importFileIdField
            End Get
            Set
                Me.importFileIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PagingInfo() As PagingInfo
            Get
                Return Me.pagingInfoField
            End Get
            Set
                ' A plain overwrite. To fetch another page, the caller assigns new or changed
                ' paging information before resending.
                Me.pagingInfoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveParentGroupsResourceGroupRequest
        Inherits Request
        
        ''' <summary>
        ''' Same members as RetrieveSubGroupsResourceGroupRequest: a group Guid, a QueryBase and the
        ''' flag. Only the type name differs.
        ''' </summary>
        Private resourceGroupIdField As System.Guid
        
        ''' <summary>
        ''' An optional QueryBase. Leaving it Nothing drops the Query element, and subtypes are
        ''' accepted through the declared base type.
        ''' </summary>
        Private queryField As QueryBase
        
        ''' <summary>
        ''' An attribute-serialized flag, default False.
        ''' </summary>
        Private returnDynamicEntitiesField As Boolean
        
        '''<remarks/>
        Public Property ResourceGroupId() As System.Guid
            Get
                Return Me.resourceGroupIdField
            End Get
            Set
                Me.resourceGroupIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Query() As QueryBase
            Get
                Return Me.queryField
            End Get
            Set
                ' Stores the caller's query reference as given.
                Me.queryField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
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
    Public Class RetrieveMultipleRequest
        Inherits Request
        
        ''' <summary>
        ''' The whole selection of records is carried by this one QueryBase. There is no separate
        ''' Guid or column set, so the query object alone defines what comes back.
        ''' </summary>
        Private queryField As QueryBase
        
        ''' <summary>
        ''' Written as an attribute on the request element, and emitted even when False.
        ''' </summary>
        Private returnDynamicEntitiesField As Boolean
        
        '''<remarks/>
        Public Property Query() As QueryBase
            Get
                Return Me.queryField
            End Get
            Set
                ' Accepts any QueryBase subtype or Nothing. Nothing means no Query element is
                ' serialized.
                Me.queryField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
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
    Public Class RetrieveMembersTeamRequest
        Inherits Request
        
        ''' <summary>
        ''' The Guid of the entity whose members are requested. It is a value type, so it defaults
        ''' to Guid.Empty and is always written.
        ''' </summary>
        Private entityIdField As System.Guid
        
        ''' <summary>
        ''' Named MemberColumnSet, not ColumnSet, so the XML element is MemberColumnSet. Code that
        ''' copies ColumnSet from another request must map the name.
        ''' </summary>
        Private memberColumnSetField As ColumnSetBase
        
        ''' <summary>
        ''' The usual attribute-serialized flag, defaulting to False.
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
        Public Property MemberColumnSet() As ColumnSetBase
            Get
                Return Me.memberColumnSetField
            End Get
            Set
                ' Stores the caller's column set without checks. Nothing omits the MemberColumnSet
                ' element.
                Me.memberColumnSetField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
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
    Public Class RetrieveMembersBulkOperationRequest
        Inherits Request
        
        ''' <summary>
        ''' The Guid identifying the bulk operation. It is sent as Guid.Empty if never set.
        ''' </summary>
        Private bulkOperationIdField As System.Guid
        
        ''' <summary>
        ''' Typed BulkOperationSource and serialized as a child element named BulkOperationSource.
        ''' The property keeps the same name as its type.
        ''' </summary>
        Private bulkOperationSourceField As BulkOperationSource
        
        ''' <summary>
        ''' Typed EntitySource and serialized as the EntitySource element. Together with the Guid
        ''' and the bulk operation source, it is the request's content apart from the flag.
        ''' </summary>
        Private entitySourceField As EntitySource
        
        ''' <summary>
        ''' Of this request's four members, it is the only one serialized as an attribute.
        ''' </summary>
        Private returnDynamicEntitiesField As Boolean
        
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
        Public Property BulkOperationSource() As BulkOperationSource
            Get
                Return Me.bulkOperationSourceField
            End Get
            Set
                ' A plain assignment with no cross-check against EntitySource. Any combination of
                ' the two values is stored.
                Me.bulkOperationSourceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EntitySource() As EntitySource
            Get
                Return Me.entitySourceField
            End Get
            Set
                ' Overwrites the earlier value. No other member changes as a result.
                Me.entitySourceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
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
    Public Class RetrieveLocLabelsRequest
        Inherits Request
        
        ''' <summary>
        ''' Typed Moniker. It defaults to Nothing, and while Nothing no EntityMoniker element is
        ''' written.
        ''' </summary>
        Private entityMonikerField As Moniker
        
        ''' <summary>
        ''' A plain string, stored as given. Nothing omits the element, while any other string,
        ''' whatever its contents, is written as the AttributeName element.
        ''' </summary>
        Private attributeNameField As String
        
        ''' <summary>
        ''' Unlike ReturnDynamicEntities, this Boolean has no XmlAttribute, so it is serialized as a
        ''' child element. It always appears, with False as the default.
        ''' </summary>
        Private includeUnpublishedField As Boolean
        
        '''<remarks/>
        Public Property EntityMoniker() As Moniker
            Get
                Return Me.entityMonikerField
            End Get
            Set
                Me.entityMonikerField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AttributeName() As String
            Get
                Return Me.attributeNameField
            End Get
            Set
                ' There is no trimming, casing or empty check. The string goes into the XML
                ' exactly as assigned.
                Me.attributeNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IncludeUnpublished() As Boolean
            Get
                Return Me.includeUnpublishedField
            End Get
            Set
                ' Stores the flag. The only effect here is the value written into the
                ' IncludeUnpublished element.
                Me.includeUnpublishedField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveLicenseInfoRequest
        Inherits Request
        
        ''' <summary>
        ''' An Integer defaulting to 0. Since it is a value type, an AccessMode element is always
        ''' sent, even when the caller never set it.
        ''' </summary>
        Private accessModeField As Integer
        
        '''<remarks/>
        Public Property AccessMode() As Integer
            Get
                Return Me.accessModeField
            End Get
            Set
                ' Any Integer is accepted, negative values included. This class enforces no range.
                Me.accessModeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveInstalledLanguagePacksRequest
        Inherits Request
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveFormXmlRequest
        Inherits Request
        
        ''' <summary>
        ''' The sole member of RetrieveFormXmlRequest. A Nothing value leaves the request with no
        ''' EntityName element at all.
        ''' </summary>
        Private entityNameField As String
        
        '''<remarks/>
        Public Property EntityName() As String
            Get
                Return Me.entityNameField
            End Get
            Set
                ' Stores the string unchanged, without validation or normalization.
                Me.entityNameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveExchangeRateRequest
        Inherits Request
        
        ''' <summary>
        ''' The currency Guid whose rate is requested. It is always serialized, as Guid.Empty if
        ''' unset.
        ''' </summary>
        Private transactionCurrencyIdField As System.Guid
        
        '''<remarks/>
        Public Property TransactionCurrencyId() As System.Guid
            Get
                Return Me.transactionCurrencyIdField
            End Get
            Set
                ' Accepts any Guid without checking it.
                Me.transactionCurrencyIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveDuplicatesRequest
        Inherits Request
        
        ''' <summary>
        ''' Typed BusinessEntity, so any assignable BusinessEntity instance can be the record
        ''' checked against others. Nothing omits the element.
        ''' </summary>
        Private businessEntityField As BusinessEntity
        
        ''' <summary>
        ''' A string naming the matching entity. Nothing omits the element, and the value is
        ''' otherwise sent as assigned.
        ''' </summary>
        Private matchingEntityNameField As String
        
        ''' <summary>
        ''' Paging for the result set, with the same PagingInfo type as
        ''' RetrieveParsedDataImportFileRequest. It is optional, and Nothing leaves no PagingInfo
        ''' element.
        ''' </summary>
        Private pagingInfoField As PagingInfo
        
        ''' <summary>
        ''' An attribute-serialized flag, False by default.
        ''' </summary>
        Private returnDynamicEntitiesField As Boolean
        
        '''<remarks/>
        Public Property BusinessEntity() As BusinessEntity
            Get
                Return Me.businessEntityField
            End Get
            Set
                ' Stores the record reference without copying or validating its contents.
                Me.businessEntityField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MatchingEntityName() As String
            Get
                Return Me.matchingEntityNameField
            End Get
            Set
                Me.matchingEntityNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PagingInfo() As PagingInfo
            Get
                Return Me.pagingInfoField
            End Get
            Set
                ' Replace this before resending to page through the results. The class does not
                ' advance paging itself.
                Me.pagingInfoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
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
    Public Class RetrieveDeprovisionedLanguagesRequest
        Inherits Request
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveDeploymentLicenseTypeRequest
        Inherits Request
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveByTopIncidentSubjectKbArticleRequest
        Inherits Request
        
        ''' <summary>
        ''' The subject Guid. It is paired only with the flag, so this request has no query or
        ''' column set to limit the results.
        ''' </summary>
        Private subjectIdField As System.Guid
        
        ''' <summary>
        ''' Written as an attribute on the request element.
        ''' </summary>
        Private returnDynamicEntitiesField As Boolean
        
        '''<remarks/>
        Public Property SubjectId() As System.Guid
            Get
                Return Me.subjectIdField
            End Get
            Set
                ' Accepts any Guid, Guid.Empty included.
                Me.subjectIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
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
    Public Class RetrieveByTopIncidentProductKbArticleRequest
        Inherits Request
        
        ''' <summary>
        ''' Same two-member shape as the subject-based request above, with a product Guid in place
        ''' of the subject Guid.
        ''' </summary>
        Private productIdField As System.Guid
        
        ''' <summary>
        ''' Serialized as an attribute. It is False unless set.
        ''' </summary>
        Private returnDynamicEntitiesField As Boolean
        
        '''<remarks/>
        Public Property ProductId() As System.Guid
            Get
                Return Me.productIdField
            End Get
            Set
                ' Stores the Guid unchanged.
                Me.productIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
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
    Public Class RetrieveByResourcesServiceRequest
        Inherits Request
        
        ''' <summary>
        ''' An array of Guids rather than a single one, so one request can name several resources.
        ''' Nothing omits the ResourceIds element, while an empty array writes an empty element.
        ''' </summary>
        Private resourceIdsField() As System.Guid
        
        ''' <summary>
        ''' An optional QueryBase alongside the array. Nothing omits it.
        ''' </summary>
        Private queryField As QueryBase
        
        ''' <summary>
        ''' The usual attribute-serialized flag.
        ''' </summary>
        Private returnDynamicEntitiesField As Boolean
        
        '''<remarks/>
        Public Property ResourceIds() As System.Guid()
            Get
                ' Returns the stored array reference itself, so changing an element through it
                ' changes what the request will send.
                Return Me.resourceIdsField
            End Get
            Set
                ' Keeps a reference to the caller's array, not a copy. Later changes the caller
                ' makes to that array's elements show up in the serialized request.
                Me.resourceIdsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Query() As QueryBase
            Get
                Return Me.queryField
            End Get
            Set
                Me.queryField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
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
    Public Class RetrieveByResourceResourceGroupRequest
        Inherits Request
        
        ''' <summary>
        ''' A single resource Guid, unlike the array in RetrieveByResourcesServiceRequest. It is
        ''' always written, as Guid.Empty by default.
        ''' </summary>
        Private resourceIdField As System.Guid
        
        ''' <summary>
        ''' An optional QueryBase. It is omitted while Nothing.
        ''' </summary>
        Private queryField As QueryBase
        
        ''' <summary>
        ''' An attribute-serialized flag, default False.
        ''' </summary>
        Private returnDynamicEntitiesField As Boolean
        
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
        Public Property Query() As QueryBase
            Get
                Return Me.queryField
            End Get
            Set
                ' Stores the query as given.
                Me.queryField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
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
    Public Class RetrieveByGroupResourceRequest
        Inherits Request
        
        ''' <summary>
        ''' Same property names and types as RetrieveSubGroupsResourceGroupRequest and
        ''' RetrieveParentGroupsResourceGroupRequest. Only the XML type name tells this request
        ''' apart.
        ''' </summary>
        Private resourceGroupIdField As System.Guid
        
        ''' <summary>
        ''' An optional query. Nothing means no Query element, and any QueryBase subtype is
        ''' accepted.
        ''' </summary>
        Private queryField As QueryBase
        
        ''' <summary>
        ''' Serialized as an attribute, even when False.
        ''' </summary>
        Private returnDynamicEntitiesField As Boolean
        
        '''<remarks/>
        Public Property ResourceGroupId() As System.Guid
            Get
                Return Me.resourceGroupIdField
            End Get
            Set
                Me.resourceGroupIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Query() As QueryBase
            Get
                Return Me.queryField
            End Get
            Set
                ' Overwrites the earlier query without checks.
                Me.queryField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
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
    Public Class RetrieveBusinessHierarchyBusinessUnitRequest
        Inherits Request
        
        ''' <summary>
        ''' The business unit Guid. The three-member layout matches the other EntityId-based
        ''' requests in this namespace.
        ''' </summary>
        Private entityIdField As System.Guid
        
        ''' <summary>
        ''' An optional column set. Nothing omits the ColumnSet element, and no default set is
        ''' supplied here.
        ''' </summary>
        Private columnSetField As ColumnSetBase
        
        ''' <summary>
        ''' Written as an attribute on the request element. It is False unless set.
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
                Return Me.columnSetField
            End Get
            Set
                ' Replaces the column set outright. Nothing is accepted and clears it.
                Me.columnSetField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
                Return Me.returnDynamicEntitiesField
            End Get
            Set
                ' A plain assignment. Nothing in this class depends on the flag.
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
    Public Class RetrieveAvailableLanguagesRequest
        Inherits Request
    End Class
    
End Namespace
