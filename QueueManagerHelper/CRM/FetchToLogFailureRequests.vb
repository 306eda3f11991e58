' Defines request classes that only carry parameters for service operations. Each inherits
' Request, keeps its values in private backing fields and exposes them through public properties
' whose accessors read or write the field with no checks or side effects. XmlSerializer reads
' those public properties and writes each one as a child element, or as an XML attribute where
' XmlAttributeAttribute is applied, under the schema namespace named in XmlTypeAttribute, so
' property names and types are part of the message format. A caller creates an instance, sets
' properties in any order and hands the object to whatever sends it. No state is shared between
' instances and no call order is enforced. Option Strict On rules out implicit narrowing
' conversions and late binding in every class here.
Option Strict On
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization


Namespace QueueManager.Helper.CRM
    
    ''' <summary>
    ''' The attribute block repeated on each class below does the same work every time:
    ''' SerializableAttribute lets runtime serializers copy the private fields,
    ''' DebuggerStepThroughAttribute makes step-into skip the trivial accessors,
    ''' DesignerCategoryAttribute keeps designers in code view, and XmlTypeAttribute places the type
    ''' in the service's schema namespace. This class groups six values that the caller fills in
    ''' before the request is sent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class LogFailureBulkOperationRequest
        Inherits Request
        
        ''' <summary>
        ''' Guid is a value type, so this member and every other Guid, Integer or Boolean member in
        ''' the file is always written by XmlSerializer, even if the caller never assigns it. The
        ''' receiver therefore cannot tell an unset value from a set one.
        ''' </summary>
        Private bulkOperationIdField As System.Guid
        
        Private regardingObjectIdField As System.Guid
        
        ''' <summary>
        ''' The setter takes any Integer, negatives included, and no code in this class gives
        ''' particular numbers a meaning.
        ''' </summary>
        Private regardingObjectTypeCodeField As Integer
        
        ''' <summary>
        ''' ErrorCode has no range check either, so anything that needs a limited set of codes has
        ''' to enforce it before the value is set here.
        ''' </summary>
        Private errorCodeField As Integer
        
        ''' <summary>
        ''' String is a reference type. If Message is left as Nothing, XmlSerializer omits the
        ''' element completely rather than writing it, so the receiver sees the element as missing.
        ''' </summary>
        Private messageField As String
        
        ''' <summary>
        ''' As with Message, no length limit or trimming is applied. The text that is set is exactly
        ''' the text that is serialized.
        ''' </summary>
        Private additionalInfoField As String
        
        '<remarks/>
        Public Property BulkOperationId() As System.Guid
            Get
                Return Me.bulkOperationIdField
            End Get
            Set
                ' Setters throughout the file store the incoming value directly, with no
                ' validation, change notification or copying, so the last assignment always wins.
                Me.bulkOperationIdField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property RegardingObjectId() As System.Guid
            Get
                Return Me.regardingObjectIdField
            End Get
            Set
                Me.regardingObjectIdField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property RegardingObjectTypeCode() As Integer
            Get
                Return Me.regardingObjectTypeCodeField
            End Get
            Set
                Me.regardingObjectTypeCodeField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property ErrorCode() As Integer
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property AdditionalInfo() As String
            Get
                Return Me.additionalInfoField
            End Get
            Set
                Me.additionalInfoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds one identifier and nothing else, so the whole request is described by SalesOrderId
    ''' plus whatever Request contributes.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class LockSalesOrderPricingRequest
        Inherits Request
        
        Private salesOrderIdField As System.Guid
        
        '<remarks/>
        Public Property SalesOrderId() As System.Guid
            Get
                ' The getter returns the stored Guid. Because Guid is a value type, the caller
                ' receives its own copy and cannot change the request through it.
                Return Me.salesOrderIdField
            End Get
            Set
                Me.salesOrderIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Shaped like LockSalesOrderPricingRequest, with InvoiceId in place of SalesOrderId. The two
    ''' classes have no common base apart from Request, so a change to one does not reach the other.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class LockInvoicePricingRequest
        Inherits Request
        
        Private invoiceIdField As System.Guid
        
        '<remarks/>
        Public Property InvoiceId() As System.Guid
            Get
                Return Me.invoiceIdField
            End Get
            Set
                Me.invoiceIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs an Integer time-zone code with a CrmDateTime value. Neither property checks its input,
    ''' and no conversion happens in this class; it only carries the two values.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class LocalTimeFromUtcTimeRequest
        Inherits Request
        
        ''' <summary>
        ''' TimeZoneCode is stored exactly as given, with no range check, so any code the receiver
        ''' rejects is only found out after the request is sent.
        ''' </summary>
        Private timeZoneCodeField As Integer
        
        Private utcTimeField As CrmDateTime
        
        '<remarks/>
        Public Property TimeZoneCode() As Integer
            Get
                Return Me.timeZoneCodeField
            End Get
            Set
                Me.timeZoneCodeField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property UtcTime() As CrmDateTime
            Get
                ' UtcTime returns the stored CrmDateTime as it was set; this class neither
                ' converts nor checks it.
                Return Me.utcTimeField
            End Get
            Set
                Me.utcTimeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The types are mixed on purpose in the message format: NewState is a String while NewStatus
    ''' is an Integer. Changing either type changes how the element is written and what the receiver
    ''' must parse.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class IsValidStateTransitionRequest
        Inherits Request
        
        Private entityField As Moniker
        
        Private newStateField As String
        
        Private newStatusField As Integer
        
        '<remarks/>
        Public Property Entity() As Moniker
            Get
                ' Entity is typed as Moniker. The getter returns the stored object as it was
                ' assigned, without copying it.
                Return Me.entityField
            End Get
            Set
                Me.entityField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property NewState() As String
            Get
                Return Me.newStateField
            End Get
            Set
                ' NewState has no check against a list of allowed strings, so any text, including
                ' Nothing, is accepted. Nothing leaves the element out of the message.
                Me.newStateField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property NewStatus() As Integer
            Get
                Return Me.newStatusField
            End Get
            Set
                ' NewStatus accepts any Integer, and the pairing between state and status is not
                ' checked here.
                Me.newStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Declares no members of its own, so its serialized form holds only what Request contributes,
    ''' and the class name alone picks the operation.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class IsBackOfficeInstalledRequest
        Inherits Request
    End Class
    
    ''' <summary>
    ''' Carries a template identifier, an object type as text, an object identifier, and a flag.
    ''' Only the flag is marked with XmlAttributeAttribute, so it appears on the request's own
    ''' element while the other three become child elements.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class InstantiateTemplateRequest
        Inherits Request
        
        Private templateIdField As System.Guid
        
        Private objectTypeField As String
        
        Private objectIdField As System.Guid
        
        Private returnDynamicEntitiesField As Boolean
        
        '<remarks/>
        Public Property TemplateId() As System.Guid
            Get
                Return Me.templateIdField
            End Get
            Set
                Me.templateIdField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property ObjectType() As String
            Get
                ' ObjectType is a String, not a Guid or Integer, so it is serialized as text
                ' exactly as set, and a misspelt value is only caught by the receiver.
                Return Me.objectTypeField
            End Get
            Set
                Me.objectTypeField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property ObjectId() As System.Guid
            Get
                Return Me.objectIdField
            End Get
            Set
                Me.objectIdField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
                ' Because of XmlAttributeAttribute, setting this to True writes
                ' ReturnDynamicEntities="true" on the request's opening tag, and False writes
                ' "false". A Boolean attribute with no default rule is always emitted, so the flag
                ' is never missing.
                Return Me.returnDynamicEntitiesField
            End Get
            Set
                Me.returnDynamicEntitiesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Takes an EntityMoniker and a target entity name, a TargetFieldType choice, and the same
    ''' ReturnDynamicEntities attribute flag used by several other requests in this file.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class InitializeFromRequest
        Inherits Request
        
        Private entityMonikerField As Moniker
        
        ''' <summary>
        ''' TargetEntityName is plain text with no check, so it must match whatever names the
        ''' receiver accepts.
        ''' </summary>
        Private targetEntityNameField As String
        
        Private targetFieldTypeField As TargetFieldType
        
        Private returnDynamicEntitiesField As Boolean
        
        '<remarks/>
        Public Property EntityMoniker() As Moniker
            Get
                Return Me.entityMonikerField
            End Get
            Set
                Me.entityMonikerField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property TargetEntityName() As String
            Get
                Return Me.targetEntityNameField
            End Get
            Set
                Me.targetEntityNameField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property TargetFieldType() As TargetFieldType
            Get
                ' TargetFieldType is returned as stored. The class applies no default, so the
                ' value is whatever the caller last assigned or the type's own initial value.
                Return Me.targetFieldTypeField
            End Get
            Set
                Me.targetFieldTypeField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
                ' Serialized as an attribute, like the same flag on InstantiateTemplateRequest.
                ' True yields ReturnDynamicEntities="true" on the request element.
                Return Me.returnDynamicEntitiesField
            End Get
            Set
                Me.returnDynamicEntitiesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Both XML payloads are held as ordinary strings. When writing them, XmlSerializer escapes
    ''' characters such as &lt; and &amp;, so the markup travels as escaped text inside one element,
    ''' not as nested XML elements, and the receiver unescapes it.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class ImportXmlWithProgressRequest
        Inherits Request
        
        Private parameterXmlField As String
        
        Private customizationXmlField As String
        
        ''' <summary>
        ''' ImportJobId is the only member that sets this class apart from ImportXmlRequest. The
        ''' other two members have the same names and types in both classes.
        ''' </summary>
        Private importJobIdField As System.Guid
        
        '<remarks/>
        Public Property ParameterXml() As String
            Get
                Return Me.parameterXmlField
            End Get
            Set
                Me.parameterXmlField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property CustomizationXml() As String
            Get
                ' CustomizationXml is not parsed or checked for well-formed XML here. Malformed
                ' markup is serialized like any other string and is only noticed on the receiving
                ' side.
                Return Me.customizationXmlField
            End Get
            Set
                Me.customizationXmlField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property ImportJobId() As System.Guid
            Get
                Return Me.importJobIdField
            End Get
            Set
                Me.importJobIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds the same two strings as ImportXmlWithProgressRequest, without an ImportJobId. Keeping
    ''' both classes aligned has to be done by hand, because they share nothing but Request.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class ImportXmlRequest
        Inherits Request
        
        Private parameterXmlField As String
        
        Private customizationXmlField As String
        
        '<remarks/>
        Public Property ParameterXml() As String
            Get
                Return Me.parameterXmlField
            End Get
            Set
                Me.parameterXmlField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property CustomizationXml() As String
            Get
                Return Me.customizationXmlField
            End Get
            Set
                Me.customizationXmlField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A single XML string plus an ImportJobId. This matches the compressed translations request
    ''' further down, except that the payload here is text, not bytes.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class ImportTranslationsXmlWithProgressRequest
        Inherits Request
        
        ''' <summary>
        ''' As with the other XML strings, the content is escaped on serialization. Leaving
        ''' ImportXml as Nothing drops the element.
        ''' </summary>
        Private importXmlField As String
        
        Private importJobIdField As System.Guid
        
        '<remarks/>
        Public Property ImportXml() As String
            Get
                Return Me.importXmlField
            End Get
            Set
                Me.importXmlField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property ImportJobId() As System.Guid
            Get
                Return Me.importJobIdField
            End Get
            Set
                Me.importJobIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Only an import identifier is carried, so the type name picks the operation and the Guid
    ''' picks the record.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class ImportRecordsImportRequest
        Inherits Request
        
        Private importIdField As System.Guid
        
        '<remarks/>
        Public Property ImportId() As System.Guid
            Get
                Return Me.importIdField
            End Get
            Set
                Me.importIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' CompressedCustomizationXml is marked with DataType base64Binary, so the serializer writes
    ''' the bytes as base64 text; for example, the three bytes 1, 2 and 3 become AQID. This class
    ''' does no compression or checking, and the bytes set are encoded exactly as they stand.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class ImportCompressedXmlWithProgressRequest
        Inherits Request
        
        Private parameterXmlField As String
        
        ''' <summary>
        ''' Arrays are reference types, and the setter keeps the caller's array itself rather than a
        ''' copy. Changing the array after assigning it changes what will be serialized, and Nothing
        ''' leaves the element out.
        ''' </summary>
        Private compressedCustomizationXmlField() As Byte
        
        Private importJobIdField As System.Guid
        
        '<remarks/>
        Public Property ParameterXml() As String
            Get
                ' ParameterXml stays a plain string, unlike the customization data beside it. Only
                ' the customization payload is sent as bytes.
                Return Me.parameterXmlField
            End Get
            Set
                Me.parameterXmlField = value
            End Set
        End Property
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property CompressedCustomizationXml() As Byte()
            Get
                Return Me.compressedCustomizationXmlField
            End Get
            Set
                Me.compressedCustomizationXmlField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property ImportJobId() As System.Guid
            Get
                ' ImportJobId plays the same part as in the uncompressed
                ' ImportXmlWithProgressRequest, so callers can fill both request shapes the same
                ' way apart from the payload.
                Return Me.importJobIdField
            End Get
            Set
                Me.importJobIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The byte-array counterpart of ImportTranslationsXmlWithProgressRequest, with the payload
    ''' sent as base64 text and not escaped XML.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class ImportCompressedTranslationsXmlWithProgressRequest
        Inherits Request
        
        Private compressedTranslationsXmlField() As Byte
        
        Private importJobIdField As System.Guid
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property CompressedTranslationsXml() As Byte()
            Get
                ' The getter returns the stored array itself. Code that edits the returned array
                ' is editing the request's payload directly.
                Return Me.compressedTranslationsXmlField
            End Get
            Set
                Me.compressedTranslationsXmlField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property ImportJobId() As System.Guid
            Get
                Return Me.importJobIdField
            End Get
            Set
                Me.importJobIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries only a base64-encoded byte array. It is the compressed counterpart of
    ''' ImportAllXmlRequest, which sends the same kind of payload as a string.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class ImportCompressedAllXmlRequest
        Inherits Request
        
        Private compressedCustomizationXmlField() As Byte
        
        '<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property CompressedCustomizationXml() As Byte()
            Get
                ' As with the other byte arrays, an unassigned property stays Nothing and the
                ' element is left out, while an assigned array of any length is encoded as given.
                Return Me.compressedCustomizationXmlField
            End Get
            Set
                Me.compressedCustomizationXmlField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries one customization string and nothing else, so it has neither the ParameterXml nor
    ''' the ImportJobId found on the other import requests.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class ImportAllXmlRequest
        Inherits Request
        
        Private customizationXmlField As String
        
        '<remarks/>
        Public Property CustomizationXml() As String
            Get
                Return Me.customizationXmlField
            End Get
            Set
                Me.customizationXmlField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Target is typed as TargetQueued, and SourceQueueId is a separate Guid. If an object's
    ''' runtime type has not been made known to XmlSerializer, serializing the request raises an
    ''' InvalidOperationException.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class HandleRequest
        Inherits Request
        
        Private targetField As TargetQueued
        
        Private sourceQueueIdField As System.Guid
        
        '<remarks/>
        Public Property Target() As TargetQueued
            Get
                ' Target returns the object exactly as assigned. Both this request and the caller
                ' hold the same instance.
                Return Me.targetField
            End Get
            Set
                Me.targetField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property SourceQueueId() As System.Guid
            Get
                Return Me.sourceQueueIdField
            End Get
            Set
                Me.sourceQueueIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Combines a TargetOwned value with a PrincipalAccess value. The property PrincipalAccess has
    ''' the same name as its type, so inside this class the compiler resolves the name from context,
    ''' and the element written is named PrincipalAccess.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class GrantAccessRequest
        Inherits Request
        
        Private targetField As TargetOwned
        
        Private principalAccessField As PrincipalAccess
        
        '<remarks/>
        Public Property Target() As TargetOwned
            Get
                Return Me.targetField
            End Get
            Set
                Me.targetField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property PrincipalAccess() As PrincipalAccess
            Get
                ' No check links the target and the access value. Either may be left unset, in
                ' which case it is omitted from the message if it is a reference type.
                Return Me.principalAccessField
            End Get
            Set
                Me.principalAccessField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds only a subject line. The text is sent as set and is not trimmed or checked for length.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class GetTrackingTokenEmailRequest
        Inherits Request
        
        Private subjectField As String
        
        '<remarks/>
        Public Property Subject() As String
            Get
                Return Me.subjectField
            End Get
            Set
                Me.subjectField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Looks up by a localized name and a locale number. The string is sent as given, so
    ''' differences in case or spelling reach the receiver unchanged.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class GetTimeZoneCodeByLocalizedNameRequest
        Inherits Request
        
        Private localizedStandardNameField As String
        
        Private localeIdField As Integer
        
        '<remarks/>
        Public Property LocalizedStandardName() As String
            Get
                Return Me.localizedStandardNameField
            End Get
            Set
                Me.localizedStandardNameField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property LocaleId() As Integer
            Get
                ' LocaleId is a plain Integer with no range check. Like every Integer member here,
                ' it is always present in the serialized message.
                Return Me.localeIdField
            End Get
            Set
                Me.localeIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Two Guids that have the same type, OpportunityId and SalesOrderId. The compiler cannot catch
    ''' them being swapped, so set each one by property name.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class GetSalesOrderProductsFromOpportunityRequest
        Inherits Request
        
        Private opportunityIdField As System.Guid
        
        Private salesOrderIdField As System.Guid
        
        '<remarks/>
        Public Property OpportunityId() As System.Guid
            Get
                Return Me.opportunityIdField
            End Get
            Set
                Me.opportunityIdField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property SalesOrderId() As System.Guid
            Get
                ' SalesOrderId is independent of the property of the same name on
                ' LockSalesOrderPricingRequest. Changing one class does not change the other.
                Return Me.salesOrderIdField
            End Get
            Set
                Me.salesOrderIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries a single report identifier and no other options.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class GetReportHistoryLimitRequest
        Inherits Request
        
        Private reportIdField As System.Guid
        
        '<remarks/>
        Public Property ReportId() As System.Guid
            Get
                Return Me.reportIdField
            End Get
            Set
                Me.reportIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same two-Guid layout as the sales-order variant above, with QuoteId as the second
    ''' identifier. The same risk of swapping the two applies.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class GetQuoteProductsFromOpportunityRequest
        Inherits Request
        
        Private opportunityIdField As System.Guid
        
        Private quoteIdField As System.Guid
        
        '<remarks/>
        Public Property OpportunityId() As System.Guid
            Get
                Return Me.opportunityIdField
            End Get
            Set
                Me.opportunityIdField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property QuoteId() As System.Guid
            Get
                Return Me.quoteIdField
            End Get
            Set
                Me.quoteIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Target is typed as TargetQuantify, and ProductId and UoMId are two separate Guids. The
    ''' element names are the property names exactly as written, including the mixed case of UoMId,
    ''' so renaming a property changes the message.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class GetQuantityDecimalRequest
        Inherits Request
        
        Private targetField As TargetQuantify
        
        Private productIdField As System.Guid
        
        Private uoMIdField As System.Guid
        
        '<remarks/>
        Public Property Target() As TargetQuantify
            Get
                Return Me.targetField
            End Get
            Set
                Me.targetField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property ProductId() As System.Guid
            Get
                Return Me.productIdField
            End Get
            Set
                Me.productIdField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property UoMId() As System.Guid
            Get
                ' UoMId returns the stored Guid unchanged. No check links it to ProductId.
                Return Me.uoMIdField
            End Get
            Set
                Me.uoMIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same two-Guid layout as the sales-order and quote variants, with InvoiceId as the second
    ''' identifier.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class GetInvoiceProductsFromOpportunityRequest
        Inherits Request
        
        Private opportunityIdField As System.Guid
        
        Private invoiceIdField As System.Guid
        
        '<remarks/>
        Public Property OpportunityId() As System.Guid
            Get
                Return Me.opportunityIdField
            End Get
            Set
                Me.opportunityIdField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property InvoiceId() As System.Guid
            Get
                Return Me.invoiceIdField
            End Get
            Set
                Me.invoiceIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries only an import-file identifier.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class GetHeaderColumnsImportFileRequest
        Inherits Request
        
        Private importFileIdField As System.Guid
        
        '<remarks/>
        Public Property ImportFileId() As System.Guid
            Get
                Return Me.importFileIdField
            End Get
            Set
                Me.importFileIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The last three properties begin with a lowercase letter, and XmlSerializer uses property
    ''' names as element names. For example, pageNumber 3 with recordsPerPage 20 is written as
    ''' &lt;pageNumber&gt;3&lt;/pageNumber&gt;&lt;recordsPerPage&gt;20&lt;/recordsPerPage&gt;, so
    ''' renaming them to PascalCase would change the message.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class GetDistinctValuesImportFileRequest
        Inherits Request
        
        Private importFileIdField As System.Guid
        
        Private columnNumberField As Integer
        
        ''' <summary>
        ''' No check stops pageNumber from being zero or negative, and it is not compared with
        ''' columnNumber or recordsPerPage. Whatever is set is sent.
        ''' </summary>
        Private pageNumberField As Integer
        
        Private recordsPerPageField As Integer
        
        '<remarks/>
        Public Property ImportFileId() As System.Guid
            Get
                Return Me.importFileIdField
            End Get
            Set
                Me.importFileIdField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property columnNumber() As Integer
            Get
                Return Me.columnNumberField
            End Get
            Set
                Me.columnNumberField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property pageNumber() As Integer
            Get
                Return Me.pageNumberField
            End Get
            Set
                Me.pageNumberField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property recordsPerPage() As Integer
            Get
                ' recordsPerPage is likewise unchecked, so a page size of any Integer value,
                ' including zero, goes out exactly as set.
                Return Me.recordsPerPageField
            End Get
            Set
                Me.recordsPerPageField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Declares no members, so the serialized request carries only what Request contributes.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class GetDecryptionKeyRequest
        Inherits Request
    End Class
    
    ''' <summary>
    ''' Takes a LocaleId and the ReturnDynamicEntities attribute flag. True writes
    ''' ReturnDynamicEntities="true" on the request element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class GetAllTimeZonesWithDisplayNameRequest
        Inherits Request
        
        Private localeIdField As Integer
        
        Private returnDynamicEntitiesField As Boolean
        
        '<remarks/>
        Public Property LocaleId() As Integer
            Get
                Return Me.localeIdField
            End Get
            Set
                Me.localeIdField = value
            End Set
        End Property
        
        '<remarks/>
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
    
    ''' <summary>
    ''' OpportunityId, a ColumnSet and the ReturnDynamicEntities flag. ColumnSet is typed as
    ''' ColumnSetBase, so a derived type may be assigned. When the serializer knows that type, it
    ''' records it with an xsi:type attribute on the ColumnSet element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class GenerateSalesOrderFromOpportunityRequest
        Inherits Request
        
        Private opportunityIdField As System.Guid
        
        Private columnSetField As ColumnSetBase
        
        Private returnDynamicEntitiesField As Boolean
        
        '<remarks/>
        Public Property OpportunityId() As System.Guid
            Get
                Return Me.opportunityIdField
            End Get
            Set
                Me.opportunityIdField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property ColumnSet() As ColumnSetBase
            Get
                ' ColumnSet returns the stored object itself, and an unset ColumnSet stays Nothing
                ' and is left out of the message.
                Return Me.columnSetField
            End Get
            Set
                Me.columnSetField = value
            End Set
        End Property
        
        '<remarks/>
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
    
    ''' <summary>
    ''' Same three members as GenerateSalesOrderFromOpportunityRequest. The two classes differ only
    ''' in name, and XmlSerializer uses that name as the type name in the message.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class GenerateQuoteFromOpportunityRequest
        Inherits Request
        
        Private opportunityIdField As System.Guid
        
        Private columnSetField As ColumnSetBase
        
        Private returnDynamicEntitiesField As Boolean
        
        '<remarks/>
        Public Property OpportunityId() As System.Guid
            Get
                Return Me.opportunityIdField
            End Get
            Set
                Me.opportunityIdField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property ColumnSet() As ColumnSetBase
            Get
                Return Me.columnSetField
            End Get
            Set
                Me.columnSetField = value
            End Set
        End Property
        
        '<remarks/>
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
    
    ''' <summary>
    ''' Same three members again, for the invoice variant. The three Generate requests have no
    ''' common base apart from Request, so each one has to be changed by hand.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class GenerateInvoiceFromOpportunityRequest
        Inherits Request
        
        Private opportunityIdField As System.Guid
        
        Private columnSetField As ColumnSetBase
        
        Private returnDynamicEntitiesField As Boolean
        
        '<remarks/>
        Public Property OpportunityId() As System.Guid
            Get
                Return Me.opportunityIdField
            End Get
            Set
                Me.opportunityIdField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property ColumnSet() As ColumnSetBase
            Get
                Return Me.columnSetField
            End Get
            Set
                Me.columnSetField = value
            End Set
        End Property
        
        '<remarks/>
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
    
    ''' <summary>
    ''' OrderClose is typed as the general BusinessEntity, so any derived entity can be assigned,
    ''' subject to the serializer knowing its runtime type. Status is a plain Integer with no check.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class FulfillSalesOrderRequest
        Inherits Request
        
        Private orderCloseField As BusinessEntity
        
        Private statusField As Integer
        
        '<remarks/>
        Public Property OrderClose() As BusinessEntity
            Get
                Return Me.orderCloseField
            End Get
            Set
                Me.orderCloseField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property Status() As Integer
            Get
                ' Status accepts any Integer. Nothing here ties its value to the entity given in
                ' OrderClose.
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One parent Guid and an array of child Guids. The array is written as a ChildrenIds wrapper
    ''' element with one child element per entry, so an empty array gives a wrapper with no
    ''' children, while Nothing omits the wrapper.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class FindParentResourceGroupRequest
        Inherits Request
        
        Private parentIdField As System.Guid
        
        Private childrenIdsField() As System.Guid
        
        '<remarks/>
        Public Property ParentId() As System.Guid
            Get
                Return Me.parentIdField
            End Get
            Set
                Me.parentIdField = value
            End Set
        End Property
        
        '<remarks/>
        Public Property ChildrenIds() As System.Guid()
            Get
                Return Me.childrenIdsField
            End Get
            Set
                ' The setter keeps the caller's array, not a copy. Duplicates and any ordering are
                ' passed through unchanged, because no code here sorts or removes entries.
                Me.childrenIdsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries a single FetchXml string. Like the other XML payloads in this file, it is escaped as
    ''' text when serialized and is not parsed or checked here.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class FetchXmlToQueryExpressionRequest
        Inherits Request
        
        Private fetchXmlField As String
        
        '<remarks/>
        Public Property FetchXml() As String
            Get
                Return Me.fetchXmlField
            End Get
            Set
                Me.fetchXmlField = value
            End Set
        End Property
    End Class
    
End Namespace
