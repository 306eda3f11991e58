Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


Namespace QueueManager.Helper.CRM
    
    ''' <summary>
    ''' A target that points at one account by id. No TypeName is given in XmlType, so the class
    ''' name itself is the xsi:type value sent to the service, and renaming the class changes the
    ''' XML. The namespace must match the schema the service expects, or the element will not be
    ''' recognised. Serializable only matters for runtime formatters, not for the XmlSerializer.
    ''' DebuggerStepThrough makes the debugger step over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRetrieveAccount
        Inherits TargetRetrieve
        
        #Region "Fields"
        
        ''' <summary>
        ''' Guid is a value type, so this can never be Nothing. There is no matching Specified
        ''' member, so the serializer always writes an EntityId element, even when the caller never
        ''' set it.
        ''' </summary>
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        ''' <summary>
        ''' With no XmlElement attribute, the element name is the property name, EntityId. Renaming
        ''' the property renames the element on the wire. The serializer writes public read/write
        ''' properties, not this private field.
        ''' </summary>
        Public Property EntityId() As System.Guid
            Get
                ' The getter returns the stored Guid by value, so a caller cannot change this
                ' target's id through the returned copy. Only the setter changes it.
                Return Me.entityIdField
            End Get
            Set
                ' The setter stores the value without checks, so any Guid, including the default,
                ' is sent as given.
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Abstract base for queued-item targets. MustInherit means callers always send one of the
    ''' eleven types in the XmlInclude list, and the serializer tells them apart by the xsi:type
    ''' attribute it writes. A new queued type must be listed here, or serializing it through a
    ''' TargetQueued-typed member fails at run time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetQueuedAppointment)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetQueuedCampaignActivity)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetQueuedCampaignResponse)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetQueuedDynamic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetQueuedEmail)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetQueuedFax)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetQueuedIncident)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetQueuedLetter)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetQueuedPhoneCall)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetQueuedServiceAppointment)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetQueuedTask))>  _
    Public MustInherit Class TargetQueued
    End Class
    
    ''' <summary>
    ''' Remove-parent target that fixes the entity by its class, so it carries just one id. It is
    ''' one of the two classes in TargetRemoveParent's XmlInclude list, which lets it be written
    ''' through a TargetRemoveParent-typed member. No constructor is declared, so the XmlSerializer
    ''' uses the implicit public parameterless one when it reads this type back.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRemoveParentSystemUser
        Inherits TargetRemoveParent
        
        #Region "Fields"
        
        ''' <summary>
        ''' Holds the id between the setter and serialization. A new instance keeps the default Guid
        ''' until EntityId is assigned.
        ''' </summary>
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        ''' <summary>
        ''' Element name EntityId comes from this property name. The id is always written because
        ''' Guid cannot be null.
        ''' </summary>
        Public Property EntityId() As System.Guid
            Get
                ' The serializer reads this getter when it writes the EntityId element.
                Return Me.entityIdField
            End Get
            Set
                ' During deserialization the serializer calls this setter with the parsed element
                ' text. If the incoming XML has no EntityId element, the setter is not called and
                ' the field keeps its default.
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Remove-parent target whose entity is given by name at run time, where
    ''' TargetRemoveParentSystemUser fixes the entity by its class. The caller supplies both the
    ''' name and the id, and nothing here checks that the id belongs to that entity. Both properties
    ''' are plain stores with no derived state, so they can be set in any order before serializing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRemoveParentDynamic
        Inherits TargetRemoveParent
        
        #Region "Fields"
        
        ''' <summary>
        ''' When EntityName is Nothing the element is omitted, and only EntityId is sent.
        ''' </summary>
        Private entityNameField As String
        
        ''' <summary>
        ''' A value type, so unlike entityNameField it has no null case that would leave its element
        ''' out of the XML.
        ''' </summary>
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        ''' <summary>
        ''' The element is named EntityName after this property. The value is a free string and is
        ''' not checked here.
        ''' </summary>
        Public Property EntityName() As String
            Get
                ' Returns the same string reference that was stored, including Nothing.
                Return Me.entityNameField
            End Get
            Set
                ' An empty string is kept as given and still produces an EntityName element. No
                ' trimming or case change happens here.
                Me.entityNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Declared after EntityName, so EntityId is written second. Swapping the two properties
        ''' swaps the element order.
        ''' </summary>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Abstract base for remove-parent targets. Only the two listed subclasses can be serialized
    ''' through a TargetRemoveParent-typed member. One names a fixed entity, and the other carries
    ''' the entity name as a string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetRemoveParentDynamic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetRemoveParentSystemUser))>  _
    Public MustInherit Class TargetRemoveParent
    End Class
    
    ''' <summary>
    ''' Relate target that pairs a sales order with a contact by their ids. It is in TargetRelated's
    ''' XmlInclude list, so it can be assigned to a TargetRelated-typed member and is written with
    ''' xsi:type TargetRelatedSalesOrderToContact. For example, setting both ids gives a
    ''' SalesOrderId child followed by a ContactId child, each holding the Guid in its hyphenated
    ''' text form.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRelatedSalesOrderToContact
        Inherits TargetRelated
        
        #Region "Fields"
        
        ''' <summary>
        ''' First side of the pair. It holds the default Guid until SalesOrderId is assigned.
        ''' </summary>
        Private salesOrderIdField As System.Guid
        
        ''' <summary>
        ''' Second side. It is independent of salesOrderIdField, and nothing checks that the two are
        ''' set or that they differ.
        ''' </summary>
        Private contactIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        ''' <summary>
        ''' Keep this property ahead of ContactId so the element order stays the same.
        ''' </summary>
        Public Property SalesOrderId() As System.Guid
            Get
                Return Me.salesOrderIdField
            End Get
            Set
                Me.salesOrderIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written second. If it is never assigned, a ContactId element with the default Guid is
        ''' still sent, because there is no Specified flag or null case to suppress it.
        ''' </summary>
        Public Property ContactId() As System.Guid
            Get
                Return Me.contactIdField
            End Get
            Set
                Me.contactIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Relate target that ties a sales literature record to a product. It is listed in
    ''' TargetRelated's XmlInclude. On the wire the children come as SalesLiteratureId then
    ''' ProductId, following the property order below. Equals is not overridden here or in the empty
    ''' TargetRelated base, so two instances with the same ids still compare unequal.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRelatedSalesLiteratureToProduct
        Inherits TargetRelated
        
        #Region "Fields"
        
        ''' <summary>
        ''' Set only through SalesLiteratureId. No other member reads or changes it.
        ''' </summary>
        Private salesLiteratureIdField As System.Guid
        
        Private productIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        ''' <summary>
        ''' Declared first, so its element comes before ProductId.
        ''' </summary>
        Public Property SalesLiteratureId() As System.Guid
            Get
                Return Me.salesLiteratureIdField
            End Get
            Set
                Me.salesLiteratureIdField = value
            End Set
        End Property
        
        Public Property ProductId() As System.Guid
            Get
                Return Me.productIdField
            End Get
            Set
                ' No check ties this id to a product. Any Guid is stored as given.
                Me.productIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Same shape as TargetRelatedSalesLiteratureToProduct, but the second side is a competitor.
    ''' The xsi:type written is TargetRelatedSalesLiteratureToCompetitor, and the children are
    ''' SalesLiteratureId then CompetitorId. The choice of class is what marks the kind of link in
    ''' the XML; the two Guids alone do not.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRelatedSalesLiteratureToCompetitor
        Inherits TargetRelated
        
        #Region "Fields"
        
        Private salesLiteratureIdField As System.Guid
        
        ''' <summary>
        ''' The second id on the wire, after SalesLiteratureId.
        ''' </summary>
        Private competitorIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property SalesLiteratureId() As System.Guid
            Get
                Return Me.salesLiteratureIdField
            End Get
            Set
                Me.salesLiteratureIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' If incoming XML holds text that is not a valid Guid here, the XmlSerializer throws while
        ''' reading instead of leaving the field at its default.
        ''' </summary>
        Public Property CompetitorId() As System.Guid
            Get
                Return Me.competitorIdField
            End Get
            Set
                Me.competitorIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Relate target for a quote and a contact. It is registered through TargetRelated's XmlInclude
    ''' and serializes as xsi:type TargetRelatedQuoteToContact with QuoteId then ContactId. Its
    ''' layout matches TargetRelatedSalesOrderToContact except for the first id's name, so code that
    ''' builds either one must pick the class that matches the first record's kind.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRelatedQuoteToContact
        Inherits TargetRelated
        
        #Region "Fields"
        
        Private quoteIdField As System.Guid
        
        Private contactIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        ''' <summary>
        ''' Holds the quote side, which is written first.
        ''' </summary>
        Public Property QuoteId() As System.Guid
            Get
                Return Me.quoteIdField
            End Get
            Set
                Me.quoteIdField = value
            End Set
        End Property
        
        Public Property ContactId() As System.Guid
            Get
                Return Me.contactIdField
            End Get
            Set
                ' Stored without validation. If this is never called, the default Guid is sent.
                Me.contactIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Relate target for a product and a lead. It is listed in TargetRelated's XmlInclude. Here the
    ''' product comes first (ProductId, then LeadId), while TargetRelatedLeadToContact and
    ''' TargetRelatedLeadToAccount put the lead first. The side order follows each class's property
    ''' order, not a shared rule.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRelatedProductToLead
        Inherits TargetRelated
        
        #Region "Fields"
        
        Private productIdField As System.Guid
        
        Private leadIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property ProductId() As System.Guid
            Get
                Return Me.productIdField
            End Get
            Set
                Me.productIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The lead side, written second in this class.
        ''' </summary>
        Public Property LeadId() As System.Guid
            Get
                Return Me.leadIdField
            End Get
            Set
                Me.leadIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Relate target for a product and a competitor, written as xsi:type
    ''' TargetRelatedProductToCompetitor with ProductId then CompetitorId. Both ids are plain stores
    ''' over private fields, so a partly built instance still serializes. For example, with only
    ''' ProductId set, the output is ProductId followed by CompetitorId holding the default Guid.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRelatedProductToCompetitor
        Inherits TargetRelated
        
        #Region "Fields"
        
        Private productIdField As System.Guid
        
        Private competitorIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property ProductId() As System.Guid
            Get
                Return Me.productIdField
            End Get
            Set
                Me.productIdField = value
            End Set
        End Property
        
        Public Property CompetitorId() As System.Guid
            Get
                Return Me.competitorIdField
            End Get
            Set
                Me.competitorIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Relate target for an opportunity and a contact, serialized as xsi:type
    ''' TargetRelatedOpportunityToContact with children OpportunityId then ContactId. It is one of
    ''' three opportunity classes here, which differ only in the second id's name and in the type
    ''' name. The XmlInclude list on TargetRelated names each of them separately.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRelatedOpportunityToContact
        Inherits TargetRelated
        
        #Region "Fields"
        
        Private opportunityIdField As System.Guid
        
        Private contactIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        ''' <summary>
        ''' Written first; this is the opportunity side of the link.
        ''' </summary>
        Public Property OpportunityId() As System.Guid
            Get
                Return Me.opportunityIdField
            End Get
            Set
                Me.opportunityIdField = value
            End Set
        End Property
        
        Public Property ContactId() As System.Guid
            Get
                Return Me.contactIdField
            End Get
            Set
                ' Setting this again overwrites the earlier id, since an instance holds one
                ' contact id.
                Me.contactIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Relate target that links an opportunity with a competitor. Its XML is an element typed
    ''' TargetRelatedOpportunityToCompetitor whose children are OpportunityId and CompetitorId, in
    ''' that order. All of its own state lives in the two Guid fields, so those two values are all a
    ''' runtime formatter copies from this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRelatedOpportunityToCompetitor
        Inherits TargetRelated
        
        #Region "Fields"
        
        Private opportunityIdField As System.Guid
        
        Private competitorIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        ''' <summary>
        ''' Opportunity side, written before CompetitorId.
        ''' </summary>
        Public Property OpportunityId() As System.Guid
            Get
                Return Me.opportunityIdField
            End Get
            Set
                Me.opportunityIdField = value
            End Set
        End Property
        
        Public Property CompetitorId() As System.Guid
            Get
                Return Me.competitorIdField
            End Get
            Set
                ' Stores any Guid, with no link to the value of OpportunityId.
                Me.competitorIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Relate target for an opportunity and an account, listed in TargetRelated's XmlInclude, with
    ''' children OpportunityId then AccountId. Its element is named AccountId, while
    ''' TargetRetrieveAccount uses EntityId for an account's id. Each element name comes from its
    ''' own property.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRelatedOpportunityToAccount
        Inherits TargetRelated
        
        #Region "Fields"
        
        Private opportunityIdField As System.Guid
        
        Private accountIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property OpportunityId() As System.Guid
            Get
                Return Me.opportunityIdField
            End Get
            Set
                Me.opportunityIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Account side, written after OpportunityId.
        ''' </summary>
        Public Property AccountId() As System.Guid
            Get
                Return Me.accountIdField
            End Get
            Set
                Me.accountIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Relate target for a lead and a contact, with the lead first: LeadId then ContactId, under
    ''' xsi:type TargetRelatedLeadToContact. When reading, the serializer picks this class from the
    ''' xsi:type value and builds it with the implicit parameterless constructor. It then calls the
    ''' setter for each element it finds.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRelatedLeadToContact
        Inherits TargetRelated
        
        #Region "Fields"
        
        Private leadIdField As System.Guid
        
        Private contactIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        ''' <summary>
        ''' Lead side, the first child written.
        ''' </summary>
        Public Property LeadId() As System.Guid
            Get
                Return Me.leadIdField
            End Get
            Set
                Me.leadIdField = value
            End Set
        End Property
        
        Public Property ContactId() As System.Guid
            Get
                Return Me.contactIdField
            End Get
            Set
                ' Each call replaces the stored contact id. The last value set before serializing
                ' is the one sent.
                Me.contactIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Relate target for a lead and an account. The two ids are stored separately, so one instance
    ''' can be reused for several calls by changing only AccountId between them. Serialization sends
    ''' whatever values are set at that moment.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRelatedLeadToAccount
        Inherits TargetRelated
        
        #Region "Fields"
        
        Private leadIdField As System.Guid
        
        Private accountIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property LeadId() As System.Guid
            Get
                ' Returns the stored lead id unchanged; the serializer reads it first for this
                ' class.
                Return Me.leadIdField
            End Get
            Set
                Me.leadIdField = value
            End Set
        End Property
        
        Public Property AccountId() As System.Guid
            Get
                Return Me.accountIdField
            End Get
            Set
                Me.accountIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Relate target for an invoice and a contact, listed in TargetRelated's XmlInclude, with
    ''' children InvoiceId then ContactId. Pairs that have no class of their own go through
    ''' TargetRelatedDynamic instead, which sends the entity names as strings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRelatedInvoiceToContact
        Inherits TargetRelated
        
        #Region "Fields"
        
        Private invoiceIdField As System.Guid
        
        Private contactIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        ''' <summary>
        ''' Invoice side, written first.
        ''' </summary>
        Public Property InvoiceId() As System.Guid
            Get
                Return Me.invoiceIdField
            End Get
            Set
                Me.invoiceIdField = value
            End Set
        End Property
        
        Public Property ContactId() As System.Guid
            Get
                Return Me.contactIdField
            End Get
            Set
                ' No check that the id is set or belongs to a contact. The default Guid goes out
                ' if this is never assigned.
                Me.contactIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Generic relate target for entity pairs that have no dedicated class. Each side is a name
    ''' string plus an id. The order written is Entity1Name, Entity1Id, Entity2Name, Entity2Id,
    ''' following the order of the properties below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRelatedDynamic
        Inherits TargetRelated
        
        #Region "Fields"
        
        ''' <summary>
        ''' A null name has no IsNullable setting, so the serializer leaves the Entity1Name element
        ''' out entirely rather than writing an empty one. An empty string is still written as an
        ''' element.
        ''' </summary>
        Private entity1NameField As String
        
        ''' <summary>
        ''' Id for side 1, written right after Entity1Name.
        ''' </summary>
        Private entity1IdField As System.Guid
        
        ''' <summary>
        ''' Second name. As with Entity1Name, Nothing leaves the element out, while an empty string
        ''' is still written.
        ''' </summary>
        Private entity2NameField As String
        
        ''' <summary>
        ''' Id for side 2, written last.
        ''' </summary>
        Private entity2IdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        ''' <summary>
        ''' Reordering these four properties changes the element order in the XML. Keep the name
        ''' before the id for each side, and side 1 before side 2.
        ''' </summary>
        Public Property Entity1Name() As String
            Get
                Return Me.entity1NameField
            End Get
            Set
                ' No check that the name is non-empty or recognised. Whatever string is set is
                ' sent.
                Me.entity1NameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Guid ids are always written, unlike the name strings, which can be left out when null.
        ''' </summary>
        Public Property Entity1Id() As System.Guid
            Get
                Return Me.entity1IdField
            End Get
            Set
                Me.entity1IdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Name of the second side, written third when it is not Nothing.
        ''' </summary>
        Public Property Entity2Name() As String
            Get
                Return Me.entity2NameField
            End Get
            Set
                Me.entity2NameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Written last. For example, with Entity1Name, Entity1Id and Entity2Id set and Entity2Name
        ''' left as Nothing, the output has three children: Entity1Name, Entity1Id, Entity2Id.
        ''' </summary>
        Public Property Entity2Id() As System.Guid
            Get
                Return Me.entity2IdField
            End Get
            Set
                Me.entity2IdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Abstract base for "related pair" targets. It has no members, and the XmlInclude list above
    ''' is what lets the XmlSerializer accept each subclass. Drop a subclass from the list and
    ''' serializing that subclass through a TargetRelated-typed member throws
    ''' InvalidOperationException. Add a subclass without adding it here and the same thing happens.
    ''' For example, a TargetRelatedLeadToAccount is written as an element carrying
    ''' xsi:type="TargetRelatedLeadToAccount" in the CRM namespace, with child LeadId then
    ''' AccountId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetRelatedDynamic)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetRelatedInvoiceToContact)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetRelatedLeadToAccount)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetRelatedLeadToContact)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetRelatedOpportunityToAccount)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetRelatedOpportunityToCompetitor)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetRelatedOpportunityToContact)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetRelatedProductToCompetitor)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetRelatedProductToLead)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetRelatedQuoteToContact)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetRelatedSalesLiteratureToCompetitor)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetRelatedSalesLiteratureToProduct)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TargetRelatedSalesOrderToContact))>  _
    Public MustInherit Class TargetRelated
    End Class
    
    ''' <summary>
    ''' Retrieve target for one bulk operation log record by id. Its only field is entityIdField, so
    ''' the xsi:type TargetRetrieveBulkOperationLog and the EntityId element are the only data this
    ''' class adds.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRetrieveBulkOperationLog
        Inherits TargetRetrieve
        
        #Region "Fields"
        
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property EntityId() As System.Guid
            Get
                ' Returns the stored id; serialization reads it through this getter.
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Retrieve target for a bulk operation by id. It has the same members as
    ''' TargetRetrieveBulkOperationLog, so in the XML the two differ only by xsi:type. The class
    ''' chosen, not the id, is what tells them apart.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRetrieveBulkOperation
        Inherits TargetRetrieve
        
        #Region "Fields"
        
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Retrieve target for a bulk delete operation by id. No constructor takes the id, so callers
    ''' create the object and then set EntityId. If that step is skipped, it still serializes and
    ''' sends the default Guid.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRetrieveBulkDeleteOperation
        Inherits TargetRetrieve
        
        #Region "Fields"
        
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' Stores the value as given, with no check or side effect.
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Retrieve target for a bulk delete failure record by id. Like the other single-id retrieve
    ''' classes, it adds one EntityId element, and deserializing into this class restores only that
    ''' id.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRetrieveBulkDeleteFailure
        Inherits TargetRetrieve
        
        #Region "Fields"
        
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Retrieve target for an attribute map by id. EntityId holds a single Guid, so each instance
    ''' targets one record, and retrieving several records needs one instance per id.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRetrieveAttributeMap
        Inherits TargetRetrieve
        
        #Region "Fields"
        
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Retrieve target for an asynchronous operation record by id. Setting EntityId again replaces
    ''' the earlier id outright and keeps no history, so reusing one instance across calls sends the
    ''' latest value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRetrieveAsyncOperation
        Inherits TargetRetrieve
        
        #Region "Fields"
        
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Retrieve target for an appointment by id. The EntityId text is read back through the setter.
    ''' An element whose text is not a valid Guid makes the XmlSerializer throw while reading.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRetrieveAppointment
        Inherits TargetRetrieve
        
        #Region "Fields"
        
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Retrieve target for an annual fiscal calendar by id. Only the EntityId element varies
    ''' between instances; the xsi:type text is TargetRetrieveAnnualFiscalCalendar for every one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRetrieveAnnualFiscalCalendar
        Inherits TargetRetrieve
        
        #Region "Fields"
        
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Retrieve target for an annotation by id. EntityId has no XmlElement or XmlAttribute setting,
    ''' so it is written as a child element, not as an attribute of the target element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRetrieveAnnotation
        Inherits TargetRetrieve
        
        #Region "Fields"
        
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Retrieve target for an activity pointer by id. It carries no entity-name string, unlike
    ''' TargetRelatedDynamic, so the record kind comes from the class alone.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRetrieveActivityPointer
        Inherits TargetRetrieve
        
        #Region "Fields"
        
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Retrieve target for an activity MIME attachment by id. Its single Guid is written as the
    ''' EntityId child, and incoming XML restores only that value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRetrieveActivityMimeAttachment
        Inherits TargetRetrieve
        
        #Region "Fields"
        
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Retrieve target for a business unit news article by id. The setter only stores the value, so
    ''' assigning EntityId has no effect on any other target object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRetrieveBusinessUnitNewsArticle
        Inherits TargetRetrieve
        
        #Region "Fields"
        
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Retrieve target for a business unit by id. Its XML differs from that of
    ''' TargetRetrieveBusinessUnitNewsArticle only in the xsi:type value; the EntityId child looks
    ''' the same in both.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRetrieveBusinessUnit
        Inherits TargetRetrieve
        
        #Region "Fields"
        
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Retrieve target for a business task by id. The id field is private and reached only through
    ''' EntityId, which both the serializer and callers use.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRetrieveBusinessTask
        Inherits TargetRetrieve
        
        #Region "Fields"
        
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Retrieve target for a calendar by id. It is a separate class from
    ''' TargetRetrieveAnnualFiscalCalendar, so the two kinds are chosen by type, not by a flag or a
    ''' name string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRetrieveCalendar
        Inherits TargetRetrieve
        
        #Region "Fields"
        
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Retrieve target for a campaign by id. For example, once EntityId is set, serializing this
    ''' object writes one EntityId child holding the Guid's hyphenated text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRetrieveCampaign
        Inherits TargetRetrieve
        
        #Region "Fields"
        
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Retrieve target for a campaign activity by id. TargetQueuedCampaignActivity is listed on
    ''' TargetQueued, but this class derives from TargetRetrieve instead. A TargetQueued-typed
    ''' member therefore cannot hold it, and the two cannot be swapped.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRetrieveCampaignActivity
        Inherits TargetRetrieve
        
        #Region "Fields"
        
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Retrieve target for a campaign response by id. TargetQueuedCampaignResponse is listed on
    ''' TargetQueued, while this class sits in the retrieve hierarchy, so each kind of member takes
    ''' only its own class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRetrieveCampaignResponse
        Inherits TargetRetrieve
        
        #Region "Fields"
        
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Retrieve target for a column mapping by id. Its only state is the id, so one instance can be
    ''' reused by changing EntityId between calls.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetRetrieveColumnMapping
        Inherits TargetRetrieve
        
        #Region "Fields"
        
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
    ''' <summary>
    ''' Queued-item target for a task by id. It is listed in TargetQueued's XmlInclude, so it can be
    ''' written through a TargetQueued-typed member with xsi:type TargetQueuedTask.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class TargetQueuedTask
        Inherits TargetQueued
        
        #Region "Fields"
        
        ''' <summary>
        ''' Holds the default Guid until EntityId is assigned; only that property changes it.
        ''' </summary>
        Private entityIdField As System.Guid
        
        #End Region

        #Region "Properties"
        
        ''' <summary>
        ''' The element name EntityId is fixed by this property name, and the id is written even
        ''' when unset.
        ''' </summary>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                ' Called with the parsed id when reading. If the EntityId element is absent, the
                ' field keeps its default.
                Me.entityIdField = value
            End Set
        End Property
        
        #End Region
    End Class
    
End Namespace
