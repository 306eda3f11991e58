' Defines request message classes for a CRM web service. Each class derives from Request and
' carries the arguments of one server operation as public read/write properties, each backed by a
' private field. None of them runs logic, checks input or calls the service. A caller creates an
' instance, sets its properties and passes it on as a Request. The XmlType attribute on every
' class places it in the same web services namespace, and XmlSerializer writes each public
' property as a child element, except ReturnDynamicEntities, which becomes an attribute. Option
' Explicit and Option Strict are on, so every variable must be declared and implicit narrowing
' conversions fail at compile time.
Option Explicit On 
Option Strict On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace QueueManager.Helper.CRM
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class ExportXmlRequest
    Inherits Request
    
    ''' <summary>
    ''' Holds the request's XML argument as one plain string. XmlSerializer writes it as escaped
    ''' text content, so markup inside it is not emitted as nested elements of the request.
    ''' </summary>
    Private parameterXmlField As String
    
    '''<remarks/>
    Public Property ParameterXml() As String
        Get
            ' Returns exactly what was last assigned. The value is Nothing until a caller sets it,
            ' and with the serializer's default rules a Nothing string produces no element at all.
            Return Me.parameterXmlField
        End Get
        Set
            ' Nothing in this class checks the value, so Nothing, an empty string or malformed XML
            ' are all stored and sent unchanged.
            Me.parameterXmlField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class ExportTranslationsXmlRequest
    Inherits Request
    
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class ExportCompressedXmlRequest
    Inherits Request
    
    ''' <summary>
    ''' Same role as ExportXmlRequest's ParameterXml: opaque text that is escaped on serialization
    ''' and never parsed or checked here.
    ''' </summary>
    Private parameterXmlField As String
    
    ''' <summary>
    ''' A bare file name string kept alongside ParameterXml. No path, extension or character rules
    ''' are applied by this class.
    ''' </summary>
    Private embeddedFileNameField As String
    
    '''<remarks/>
    Public Property ParameterXml() As String
        Get
            Return Me.parameterXmlField
        End Get
        Set
            ' Stored unchanged. Only the server, not this class, can reject an unsuitable value.
            Me.parameterXmlField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property EmbeddedFileName() As String
        Get
            Return Me.embeddedFileNameField
        End Get
        Set
            ' Assigning Nothing leaves the EmbeddedFileName element out of the serialized request
            ' rather than sending it empty.
            Me.embeddedFileNameField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class ExportCompressedTranslationsXmlRequest
    Inherits Request
    
    ''' <summary>
    ''' The only argument of this request. If it is left unset it is Nothing, and the request is
    ''' sent with no child elements of its own.
    ''' </summary>
    Private embeddedFileNameField As String
    
    '''<remarks/>
    Public Property EmbeddedFileName() As String
        Get
            Return Me.embeddedFileNameField
        End Get
        Set
            ' Stored as assigned, with no trimming or validation.
            Me.embeddedFileNameField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class ExportCompressedAllXmlRequest
    Inherits Request
    
    ''' <summary>
    ''' Same shape as ExportCompressedTranslationsXmlRequest: one optional file name string, omitted
    ''' from the XML when Nothing.
    ''' </summary>
    Private embeddedFileNameField As String
    
    '''<remarks/>
    Public Property EmbeddedFileName() As String
        Get
            Return Me.embeddedFileNameField
        End Get
        Set
            ' No checks; the value is sent exactly as given.
            Me.embeddedFileNameField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class ExportAllXmlRequest
    Inherits Request
    
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class ExpandCalendarRequest
    Inherits Request
    
    ''' <summary>
    ''' Guid is a value type, so this field always holds a value and is always written to the XML.
    ''' There is no way to leave CalendarId out of the request.
    ''' </summary>
    Private calendarIdField As System.Guid
    
    ''' <summary>
    ''' CrmDateTime is held by reference. If Start is never set it stays Nothing and produces no
    ''' element.
    ''' </summary>
    Private startField As CrmDateTime
    
    ''' <summary>
    ''' Start and End are independent fields. Nothing here checks that End comes after Start or that
    ''' either is set.
    ''' </summary>
    Private endField As CrmDateTime
    
    '''<remarks/>
    Public Property CalendarId() As System.Guid
        Get
            Return Me.calendarIdField
        End Get
        Set
            Me.calendarIdField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Start() As CrmDateTime
        Get
            ' Plain pass-through getter with no conversion of time zone or format. Any such
            ' handling belongs to CrmDateTime or the server.
            Return Me.startField
        End Get
        Set
            Me.startField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [End]() As CrmDateTime
        Get
            ' The property is written as [End] only because End is a Visual Basic keyword. The
            ' brackets are not part of the name, so the serializer emits an element called End.
            Return Me.endField
        End Get
        Set
            Me.endField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class ExecuteWorkflowRequest
    Inherits Request
    
    ''' <summary>
    ''' EntityId and WorkflowId are both value-type Guids. Both are always serialized, even if a
    ''' caller sets only one.
    ''' </summary>
    Private entityIdField As System.Guid
    
    ''' <summary>
    ''' Nothing here ties this id to EntityId. Any pairing rule is enforced outside this class.
    ''' </summary>
    Private workflowIdField As System.Guid
    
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
    Public Property WorkflowId() As System.Guid
        Get
            Return Me.workflowIdField
        End Get
        Set
            Me.workflowIdField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class ExecuteFetchRequest
    Inherits Request
    
    ''' <summary>
    ''' The query text is carried as an ordinary string. XmlSerializer escapes its angle brackets
    ''' and ampersands, so it travels as text content and is not embedded as XML nodes.
    ''' </summary>
    Private fetchXmlField As String
    
    '''<remarks/>
    Public Property FetchXml() As String
        Get
            Return Me.fetchXmlField
        End Get
        Set
            ' Accepts any string, including Nothing, in which case the FetchXml element is
            ' omitted.
            Me.fetchXmlField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class ExecuteCampaignActivityRequest
    Inherits Request
    
    ''' <summary>
    ''' Identifies the campaign activity. As a Guid it is always present in the serialized request.
    ''' </summary>
    Private campaignActivityIdField As System.Guid
    
    ''' <summary>
    ''' Boolean defaults to False, and the value is always written, so an unset Propagate is sent as
    ''' false rather than left out.
    ''' </summary>
    Private propagateField As Boolean
    
    ''' <summary>
    ''' Holds whatever BusinessEntity object the caller assigns. It is serialized with that object's
    ''' own XML rules, and Nothing omits the element.
    ''' </summary>
    Private activityField As BusinessEntity
    
    ''' <summary>
    ''' Always serialized like the other Guid fields. Nothing here links it to Activity.
    ''' </summary>
    Private templateIdField As System.Guid
    
    ''' <summary>
    ''' Stored and serialized as assigned. This class sets no default of its own beyond the type's.
    ''' </summary>
    Private ownershipOptionsField As PropagationOwnershipOptions
    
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
    Public Property Propagate() As Boolean
        Get
            Return Me.propagateField
        End Get
        Set
            ' Plain setter. Propagate, Activity, TemplateId and OwnershipOptions are not checked
            ' against each other here.
            Me.propagateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Activity() As BusinessEntity
        Get
            Return Me.activityField
        End Get
        Set
            Me.activityField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TemplateId() As System.Guid
        Get
            Return Me.templateIdField
        End Get
        Set
            Me.templateIdField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property OwnershipOptions() As PropagationOwnershipOptions
        Get
            Return Me.ownershipOptionsField
        End Get
        Set
            ' No validation of the option value is done in this class.
            Me.ownershipOptionsField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class ExecuteByIdUserQueryRequest
    Inherits Request
    
    ''' <summary>
    ''' The single argument of this request: a Guid that is always written to the XML.
    ''' </summary>
    Private entityIdField As System.Guid
    
    '''<remarks/>
    Public Property EntityId() As System.Guid
        Get
            Return Me.entityIdField
        End Get
        Set
            ' Stored unchanged.
            Me.entityIdField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class ExecuteByIdSavedQueryRequest
    Inherits Request
    
    ''' <summary>
    ''' Same single-Guid shape as ExecuteByIdUserQueryRequest. The two differ only in class name and
    ''' therefore in the XML type name of the request.
    ''' </summary>
    Private entityIdField As System.Guid
    
    '''<remarks/>
    Public Property EntityId() As System.Guid
        Get
            Return Me.entityIdField
        End Get
        Set
            ' Stored unchanged. No lookup or existence check happens here.
            Me.entityIdField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class DownloadReportDefinitionRequest
    Inherits Request
    
    ''' <summary>
    ''' The only argument. As a value type it cannot be Nothing and is always sent.
    ''' </summary>
    Private reportIdField As System.Guid
    
    '''<remarks/>
    Public Property ReportId() As System.Guid
        Get
            Return Me.reportIdField
        End Get
        Set
            ' Plain assignment with no checks.
            Me.reportIdField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class DistributeCampaignActivityRequest
    Inherits Request
    
    ''' <summary>
    ''' Same first five fields as ExecuteCampaignActivityRequest, in the same order, followed by
    ''' Owner and SendEmail.
    ''' </summary>
    Private campaignActivityIdField As System.Guid
    
    ''' <summary>
    ''' False by default and always written, like every Boolean field here.
    ''' </summary>
    Private propagateField As Boolean
    
    ''' <summary>
    ''' A reference to a BusinessEntity. Left as Nothing, it produces no Activity element.
    ''' </summary>
    Private activityField As BusinessEntity
    
    Private templateIdField As System.Guid
    
    ''' <summary>
    ''' Serialized as assigned. Nothing here relates it to Owner.
    ''' </summary>
    Private ownershipOptionsField As PropagationOwnershipOptions
    
    ''' <summary>
    ''' Moniker is held by reference, so Owner is optional in the serialized form: Nothing omits it.
    ''' </summary>
    Private ownerField As Moniker
    
    ''' <summary>
    ''' Serialized element name is SendEmail, matching the property name exactly, and always present
    ''' with a default of false.
    ''' </summary>
    Private sendEmailField As Boolean
    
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
    Public Property Propagate() As Boolean
        Get
            Return Me.propagateField
        End Get
        Set
            Me.propagateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Activity() As BusinessEntity
        Get
            Return Me.activityField
        End Get
        Set
            Me.activityField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TemplateId() As System.Guid
        Get
            Return Me.templateIdField
        End Get
        Set
            Me.templateIdField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property OwnershipOptions() As PropagationOwnershipOptions
        Get
            Return Me.ownershipOptionsField
        End Get
        Set
            Me.ownershipOptionsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Owner() As Moniker
        Get
            Return Me.ownerField
        End Get
        Set
            ' Stored as assigned. This class does not check Owner against OwnershipOptions.
            Me.ownerField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SendEmail() As Boolean
        Get
            Return Me.sendEmailField
        End Get
        Set
            ' Plain setter with no side effects.
            Me.sendEmailField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class DisassociateEntitiesRequest
    Inherits Request
    
    ''' <summary>
    ''' Moniker1 and Moniker2 are two separate, independently optional references. Nothing here
    ''' requires both to be set or gives either a priority.
    ''' </summary>
    Private moniker1Field As Moniker
    
    ''' <summary>
    ''' Serialized after Moniker1 under its own element name. Renaming either property changes the
    ''' XML the server receives.
    ''' </summary>
    Private moniker2Field As Moniker
    
    ''' <summary>
    ''' Free-form string. Nothing omits the element, and no format is enforced.
    ''' </summary>
    Private relationshipNameField As String
    
    '''<remarks/>
    Public Property Moniker1() As Moniker
        Get
            Return Me.moniker1Field
        End Get
        Set
            Me.moniker1Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Moniker2() As Moniker
        Get
            Return Me.moniker2Field
        End Get
        Set
            Me.moniker2Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property RelationshipName() As String
        Get
            Return Me.relationshipNameField
        End Get
        Set
            Me.relationshipNameField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class DetachFromQueueEmailRequest
    Inherits Request
    
    ''' <summary>
    ''' EmailId and QueueId are both Guids and so are always written, set or not.
    ''' </summary>
    Private emailIdField As System.Guid
    
    ''' <summary>
    ''' No link to EmailId is checked in this class.
    ''' </summary>
    Private queueIdField As System.Guid
    
    '''<remarks/>
    Public Property EmailId() As System.Guid
        Get
            Return Me.emailIdField
        End Get
        Set
            Me.emailIdField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property QueueId() As System.Guid
        Get
            Return Me.queueIdField
        End Get
        Set
            Me.queueIdField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class DeliverPromoteEmailRequest
    Inherits Request
    
    ''' <summary>
    ''' The only field this class has beyond those of DeliverIncomingEmailRequest. Being a Guid, it
    ''' is always serialized.
    ''' </summary>
    Private emailIdField As System.Guid
    
    ''' <summary>
    ''' MessageId and the header fields below are plain strings, each optional in the XML because
    ''' Nothing omits it.
    ''' </summary>
    Private messageIdField As String
    
    Private subjectField As String
    
    ''' <summary>
    ''' From is a single string. No address parsing or splitting is done here.
    ''' </summary>
    Private fromField As String
    
    ''' <summary>
    ''' One string for all recipients. Any separator convention is left to the caller and the
    ''' server.
    ''' </summary>
    Private toField As String
    
    Private ccField As String
    
    Private bccField As String
    
    ''' <summary>
    ''' Held by reference. Nothing means no ReceivedOn element.
    ''' </summary>
    Private receivedOnField As CrmDateTime
    
    Private submittedByField As String
    
    ''' <summary>
    ''' Importance is kept as text, not a number or enum, so any string is accepted.
    ''' </summary>
    Private importanceField As String
    
    ''' <summary>
    ''' Body text is escaped on serialization like any other string, so markup in it is sent as
    ''' text.
    ''' </summary>
    Private bodyField As String
    
    ''' <summary>
    ''' Attachments are a BusinessEntityCollection reference. Nothing omits the element; an empty
    ''' collection is still written.
    ''' </summary>
    Private attachmentsField As BusinessEntityCollection
    
    '''<remarks/>
    Public Property EmailId() As System.Guid
        Get
            Return Me.emailIdField
        End Get
        Set
            Me.emailIdField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property MessageId() As String
        Get
            Return Me.messageIdField
        End Get
        Set
            Me.messageIdField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Subject() As String
        Get
            Return Me.subjectField
        End Get
        Set
            Me.subjectField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property From() As String
        Get
            Return Me.fromField
        End Get
        Set
            Me.fromField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [To]() As String
        Get
            ' [To] is bracketed only because To is a Visual Basic keyword. The element name is To.
            Return Me.toField
        End Get
        Set
            Me.toField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Cc() As String
        Get
            Return Me.ccField
        End Get
        Set
            Me.ccField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Bcc() As String
        Get
            Return Me.bccField
        End Get
        Set
            Me.bccField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ReceivedOn() As CrmDateTime
        Get
            Return Me.receivedOnField
        End Get
        Set
            Me.receivedOnField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SubmittedBy() As String
        Get
            Return Me.submittedByField
        End Get
        Set
            Me.submittedByField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Importance() As String
        Get
            Return Me.importanceField
        End Get
        Set
            Me.importanceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Body() As String
        Get
            Return Me.bodyField
        End Get
        Set
            Me.bodyField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Attachments() As BusinessEntityCollection
        Get
            Return Me.attachmentsField
        End Get
        Set
            ' Stored as the caller's reference, with no count or content checks.
            Me.attachmentsField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class DeliverIncomingEmailRequest
    Inherits Request
    
    ''' <summary>
    ''' Same fields, names, types and order as DeliverPromoteEmailRequest minus EmailId. Changes to
    ''' one class are not reflected in the other.
    ''' </summary>
    Private messageIdField As String
    
    Private subjectField As String
    
    Private fromField As String
    
    ''' <summary>
    ''' Single recipients string, stored and sent as assigned.
    ''' </summary>
    Private toField As String
    
    Private ccField As String
    
    Private bccField As String
    
    ''' <summary>
    ''' Nothing leaves ReceivedOn out of the request.
    ''' </summary>
    Private receivedOnField As CrmDateTime
    
    Private submittedByField As String
    
    ''' <summary>
    ''' Any string is accepted for Importance.
    ''' </summary>
    Private importanceField As String
    
    Private bodyField As String
    
    ''' <summary>
    ''' Optional collection. Nothing omits it from the serialized request.
    ''' </summary>
    Private attachmentsField As BusinessEntityCollection
    
    '''<remarks/>
    Public Property MessageId() As String
        Get
            Return Me.messageIdField
        End Get
        Set
            Me.messageIdField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Subject() As String
        Get
            Return Me.subjectField
        End Get
        Set
            Me.subjectField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property From() As String
        Get
            Return Me.fromField
        End Get
        Set
            Me.fromField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property [To]() As String
        Get
            ' The property is [To] in code but To in the XML.
            Return Me.toField
        End Get
        Set
            Me.toField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Cc() As String
        Get
            Return Me.ccField
        End Get
        Set
            Me.ccField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Bcc() As String
        Get
            Return Me.bccField
        End Get
        Set
            Me.bccField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ReceivedOn() As CrmDateTime
        Get
            Return Me.receivedOnField
        End Get
        Set
            Me.receivedOnField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SubmittedBy() As String
        Get
            Return Me.submittedByField
        End Get
        Set
            Me.submittedByField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Importance() As String
        Get
            Return Me.importanceField
        End Get
        Set
            Me.importanceField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Body() As String
        Get
            Return Me.bodyField
        End Get
        Set
            Me.bodyField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Attachments() As BusinessEntityCollection
        Get
            Return Me.attachmentsField
        End Get
        Set
            Me.attachmentsField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class DeleteRequest
    Inherits Request
    
    ''' <summary>
    ''' The delete target is typed as TargetDelete. Whatever subtype the caller assigns decides what
    ''' is actually sent, subject to the serializer knowing that type.
    ''' </summary>
    Private targetField As TargetDelete
    
    '''<remarks/>
    Public Property Target() As TargetDelete
        Get
            Return Me.targetField
        End Get
        Set
            ' No check that a target is set. Nothing produces a request with no Target element.
            Me.targetField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class CreateWorkflowFromTemplateRequest
    Inherits Request
    
    ''' <summary>
    ''' Plain string name. Nothing here checks length, uniqueness or emptiness.
    ''' </summary>
    Private workflowNameField As String
    
    ''' <summary>
    ''' Always serialized, being a Guid.
    ''' </summary>
    Private workflowTemplateIdField As System.Guid
    
    '''<remarks/>
    Public Property WorkflowName() As String
        Get
            Return Me.workflowNameField
        End Get
        Set
            Me.workflowNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property WorkflowTemplateId() As System.Guid
        Get
            Return Me.workflowTemplateIdField
        End Get
        Set
            Me.workflowTemplateIdField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class CreateRequest
    Inherits Request
    
    ''' <summary>
    ''' Typed as TargetCreate, set and serialized as given. Nothing omits the element.
    ''' </summary>
    Private targetField As TargetCreate
    
    '''<remarks/>
    Public Property Target() As TargetCreate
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class CreateActivitiesListRequest
    Inherits Request
    
    ''' <summary>
    ''' ListId is a Guid and always serialized.
    ''' </summary>
    Private listIdField As System.Guid
    
    ''' <summary>
    ''' Optional string: Nothing omits it, and an empty string is sent as an empty element.
    ''' </summary>
    Private friendlyNameField As String
    
    Private activityField As BusinessEntity
    
    Private templateIdField As System.Guid
    
    ''' <summary>
    ''' Declared after TemplateId here, while the campaign activity classes put Propagate before
    ''' Activity. Field order differs between these otherwise similar classes.
    ''' </summary>
    Private propagateField As Boolean
    
    Private ownershipOptionsField As PropagationOwnershipOptions
    
    ''' <summary>
    ''' Optional Moniker reference, omitted when Nothing.
    ''' </summary>
    Private ownerField As Moniker
    
    ''' <summary>
    ''' Backs the property named sendEmail in lower camel case.
    ''' </summary>
    Private sendEmailField As Boolean
    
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
    Public Property FriendlyName() As String
        Get
            Return Me.friendlyNameField
        End Get
        Set
            Me.friendlyNameField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Activity() As BusinessEntity
        Get
            Return Me.activityField
        End Get
        Set
            Me.activityField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TemplateId() As System.Guid
        Get
            Return Me.templateIdField
        End Get
        Set
            Me.templateIdField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Propagate() As Boolean
        Get
            Return Me.propagateField
        End Get
        Set
            Me.propagateField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property OwnershipOptions() As PropagationOwnershipOptions
        Get
            Return Me.ownershipOptionsField
        End Get
        Set
            Me.ownershipOptionsField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Owner() As Moniker
        Get
            Return Me.ownerField
        End Get
        Set
            Me.ownerField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property sendEmail() As Boolean
        Get
            ' The property name starts with a lowercase s, so the serialized element is sendEmail,
            ' not SendEmail as in DistributeCampaignActivityRequest. XML names are case-sensitive,
            ' so renaming this property changes the element the server receives.
            Return Me.sendEmailField
        End Get
        Set
            Me.sendEmailField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class CopyMembersListRequest
    Inherits Request
    
    ''' <summary>
    ''' Source and target list ids are both Guids and always written. Nothing here prevents them
    ''' from being equal.
    ''' </summary>
    Private sourceListIdField As System.Guid
    
    ''' <summary>
    ''' Stored independently of SourceListId.
    ''' </summary>
    Private targetListIdField As System.Guid
    
    '''<remarks/>
    Public Property SourceListId() As System.Guid
        Get
            Return Me.sourceListIdField
        End Get
        Set
            Me.sourceListIdField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TargetListId() As System.Guid
        Get
            Return Me.targetListIdField
        End Get
        Set
            Me.targetListIdField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class CopyCampaignRequest
    Inherits Request
    
    ''' <summary>
    ''' The campaign to copy, identified by Guid and always serialized.
    ''' </summary>
    Private baseCampaignField As System.Guid
    
    ''' <summary>
    ''' False unless set, and always sent.
    ''' </summary>
    Private saveAsTemplateField As Boolean
    
    '''<remarks/>
    Public Property BaseCampaign() As System.Guid
        Get
            Return Me.baseCampaignField
        End Get
        Set
            Me.baseCampaignField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SaveAsTemplate() As Boolean
        Get
            Return Me.saveAsTemplateField
        End Get
        Set
            Me.saveAsTemplateField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class ConvertSalesOrderToInvoiceRequest
    Inherits Request
    
    ''' <summary>
    ''' Always serialized, being a Guid.
    ''' </summary>
    Private salesOrderIdField As System.Guid
    
    ''' <summary>
    ''' ColumnSetBase is an optional reference here. Nothing omits the ColumnSet element.
    ''' </summary>
    Private columnSetField As ColumnSetBase
    
    ''' <summary>
    ''' Unlike the other fields, this one is serialized as an XML attribute on the request element
    ''' because of the XmlAttribute attribute below. Being a Boolean, it is always written, as false
    ''' by default.
    ''' </summary>
    Private returnDynamicEntitiesField As Boolean
    
    '''<remarks/>
    Public Property SalesOrderId() As System.Guid
        Get
            Return Me.salesOrderIdField
        End Get
        Set
            Me.salesOrderIdField = value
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
            ' Removing the XmlAttribute attribute would turn this into a child element and change
            ' the wire format.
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class ConvertQuoteToSalesOrderRequest
    Inherits Request
    
    ''' <summary>
    ''' Same three-field layout as ConvertSalesOrderToInvoiceRequest, with QuoteId in place of
    ''' SalesOrderId.
    ''' </summary>
    Private quoteIdField As System.Guid
    
    ''' <summary>
    ''' Optional column set reference.
    ''' </summary>
    Private columnSetField As ColumnSetBase
    
    ''' <summary>
    ''' Serialized as an attribute of the request element, not as a child element.
    ''' </summary>
    Private returnDynamicEntitiesField As Boolean
    
    '''<remarks/>
    Public Property QuoteId() As System.Guid
        Get
            Return Me.quoteIdField
        End Get
        Set
            Me.quoteIdField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class ConvertProductToKitRequest
    Inherits Request
    
    ''' <summary>
    ''' The only argument, a Guid that is always serialized.
    ''' </summary>
    Private productIdField As System.Guid
    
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class ConvertKitToProductRequest
    Inherits Request
    
    ''' <summary>
    ''' Mirrors ConvertProductToKitRequest with KitId as its only always-present argument.
    ''' </summary>
    Private kitIdField As System.Guid
    
    '''<remarks/>
    Public Property KitId() As System.Guid
        Get
            Return Me.kitIdField
        End Get
        Set
            Me.kitIdField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class CompoundUpdateRequest
    Inherits Request
    
    ''' <summary>
    ''' TargetCompound is held as assigned. Nothing omits Target from the request.
    ''' </summary>
    Private targetField As TargetCompound
    
    '''<remarks/>
    Public Property Target() As TargetCompound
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class CompoundUpdateDuplicateDetectionRuleRequest
    Inherits Request
    
    ''' <summary>
    ''' Same single-target shape as CompoundUpdateRequest. Only the class name, and so the XML type
    ''' name, differs.
    ''' </summary>
    Private targetField As TargetCompound
    
    '''<remarks/>
    Public Property Target() As TargetCompound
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class CompoundCreateRequest
    Inherits Request
    
    ''' <summary>
    ''' Same single TargetCompound field again. No checks are made on what the target contains.
    ''' </summary>
    Private targetField As TargetCompound
    
    '''<remarks/>
    Public Property Target() As TargetCompound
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class CloseQuoteRequest
    Inherits Request
    
    ''' <summary>
    ''' The closing entity is a BusinessEntity reference, optional in the serialized form.
    ''' </summary>
    Private quoteCloseField As BusinessEntity
    
    ''' <summary>
    ''' Plain Integer with no range check. It defaults to 0 and is always sent.
    ''' </summary>
    Private statusField As Integer
    
    '''<remarks/>
    Public Property QuoteClose() As BusinessEntity
        Get
            Return Me.quoteCloseField
        End Get
        Set
            Me.quoteCloseField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class CloseIncidentRequest
    Inherits Request
    
    ''' <summary>
    ''' Optional BusinessEntity reference, omitted from the XML when Nothing.
    ''' </summary>
    Private incidentResolutionField As BusinessEntity
    
    ''' <summary>
    ''' Any Integer is accepted. The default 0 is sent if the caller never sets it.
    ''' </summary>
    Private statusField As Integer
    
    '''<remarks/>
    Public Property IncidentResolution() As BusinessEntity
        Get
            Return Me.incidentResolutionField
        End Get
        Set
            Me.incidentResolutionField = value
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
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
Partial Public Class CloneContractRequest
    Inherits Request
    
    ''' <summary>
    ''' The contract to clone, always serialized as a Guid.
    ''' </summary>
    Private contractIdField As System.Guid
    
    ''' <summary>
    ''' Boolean flag, false by default and always written as a child element.
    ''' </summary>
    Private includeCanceledLinesField As Boolean
    
    ''' <summary>
    ''' Serialized as an attribute of the request element through the XmlAttribute attribute on its
    ''' property, unlike IncludeCanceledLines, which is an element.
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
            Return Me.returnDynamicEntitiesField
        End Get
        Set
            Me.returnDynamicEntitiesField = value
        End Set
    End Property
End Class

End Namespace
