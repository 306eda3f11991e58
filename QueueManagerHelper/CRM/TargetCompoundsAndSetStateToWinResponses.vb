' Defines the data classes that XmlSerializer maps to and from the SOAP messages of a CRM web
' service. The compound targets pair one parent record with an array of its child records. The
' scheduling classes nest appointment proposals, parties, validation results and error traces. A
' paged entity collection and a long run of Response subclasses round out the file. Every property
' only reads or writes a private backing field, with no checks or side effects, so the XML shape
' comes entirely from the attributes: the namespace each type lives in, non-nullable array items,
' and four collection properties written as XML attributes. No member calls another, so the only
' ordering rule is to assign properties before an instance is serialized.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace QueueManager.Helper.CRM
    
    ''' <summary>
    ''' Carries a sales order and its detail lines as one TargetCompound, so both travel inside a
    ''' single target element. TargetCompoundQuote, TargetCompoundInvoice, TargetCompoundDynamic and
    ''' TargetCompoundDuplicateRule below have the same parent-plus-children shape with different
    ''' element types. SerializableAttribute also permits runtime serialization, DebuggerStepThrough
    ''' makes the debugger step over these accessors, and DesignerCategory("code") makes the
    ''' designer open the class as code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetCompoundSalesOrder
        Inherits TargetCompound
        
        ''' <summary>
        ''' Parent record of the compound. It starts as Nothing, and while it is Nothing
        ''' XmlSerializer leaves the SalesOrder element out rather than writing an empty or nil one.
        ''' </summary>
        Private salesOrderField As salesorder
        
        ''' <summary>
        ''' Detail lines that accompany SalesOrder. Nothing in this class checks that they belong to
        ''' that order, so keeping parent and children consistent is up to whoever fills the
        ''' compound.
        ''' </summary>
        Private salesOrderDetailsField() As salesorderdetail
        
        '''<remarks/>
        Public Property SalesOrder() As salesorder
            Get
                Return Me.salesOrderField
            End Get
            Set
                Me.salesOrderField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property SalesOrderDetails() As salesorderdetail()
            Get
                ' Returns the stored array instance itself, so writing into an element of the
                ' returned array changes this compound's contents without passing through the
                ' setter.
                Return Me.salesOrderDetailsField
            End Get
            Set
                ' Keeps the caller's array by reference without copying it. Because the items are
                ' marked IsNullable false, the serializer writes each entry as a child of a
                ' SalesOrderDetails wrapper element and never as an xsi:nil placeholder.
                Me.salesOrderDetailsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetCompoundQuote
        Inherits TargetCompound
        
        ''' <summary>
        ''' Parent quote, serialized as a Quote element. Like every reference-typed field in this
        ''' file it has no initializer and stays Nothing until a caller or the deserializer assigns
        ''' it.
        ''' </summary>
        Private quoteField As quote
        
        ''' <summary>
        ''' Quote lines sent with the quote. An empty array serializes as an empty QuoteDetails
        ''' wrapper, while Nothing leaves the wrapper out altogether, so the two cases are not
        ''' interchangeable on the wire.
        ''' </summary>
        Private quoteDetailsField() As quotedetail
        
        '''<remarks/>
        Public Property Quote() As quote
            Get
                Return Me.quoteField
            End Get
            Set
                Me.quoteField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property QuoteDetails() As quotedetail()
            Get
                ' Same array instance that was assigned, so a caller that keeps its own reference
                ' after setting it can still alter what gets serialized.
                Return Me.quoteDetailsField
            End Get
            Set
                ' Items are non-nullable for serialization, the same rule as the other compound
                ' child arrays in this file.
                Me.quoteDetailsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetCompoundInvoice
        Inherits TargetCompound
        
        ''' <summary>
        ''' Parent invoice of the compound. It is omitted from the XML while Nothing.
        ''' </summary>
        Private invoiceField As invoice
        
        ''' <summary>
        ''' Invoice lines carried with the invoice inside one target. No check ties them to the
        ''' invoice field.
        ''' </summary>
        Private invoiceDetailsField() As invoicedetail
        
        '''<remarks/>
        Public Property Invoice() As invoice
            Get
                Return Me.invoiceField
            End Get
            Set
                Me.invoiceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property InvoiceDetails() As invoicedetail()
            Get
                ' Shared by reference with the caller, so an edit through this getter affects the
                ' next serialization of this compound.
                Return Me.invoiceDetailsField
            End Get
            Set
                ' Stored as given. Null entries get no xsi:nil element because of the IsNullable
                ' false item setting above the property.
                Me.invoiceDetailsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetCompoundDynamic
        Inherits TargetCompound
        
        ''' <summary>
        ''' Unlike the typed compounds, the parent here is a DynamicEntity rather than a fixed
        ''' entity class. Nothing in this class forces the children to share the parent's entity
        ''' type or count.
        ''' </summary>
        Private entityField As DynamicEntity
        
        ''' <summary>
        ''' Child records as DynamicEntity items. Like the other compound child arrays, they are
        ''' serialized inside a ChildEntities wrapper element.
        ''' </summary>
        Private childEntitiesField() As DynamicEntity
        
        '''<remarks/>
        Public Property Entity() As DynamicEntity
            Get
                Return Me.entityField
            End Get
            Set
                Me.entityField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property ChildEntities() As DynamicEntity()
            Get
                ' Returns the stored array rather than a copy, matching the other array getters in
                ' this file.
                Return Me.childEntitiesField
            End Get
            Set
                Me.childEntitiesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetCompoundDuplicateRule
        Inherits TargetCompound
        
        ''' <summary>
        ''' Parent duplicate rule. This compound follows the same parent-plus-children layout as the
        ''' order, quote and invoice compounds.
        ''' </summary>
        Private duplicateRuleField As duplicaterule
        
        ''' <summary>
        ''' Conditions sent with the rule. An empty array and Nothing serialize differently: an
        ''' empty ChildEntities-style wrapper versus no wrapper at all.
        ''' </summary>
        Private duplicateRuleConditionsField() As duplicaterulecondition
        
        '''<remarks/>
        Public Property DuplicateRule() As duplicaterule
            Get
                Return Me.duplicateRuleField
            End Get
            Set
                Me.duplicateRuleField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property DuplicateRuleConditions() As duplicaterulecondition()
            Get
                ' Hands out the live array, so appending conditions means building a new array and
                ' assigning it back through the setter.
                Return Me.duplicateRuleConditionsField
            End Get
            Set
                Me.duplicateRuleConditionsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/Scheduling")>  _
    Public Class ProposalParty
        
        ''' <summary>
        ''' Value-type field with no matching Specified flag. The serializer therefore always writes
        ''' ResourceId, and an unset id is sent with the default Guid value instead of being
        ''' omitted.
        ''' </summary>
        Private resourceIdField As System.Guid
        
        ''' <summary>
        ''' Also a Guid, with the same always-written behaviour as ResourceId. Neither field is
        ''' checked against the other.
        ''' </summary>
        Private resourceSpecIdField As System.Guid
        
        ''' <summary>
        ''' Text for display. While Nothing, the DisplayName element is left out of the XML.
        ''' </summary>
        Private displayNameField As String
        
        ''' <summary>
        ''' Plain string with no restriction on its values in this class. An empty string is written
        ''' as an empty element, Nothing as no element.
        ''' </summary>
        Private entityNameField As String
        
        ''' <summary>
        ''' Double with default 0.0 when never set. It is always serialized, and no range check
        ''' applies, so negative, infinite or NaN values are written as they are.
        ''' </summary>
        Private effortRequiredField As Double
        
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
        Public Property ResourceSpecId() As System.Guid
            Get
                Return Me.resourceSpecIdField
            End Get
            Set
                Me.resourceSpecIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DisplayName() As String
            Get
                Return Me.displayNameField
            End Get
            Set
                Me.displayNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EntityName() As String
            Get
                Return Me.entityNameField
            End Get
            Set
                Me.entityNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EffortRequired() As Double
            Get
                ' Returns the raw double. A reply that lacks the element leaves it at 0.0, so zero
                ' cannot be told apart from absent.
                Return Me.effortRequiredField
            End Get
            Set
                Me.effortRequiredField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/Scheduling")>  _
    Public Class AppointmentProposal
        
        ''' <summary>
        ''' Start of the proposed slot as a CrmDateTime. It is left out of the XML while Nothing.
        ''' </summary>
        Private startField As CrmDateTime
        
        ''' <summary>
        ''' End of the slot. Nothing here checks that it falls after Start, or that either one is
        ''' set.
        ''' </summary>
        Private endField As CrmDateTime
        
        ''' <summary>
        ''' Guid site identifier. Like the other Guid fields, it is always serialized, so a proposal
        ''' without a site still carries the default Guid.
        ''' </summary>
        Private siteIdField As System.Guid
        
        ''' <summary>
        ''' Site name kept separately from SiteId. The class does not keep the two in step.
        ''' </summary>
        Private siteNameField As String
        
        ''' <summary>
        ''' Parties taking part in this proposal. There is no XmlArrayItem attribute here, so the
        ''' items use the serializer's default array settings rather than the non-nullable rule of
        ''' the compound classes.
        ''' </summary>
        Private proposalPartiesField() As ProposalParty
        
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
                ' Bracketed because End is a reserved word in Visual Basic. The brackets do not
                ' change the name, so the XML element is still called End.
                Return Me.endField
            End Get
            Set
                ' Assigning Nothing removes the End element from the next serialization.
                Me.endField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SiteId() As System.Guid
            Get
                Return Me.siteIdField
            End Get
            Set
                Me.siteIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SiteName() As String
            Get
                Return Me.siteNameField
            End Get
            Set
                Me.siteNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProposalParties() As ProposalParty()
            Get
                ' Returns the stored array by reference, so callers reading proposals from a reply
                ' share the array the deserializer created.
                Return Me.proposalPartiesField
            End Get
            Set
                Me.proposalPartiesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/Scheduling")>  _
    Public Class SearchResults
        
        ''' <summary>
        ''' Array of proposals filled when a reply is deserialized. It is Nothing, not empty, when
        ''' the XML has no Proposals element.
        ''' </summary>
        Private proposalsField() As AppointmentProposal
        
        ''' <summary>
        ''' Diagnostic trace attached to the search. Its property below shares the TraceInfo type
        ''' name, which Visual Basic resolves by context.
        ''' </summary>
        Private traceInfoField As TraceInfo
        
        '''<remarks/>
        Public Property Proposals() As AppointmentProposal()
            Get
                Return Me.proposalsField
            End Get
            Set
                Me.proposalsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TraceInfo() As TraceInfo
            Get
                ' Reading this and then ErrorInfoList can throw a NullReferenceException if the
                ' reply carried no trace, so check each level for Nothing.
                Return Me.traceInfoField
            End Get
            Set
                Me.traceInfoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/Scheduling")>  _
    Public Class TraceInfo
        
        ''' <summary>
        ''' Error entries of the trace. Each ErrorInfo pairs an error code string with the resources
        ''' it refers to.
        ''' </summary>
        Private errorInfoListField() As ErrorInfo
        
        '''<remarks/>
        Public Property ErrorInfoList() As ErrorInfo()
            Get
                ' Same array reference the deserializer produced. It is Nothing when the trace
                ' held no error list.
                Return Me.errorInfoListField
            End Get
            Set
                Me.errorInfoListField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/Scheduling")>  _
    Public Class ErrorInfo
        
        ''' <summary>
        ''' Resources that an error entry applies to. The array may be Nothing or empty
        ''' independently of ErrorCode.
        ''' </summary>
        Private resourceListField() As ResourceInfo
        
        ''' <summary>
        ''' Error code kept as a string, so no numeric parsing or validation happens at this layer.
        ''' </summary>
        Private errorCodeField As String
        
        '''<remarks/>
        Public Property ResourceList() As ResourceInfo()
            Get
                Return Me.resourceListField
            End Get
            Set
                Me.resourceListField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ErrorCode() As String
            Get
                ' Returned exactly as read from the XML. Any comparison against expected codes is
                ' left to the caller.
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/Scheduling")>  _
    Public Class ResourceInfo
        
        ''' <summary>
        ''' Guid of the resource, always written on serialization. A missing element on
        ''' deserialization leaves the default Guid.
        ''' </summary>
        Private idField As System.Guid
        
        ''' <summary>
        ''' Display text for the resource. It has the same layout as ProposalParty.DisplayName, but
        ''' the two classes share no base type.
        ''' </summary>
        Private displayNameField As String
        
        ''' <summary>
        ''' String naming the resource's entity type. It is stored and returned unchanged.
        ''' </summary>
        Private entityNameField As String
        
        '''<remarks/>
        Public Property Id() As System.Guid
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DisplayName() As String
            Get
                Return Me.displayNameField
            End Get
            Set
                Me.displayNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EntityName() As String
            Get
                Return Me.entityNameField
            End Get
            Set
                Me.entityNameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Public Class BusinessEntityCollection
        
        ''' <summary>
        ''' Records of the collection. It is serialized as a BusinessEntities wrapper with
        ''' non-nullable items, like the compound child arrays.
        ''' </summary>
        Private businessEntitiesField() As BusinessEntity
        
        ''' <summary>
        ''' The four fields below are exposed through XmlAttribute properties. They become
        ''' attributes on the collection's own element instead of child elements.
        ''' </summary>
        Private entityNameField As String
        
        ''' <summary>
        ''' Boolean default False. It is always written as a true or false attribute, since a value
        ''' type has no absent state here.
        ''' </summary>
        Private moreRecordsField As Boolean
        
        ''' <summary>
        ''' String attribute. While Nothing, the serializer writes no PagingCookie attribute at all.
        ''' </summary>
        Private pagingCookieField As String
        
        ''' <summary>
        ''' Stored as a string attribute, with no parsing or comparison in this class.
        ''' </summary>
        Private versionField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
        Public Property BusinessEntities() As BusinessEntity()
            Get
                ' Returns the live array. Code that merges several collections must copy entries
                ' into a new array rather than reuse this one.
                Return Me.businessEntitiesField
            End Get
            Set
                Me.businessEntitiesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property EntityName() As String
            Get
                ' Written as an EntityName attribute of the collection element. Nothing in this
                ' class checks it against the types of the items in BusinessEntities.
                Return Me.entityNameField
            End Get
            Set
                Me.entityNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property MoreRecords() As Boolean
            Get
                ' An attribute missing from a reply deserializes to False, the Boolean default.
                Return Me.moreRecordsField
            End Get
            Set
                Me.moreRecordsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property PagingCookie() As String
            Get
                ' Returned as the exact string taken from the attribute. The class never reads or
                ' changes it.
                Return Me.pagingCookieField
            End Get
            Set
                Me.pagingCookieField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Version() As String
            Get
                ' Attribute text that this class only stores and returns.
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class WinQuoteResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class WinOpportunityResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class WhoAmIResponse
        Inherits Response
        
        ''' <summary>
        ''' Identifier of the user, carried beside two more Guid fields. Unlike WinQuoteResponse and
        ''' the SetState responses further down, which add no members to Response, this class holds
        ''' returned data.
        ''' </summary>
        Private userIdField As System.Guid
        
        ''' <summary>
        ''' Business unit Guid. It is always serialized, and left at the default Guid when the
        ''' element is missing.
        ''' </summary>
        Private businessUnitIdField As System.Guid
        
        ''' <summary>
        ''' Organization Guid, with the same default and always-written behaviour as the other two
        ''' ids.
        ''' </summary>
        Private organizationIdField As System.Guid
        
        '''<remarks/>
        Public Property UserId() As System.Guid
            Get
                ' The three ids are independent fields. The class does not require them to be set
                ' together or check them against each other.
                Return Me.userIdField
            End Get
            Set
                Me.userIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property BusinessUnitId() As System.Guid
            Get
                Return Me.businessUnitIdField
            End Get
            Set
                Me.businessUnitIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property OrganizationId() As System.Guid
            Get
                Return Me.organizationIdField
            End Get
            Set
                Me.organizationIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class ValidateSavedQueryResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class ValidateResponse
        Inherits Response
        
        ''' <summary>
        ''' Results of a validation request. There is no XmlArrayItem attribute, so items follow the
        ''' serializer's default array rules.
        ''' </summary>
        Private resultField() As ValidationResult
        
        '''<remarks/>
        Public Property Result() As ValidationResult()
            Get
                ' Nothing when the reply holds no Result element. An empty array when the wrapper
                ' is present but has no items.
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/Scheduling")>  _
    Public Class ValidationResult
        
        ''' <summary>
        ''' Boolean outcome. A reply that omits it reads as False, indistinguishable from an
        ''' explicit failure.
        ''' </summary>
        Private validationSuccessField As Boolean
        
        ''' <summary>
        ''' Optional trace with error details. It can be Nothing whether or not ValidationSuccess is
        ''' True, as no rule here links them.
        ''' </summary>
        Private traceInfoField As TraceInfo
        
        ''' <summary>
        ''' Activity Guid that this result refers to. It is always written on serialization.
        ''' </summary>
        Private activityIdField As System.Guid
        
        '''<remarks/>
        Public Property ValidationSuccess() As Boolean
            Get
                Return Me.validationSuccessField
            End Get
            Set
                Me.validationSuccessField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TraceInfo() As TraceInfo
            Get
                ' Returns the same TraceInfo object held by the result, so edits to it change this
                ' result too.
                Return Me.traceInfoField
            End Get
            Set
                Me.traceInfoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ActivityId() As System.Guid
            Get
                Return Me.activityIdField
            End Get
            Set
                Me.activityIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class UtcTimeFromLocalTimeResponse
        Inherits Response
        
        ''' <summary>
        ''' Converted time as a CrmDateTime. It stays Nothing if the reply has no UtcTime element.
        ''' </summary>
        Private utcTimeField As CrmDateTime
        
        '''<remarks/>
        Public Property UtcTime() As CrmDateTime
            Get
                ' Returned unchanged. This class performs no time-zone handling itself.
                Return Me.utcTimeField
            End Get
            Set
                Me.utcTimeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class UpdateUserSettingsSystemUserResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class UpdateResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class UnregisterSolutionResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class UnpublishDuplicateRuleResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class UnlockSalesOrderPricingResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class UnlockInvoicePricingResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TransformImportResponse
        Inherits Response
        
        ''' <summary>
        ''' Guid of an asynchronous operation, left at the default Guid if the reply omits it. The
        ''' response classes after this one, the SetState family among them, add no members to
        ''' Response, so they differ from each other only by type.
        ''' </summary>
        Private asyncOperationIdField As System.Guid
        
        '''<remarks/>
        Public Property AsyncOperationId() As System.Guid
            Get
                ' Returned as stored. This class neither tracks nor polls the operation.
                Return Me.asyncOperationIdField
            End Get
            Set
                Me.asyncOperationIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class StatusUpdateBulkOperationResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateWorkflowResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateWFProcessInstanceResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateUserQueryResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateTransactionCurrencyResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateTaskResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateSystemUserResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateServiceAppointmentResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateSdkMessageProcessingStepResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateSalesOrderResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateRelationshipRoleResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateQuoteResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateQuoteCloseResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateProductResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStatePriceLevelResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStatePhoneCallResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateOrderCloseResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateOpportunityResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateOpportunityCloseResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateMind_TimeReportResponse
        Inherits Response
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateMailMergeTemplateResponse
        Inherits Response
    End Class
    
End Namespace
