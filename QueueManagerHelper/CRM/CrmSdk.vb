' Defines the data classes that the XML serializer fills from a CRM 2007 web service reply. Every
' class named ...Response derives from Response and adds at most one private backing field,
' exposed through a public read/write property. The property needs both a getter and a setter
' because XmlSerializer only reads and writes public members that have both. TimeInfo is the one
' class that is not a response. It describes a single schedule entry and is reached through
' QueryScheduleResponse and QueryMultipleSchedulesResponse. No class holds logic: values go from
' the XML into the fields and come back out unchanged through the getters.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Namespace QueueManager.Helper.CRM

    ''' <summary>
    ''' Every class here carries these same attributes. XmlType puts the type in the 2007 web
    ''' services XML namespace, and its members' elements take that namespace by default.
    ''' Serializable lets runtime formatters copy the private fields. DebuggerStepThrough makes the
    ''' debugger step over the accessors instead of into them. DesignerCategory("code") keeps the
    ''' IDE from opening the class in a designer. RegisterSolutionResponse returns one identifier,
    ''' PluginAssemblyId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class RegisterSolutionResponse
        Inherits Response

        ''' <summary>
        ''' Guid is a value type, so if the reply omits the element this stays Guid.Empty rather
        ''' than Nothing; compare with Guid.Empty to detect a missing value.
        ''' </summary>
        Private pluginAssemblyIdField As System.Guid

        ''' <summary>
        ''' The serializer matches the property name against the XML element name. Renaming the
        ''' property stops the reply's value from being read unless an XmlElement attribute restores
        ''' the old name.
        ''' </summary>
        Public Property PluginAssemblyId() As System.Guid
            Get
                Return Me.pluginAssemblyIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.pluginAssemblyIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Declares no members, so an instance carries only what Response defines. The distinct type
    ''' still lets a caller tell which kind of reply it holds.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class ReassignObjectsSystemUserResponse
        Inherits Response
    End Class

    ''' <summary>
    ''' Returns one flat array of schedule entries. QueryMultipleSchedulesResponse below nests the
    ''' same entries one level deeper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class QueryScheduleResponse
        Inherits Response

        ''' <summary>
        ''' Stays Nothing when the reply has no TimeInfos element at all. A TimeInfos element with
        ''' no children deserializes to a zero-length array instead, so check for both before
        ''' indexing.
        ''' </summary>
        Private timeInfosField() As TimeInfo

        Public Property TimeInfos() As TimeInfo()
            Get
                ' The getter returns the stored array itself, not a copy, so writing to an element
                ' of the returned array changes this response's contents.
                Return Me.timeInfosField
            End Get
            Set(ByVal value As TimeInfo())
                Me.timeInfosField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' TimeInfo lives in the 2006 scheduling XML namespace rather than the 2007 one used by the
    ''' responses. Its child elements must therefore be qualified with the scheduling namespace. If
    ''' this attribute changed, the serializer would skip the actual elements and leave every
    ''' property at its default.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/Scheduling")> _
    Public Class TimeInfo

        ''' <summary>
        ''' Start and End bound one entry's time span. Either element may be missing from the reply,
        ''' leaving that property at its default, so check both before computing a duration.
        ''' </summary>
        Private startField As CrmDateTime

        Private endField As CrmDateTime

        Private timeCodeField As TimeCode

        Private subCodeField As SubCode

        Private sourceIdField As System.Guid

        Private calendarIdField As System.Guid

        ''' <summary>
        ''' SourceTypeCode and ActivityStatusCode are plain integers with no range check here, so
        ''' any value the service sends is kept as is. A missing element leaves 0.
        ''' </summary>
        Private sourceTypeCodeField As Integer

        ''' <summary>
        ''' There is no matching Specified flag, so a missing element and an explicit false both
        ''' read as False.
        ''' </summary>
        Private isActivityField As Boolean

        Private activityStatusCodeField As Integer

        ''' <summary>
        ''' A missing element gives 0.0, which cannot be told apart from an effort the service
        ''' reported as zero.
        ''' </summary>
        Private effortField As Double

        ''' <summary>
        ''' Nothing when the element is absent; an empty string when the element is present but
        ''' empty.
        ''' </summary>
        Private displayTextField As String

        Public Property Start() As CrmDateTime
            Get
                Return Me.startField
            End Get
            Set(ByVal value As CrmDateTime)
                Me.startField = value
            End Set
        End Property

        ''' <summary>
        ''' End is a Visual Basic keyword, hence the brackets. The brackets are not part of the
        ''' name, so the serializer reads and writes an element called End.
        ''' </summary>
        Public Property [End]() As CrmDateTime
            Get
                Return Me.endField
            End Get
            Set(ByVal value As CrmDateTime)
                Me.endField = value
            End Set
        End Property

        ''' <summary>
        ''' The property has the same name as its type, which Visual Basic permits. The element
        ''' expected on the wire is TimeCode; SubCode below follows the same pattern.
        ''' </summary>
        Public Property TimeCode() As TimeCode
            Get
                Return Me.timeCodeField
            End Get
            Set(ByVal value As TimeCode)
                Me.timeCodeField = value
            End Set
        End Property

        Public Property SubCode() As SubCode
            Get
                Return Me.subCodeField
            End Get
            Set(ByVal value As SubCode)
                Me.subCodeField = value
            End Set
        End Property

        ''' <summary>
        ''' SourceId and CalendarId become Guid.Empty when omitted, and that value is the only sign
        ''' that no source or calendar came back.
        ''' </summary>
        Public Property SourceId() As System.Guid
            Get
                Return Me.sourceIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.sourceIdField = value
            End Set
        End Property

        Public Property CalendarId() As System.Guid
            Get
                Return Me.calendarIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.calendarIdField = value
            End Set
        End Property

        Public Property SourceTypeCode() As Integer
            Get
                Return Me.sourceTypeCodeField
            End Get
            Set(ByVal value As Integer)
                Me.sourceTypeCodeField = value
            End Set
        End Property

        Public Property IsActivity() As Boolean
            Get
                Return Me.isActivityField
            End Get
            Set(ByVal value As Boolean)
                Me.isActivityField = value
            End Set
        End Property

        Public Property ActivityStatusCode() As Integer
            Get
                Return Me.activityStatusCodeField
            End Get
            Set(ByVal value As Integer)
                Me.activityStatusCodeField = value
            End Set
        End Property

        Public Property Effort() As Double
            Get
                Return Me.effortField
            End Get
            Set(ByVal value As Double)
                Me.effortField = value
            End Set
        End Property

        Public Property DisplayText() As String
            Get
                Return Me.displayTextField
            End Get
            Set(ByVal value As String)
                Me.displayTextField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Returns a jagged array with one inner array of entries per schedule in the reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class QueryMultipleSchedulesResponse
        Inherits Response

        ''' <summary>
        ''' The outer index picks a schedule and the inner index picks an entry within it. Inner
        ''' arrays can differ in length, so loop over each one by its own Length.
        ''' </summary>
        Private timeInfosField()() As TimeInfo

        ''' <summary>
        ''' The two XmlArrayItem attributes map the two array levels. The one without a nesting
        ''' level names each outer item ArrayOfTimeInfo. The one with NestingLevel 1 applies to
        ''' items of the inner arrays, which keep the default name TimeInfo. Example: two
        ''' ArrayOfTimeInfo elements, the first holding three TimeInfo children and the second none,
        ''' yield TimeInfos.Length = 2, TimeInfos(0).Length = 3 and TimeInfos(1).Length = 0.
        ''' Dropping either attribute changes the element names expected, and the serializer then
        ''' skips the unmatched items.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(NestingLevel:=1),  _
         System.Xml.Serialization.XmlArrayItemAttribute("ArrayOfTimeInfo")> _
        Public Property TimeInfos() As TimeInfo()()
            Get
                Return Me.timeInfosField
            End Get
            Set(ByVal value As TimeInfo()())
                Me.timeInfosField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Returns the converted query as a single string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class QueryExpressionToFetchXmlResponse
        Inherits Response

        ''' <summary>
        ''' The query XML travels as escaped text content, not as child nodes. After deserialization
        ''' it is the literal query text, which must be parsed separately if its structure is
        ''' needed.
        ''' </summary>
        Private fetchXmlField As String

        Public Property FetchXml() As String
            Get
                Return Me.fetchXmlField
            End Get
            Set(ByVal value As String)
                Me.fetchXmlField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' No members. Like the other empty responses in this namespace, it serves only to identify the
    ''' reply type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class QualifyMemberListResponse
        Inherits Response
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class PublishXmlResponse
        Inherits Response
    End Class

    ''' <summary>
    ''' Returns the identifier of the job the publish operation started.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class PublishDuplicateRuleResponse
        Inherits Response

        ''' <summary>
        ''' Guid.Empty when the reply omits the element, so test for it before using the id to look
        ''' up the job.
        ''' </summary>
        Private jobIdField As System.Guid

        Public Property JobId() As System.Guid
            Get
                Return Me.jobIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.jobIdField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class PublishAllXmlResponse
        Inherits Response
    End Class

    ''' <summary>
    ''' Returns the identifier of the bulk operation the request created.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class PropagateByExpressionResponse
        Inherits Response

        Private bulkOperationIdField As System.Guid

        Public Property BulkOperationId() As System.Guid
            Get
                Return Me.bulkOperationIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.bulkOperationIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Returns one integer result for the processed member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class ProcessOneMemberBulkOperationResponse
        Inherits Response

        ''' <summary>
        ''' Kept as a raw integer with no mapping to named values in this class. A missing element
        ''' reads as 0, the same as an explicit 0.
        ''' </summary>
        Private processResultField As Integer

        Public Property ProcessResult() As Integer
            Get
                Return Me.processResultField
            End Get
            Set(ByVal value As Integer)
                Me.processResultField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class ProcessInboundEmailResponse
        Inherits Response
    End Class

    ''' <summary>
    ''' Returns the identifier of the asynchronous parse operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class ParseImportResponse
        Inherits Response

        ''' <summary>
        ''' ImportRecordsImportResponse declares an identically named field, but each class holds
        ''' its own value; the two are unrelated at runtime.
        ''' </summary>
        Private asyncOperationIdField As System.Guid

        Public Property AsyncOperationId() As System.Guid
            Get
                Return Me.asyncOperationIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.asyncOperationIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Declares no members, so nothing beyond Response can be read from this reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class ModifyAccessResponse
        Inherits Response
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class MergeResponse
        Inherits Response
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class MakeUnavailableToOrganizationTemplateResponse
        Inherits Response
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class MakeUnavailableToOrganizationReportResponse
        Inherits Response
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class MakeAvailableToOrganizationTemplateResponse
        Inherits Response
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class MakeAvailableToOrganizationReportResponse
        Inherits Response
    End Class

    ''' <summary>
    ''' Declares no members, so the reply confirms the call only through whatever Response carries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class LoseOpportunityResponse
        Inherits Response
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class LogSuccessBulkOperationResponse
        Inherits Response
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class LogFailureBulkOperationResponse
        Inherits Response
    End Class

    ''' <summary>
    ''' The two pricing-lock responses here, for sales orders and invoices, both declare no members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class LockSalesOrderPricingResponse
        Inherits Response
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class LockInvoicePricingResponse
        Inherits Response
    End Class

    ''' <summary>
    ''' Returns a single converted time value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class LocalTimeFromUtcTimeResponse
        Inherits Response

        ''' <summary>
        ''' Left at its default if the reply lacks a LocalTime element, so a conversion result
        ''' should be checked before use.
        ''' </summary>
        Private localTimeField As CrmDateTime

        Public Property LocalTime() As CrmDateTime
            Get
                Return Me.localTimeField
            End Get
            Set(ByVal value As CrmDateTime)
                Me.localTimeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Returns whether the requested state transition is valid.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class IsValidStateTransitionResponse
        Inherits Response

        ''' <summary>
        ''' A missing element leaves False, so an incomplete reply reads the same as a rejected
        ''' transition.
        ''' </summary>
        Private isValidField As Boolean

        Public Property IsValid() As Boolean
            Get
                Return Me.isValidField
            End Get
            Set(ByVal value As Boolean)
                Me.isValidField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Returns a single installed flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class IsBackOfficeInstalledResponse
        Inherits Response

        ''' <summary>
        ''' False when absent, the same as an explicit false, because there is no companion
        ''' Specified member.
        ''' </summary>
        Private isInstalledField As Boolean

        Public Property IsInstalled() As Boolean
            Get
                Return Me.isInstalledField
            End Get
            Set(ByVal value As Boolean)
                Me.isInstalledField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Returns a collection of business entities built by the operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class InstantiateTemplateResponse
        Inherits Response

        Private businessEntityCollectionField As BusinessEntityCollection

        ''' <summary>
        ''' The element is qualified with the 2006 web services namespace, although the class itself
        ''' sits in the 2007 one. Without this attribute the serializer would look for the element
        ''' in the 2007 namespace, ignore the real one, and leave the property Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")> _
        Public Property BusinessEntityCollection() As BusinessEntityCollection
            Get
                Return Me.businessEntityCollectionField
            End Get
            Set(ByVal value As BusinessEntityCollection)
                Me.businessEntityCollectionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Returns one business entity.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class InitializeFromResponse
        Inherits Response

        Private entityField As BusinessEntity

        ''' <summary>
        ''' As with BusinessEntityCollection above, the element must be qualified with the 2006
        ''' namespace. If it is not, Entity stays Nothing after deserialization.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")> _
        Public Property Entity() As BusinessEntity
            Get
                Return Me.entityField
            End Get
            Set(ByVal value As BusinessEntity)
                Me.entityField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' This response and the other import responses through ImportAllXmlResponse declare no
    ''' members, except ImportRecordsImportResponse, which returns an id.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class ImportXmlWithProgressResponse
        Inherits Response
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class ImportXmlResponse
        Inherits Response
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class ImportTranslationsXmlWithProgressResponse
        Inherits Response
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class ImportRecordsImportResponse
        Inherits Response

        ''' <summary>
        ''' Guid.Empty when the element is missing, so that value means no asynchronous operation id
        ''' came back.
        ''' </summary>
        Private asyncOperationIdField As System.Guid

        Public Property AsyncOperationId() As System.Guid
            Get
                Return Me.asyncOperationIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.asyncOperationIdField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class ImportCompressedXmlWithProgressResponse
        Inherits Response
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class ImportCompressedTranslationsXmlWithProgressResponse
        Inherits Response
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class ImportCompressedAllXmlResponse
        Inherits Response
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class ImportAllXmlResponse
        Inherits Response
    End Class

    ''' <summary>
    ''' Declares no members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class HandleResponse
        Inherits Response
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class GrantAccessResponse
        Inherits Response
    End Class

    ''' <summary>
    ''' Returns a tracking token as text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class GetTrackingTokenEmailResponse
        Inherits Response

        ''' <summary>
        ''' Nothing when the element is absent and an empty string when it is present but empty; any
        ''' later text handling must cover both.
        ''' </summary>
        Private trackingTokenField As String

        Public Property TrackingToken() As String
            Get
                Return Me.trackingTokenField
            End Get
            Set(ByVal value As String)
                Me.trackingTokenField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Returns the time zone code found for a localized name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class GetTimeZoneCodeByLocalizedNameResponse
        Inherits Response

        ''' <summary>
        ''' A missing element reads as 0, which this class cannot distinguish from a real code of 0.
        ''' </summary>
        Private timeZoneCodeField As Integer

        Public Property TimeZoneCode() As Integer
            Get
                Return Me.timeZoneCodeField
            End Get
            Set(ByVal value As Integer)
                Me.timeZoneCodeField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' No members, so the reply object exposes nothing from this operation beyond what Response
    ''' holds.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class GetSalesOrderProductsFromOpportunityResponse
        Inherits Response
    End Class

    ''' <summary>
    ''' Returns a single history limit.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class GetReportHistoryLimitResponse
        Inherits Response

        ''' <summary>
        ''' Stored as returned, with no lower or upper bound enforced here. A missing element gives
        ''' 0.
        ''' </summary>
        Private historyLimitField As Integer

        Public Property HistoryLimit() As Integer
            Get
                Return Me.historyLimitField
            End Get
            Set(ByVal value As Integer)
                Me.historyLimitField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class GetQuoteProductsFromOpportunityResponse
        Inherits Response
    End Class

    ''' <summary>
    ''' Returns a single quantity value as an Integer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class GetQuantityDecimalResponse
        Inherits Response

        ''' <summary>
        ''' The value is parsed as an Integer. A reply holding a non-integer value, such as 2.5,
        ''' makes deserialization throw rather than round.
        ''' </summary>
        Private quantityField As Integer

        Public Property Quantity() As Integer
            Get
                Return Me.quantityField
            End Get
            Set(ByVal value As Integer)
                Me.quantityField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Declares no members, like the matching quote and sales order responses above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class GetInvoiceProductsFromOpportunityResponse
        Inherits Response
    End Class

    ''' <summary>
    ''' Returns the header column names of an import file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class GetHeaderColumnsImportFileResponse
        Inherits Response

        ''' <summary>
        ''' The serializer fills the array in document order, so index 0 is the first column element
        ''' in the reply. Nothing means the Columns element was absent.
        ''' </summary>
        Private columnsField() As String

        Public Property Columns() As String()
            Get
                Return Me.columnsField
            End Get
            Set(ByVal value As String())
                Me.columnsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Returns a list of distinct values from an import file.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class GetDistinctValuesImportFileResponse
        Inherits Response

        ''' <summary>
        ''' The array holds exactly what the reply lists; this class performs no de-duplication or
        ''' sorting of its own.
        ''' </summary>
        Private valuesField() As String

        Public Property Values() As String()
            Get
                Return Me.valuesField
            End Get
            Set(ByVal value As String())
                Me.valuesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Returns a key as a single string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Class GetDecryptionKeyResponse
        Inherits Response

        ''' <summary>
        ''' Held without any transformation. Because the class is Serializable, runtime
        ''' serialization of a GetDecryptionKeyResponse instance includes this field as it stands.
        ''' </summary>
        Private keyField As String

        Public Property Key() As String
            Get
                Return Me.keyField
            End Get
            Set(ByVal value As String)
                Me.keyField = value
            End Set
        End Property
    End Class

End Namespace
