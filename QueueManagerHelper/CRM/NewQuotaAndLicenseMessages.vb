' Declares the data classes that carry one operation's inputs, its replies,
' create/retrieve/update/delete targets, a quota entity record and a SOAP header to and from a CRM
' SOAP web service, plus a metadata container in a second namespace, all shaped for XmlSerializer.
' Each class keeps its state in private fields behind plain read/write properties. The XML
' attributes on the classes and properties decide element names, namespaces, and whether a value
' becomes a child element, an XML attribute or element text. Request subclasses hold an
' operation's inputs, Response subclasses hold what a reply deserializes into, and the Target
' classes wrap either a new_quota record or a bare Guid. No member contains logic or validation,
' so correct behaviour depends entirely on the names, types and attributes matching the schema the
' service expects.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace QueueManager.Helper.CRM

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/CoreTypes"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices", IsNullable:=true)>  _
    Partial Public Class CallerId
        Inherits System.Web.Services.Protocols.SoapHeader

        ''' <summary>
        ''' CallerGuid is the only data this header adds. Inheriting SoapHeader is what lets a SOAP
        ''' client proxy write the instance into the envelope header instead of the body. The header
        ''' element takes the web-services namespace from XmlRoot, while its CallerGuid child is
        ''' qualified with the core-types namespace from XmlType. Both attributes must stay as they
        ''' are for the receiver to match the header.
        ''' </summary>
        Private callerGuidField As System.Guid

        '''<remarks/>
        Public Property CallerGuid() As System.Guid
            Get
                ' Guid is a value type, so this getter never returns Nothing, and an instance that
                ' was never assigned still serializes a CallerGuid element.
                ' DebuggerStepThroughAttribute on every class here makes the debugger step over
                ' accessors like this one instead of into them.
                Return Me.callerGuidField
            End Get
            Set(ByVal value As System.Guid)
                ' Any Guid is accepted without checking. Because of IsNullable on the root
                ' attribute, a header that is itself Nothing is written as an xsi:nil element
                ' rather than being left out.
                Me.callerGuidField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class new_quota
        Inherits BusinessEntity

        ''' <summary>
        ''' Each private field backs one public property, and the XML element names come from the
        ''' property names, not from these field names. Fields of the wrapper types Lookup,
        ''' CrmDateTime, CrmMoney, Key, Picklist and Status start as Nothing. XmlSerializer leaves
        ''' null reference-typed elements out of the XML, so only the columns a caller actually sets
        ''' appear in the XML.
        ''' </summary>
        Private createdbyField As Lookup

        ''' <summary>
        ''' SerializableAttribute lets field-copying formatters store these private names. Renaming
        ''' a field changes that stored form even though the XML output stays the same.
        ''' </summary>
        Private createdonField As CrmDateTime

        Private modifiedbyField As Lookup

        Private modifiedonField As CrmDateTime

        ''' <summary>
        ''' new_date and new_enddate are independent values. Nothing in this class checks that the
        ''' end date falls after the start date, so any ordering rule has to be enforced outside
        ''' this class.
        ''' </summary>
        Private new_dateField As CrmDateTime

        Private new_enddateField As CrmDateTime

        Private new_nameField As String

        ''' <summary>
        ''' new_owner is a plain String, not a Lookup like createdby and modifiedby, so it carries
        ''' free text rather than a reference value. An empty string is sent as an empty element,
        ''' while Nothing drops the element entirely.
        ''' </summary>
        Private new_ownerField As String

        ''' <summary>
        ''' In code this field and its property are called new_quota1, but on the wire the element
        ''' is named new_quota because of the XmlElement attribute on the property.
        ''' </summary>
        Private new_quota1Field As CrmMoney

        ''' <summary>
        ''' The record id here is a Key object. TargetRetrieveNew_Quota, TargetDeleteNew_Quota and
        ''' SetStateNew_QuotaRequest instead take EntityId as a bare Guid, so code moving an id
        ''' between them must convert it itself.
        ''' </summary>
        Private new_quotaidField As Key

        Private new_subjectField As Picklist

        Private organizationidField As Lookup

        ''' <summary>
        ''' statecode uses New_QuotaStateInfo, which pairs the state value with a display string.
        ''' statuscode uses the separate Status type, so the two codes are read and set through
        ''' different shapes.
        ''' </summary>
        Private statecodeField As New_QuotaStateInfo

        Private statuscodeField As Status

        '''<remarks/>
        Public Property createdby() As Lookup
            Get
                ' Returns whatever was last assigned or deserialized. On a freshly constructed
                ' record this is Nothing, so callers must check before reading members of the
                ' Lookup.
                Return Me.createdbyField
            End Get
            Set(ByVal value As Lookup)
                Me.createdbyField = value
            End Set
        End Property

        '''<remarks/>
        Public Property createdon() As CrmDateTime
            Get
                Return Me.createdonField
            End Get
            Set(ByVal value As CrmDateTime)
                Me.createdonField = value
            End Set
        End Property

        '''<remarks/>
        Public Property modifiedby() As Lookup
            Get
                Return Me.modifiedbyField
            End Get
            Set(ByVal value As Lookup)
                Me.modifiedbyField = value
            End Set
        End Property

        '''<remarks/>
        Public Property modifiedon() As CrmDateTime
            Get
                Return Me.modifiedonField
            End Get
            Set(ByVal value As CrmDateTime)
                Me.modifiedonField = value
            End Set
        End Property

        '''<remarks/>
        Public Property new_date() As CrmDateTime
            Get
                ' Like every CrmDateTime property here, a date left as Nothing is omitted from the
                ' XML rather than sent empty. Leaving a property unset and assigning it Nothing
                ' therefore produce the same output.
                Return Me.new_dateField
            End Get
            Set(ByVal value As CrmDateTime)
                Me.new_dateField = value
            End Set
        End Property

        '''<remarks/>
        Public Property new_enddate() As CrmDateTime
            Get
                Return Me.new_enddateField
            End Get
            Set(ByVal value As CrmDateTime)
                Me.new_enddateField = value
            End Set
        End Property

        '''<remarks/>
        Public Property new_name() As String
            Get
                Return Me.new_nameField
            End Get
            Set(ByVal value As String)
                ' Stored without trimming or a length check. Over-long or blank names reach the
                ' service exactly as given.
                Me.new_nameField = value
            End Set
        End Property

        '''<remarks/>
        Public Property new_owner() As String
            Get
                Return Me.new_ownerField
            End Get
            Set(ByVal value As String)
                Me.new_ownerField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("new_quota")>  _
        Public Property new_quota1() As CrmMoney
            Get
                ' Renaming this property leaves the XML unchanged. Removing the
                ' XmlElementAttribute would change the element name to new_quota1, and the service
                ' would no longer recognise the value.
                Return Me.new_quota1Field
            End Get
            Set(ByVal value As CrmMoney)
                ' Assigning Nothing removes the new_quota element from the next serialization
                ' instead of sending an empty or zero amount.
                Me.new_quota1Field = value
            End Set
        End Property

        '''<remarks/>
        Public Property new_quotaid() As Key
            Get
                Return Me.new_quotaidField
            End Get
            Set(ByVal value As Key)
                ' Accepts any Key, including Nothing, in which case no new_quotaid element is
                ' written for this record.
                Me.new_quotaidField = value
            End Set
        End Property

        '''<remarks/>
        Public Property new_subject() As Picklist
            Get
                Return Me.new_subjectField
            End Get
            Set(ByVal value As Picklist)
                Me.new_subjectField = value
            End Set
        End Property

        '''<remarks/>
        Public Property organizationid() As Lookup
            Get
                Return Me.organizationidField
            End Get
            Set(ByVal value As Lookup)
                ' organizationid is a Lookup like createdby. Nothing here ties it to the
                ' OrganizationId Guids used by the license requests below.
                Me.organizationidField = value
            End Set
        End Property

        '''<remarks/>
        Public Property statecode() As New_QuotaStateInfo
            Get
                ' The returned object carries both the state value and its display text. A freshly
                ' constructed record returns Nothing here, not an object with a default state.
                Return Me.statecodeField
            End Get
            Set(ByVal value As New_QuotaStateInfo)
                Me.statecodeField = value
            End Set
        End Property

        '''<remarks/>
        Public Property statuscode() As Status
            Get
                ' statuscode is independent of statecode in this class. Setting one never updates
                ' or checks the other.
                Return Me.statuscodeField
            End Get
            Set(ByVal value As Status)
                Me.statuscodeField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Public Class New_QuotaStateInfo

        ''' <summary>
        ''' Models one element whose text is the state value and whose formattedvalue is an XML
        ''' attribute, e.g. an element shaped like statecode formattedvalue="Active" with the enum
        ''' member name as its text.
        ''' </summary>
        Private formattedvalueField As String

        ''' <summary>
        ''' XmlText only accepts strings, primitives and enums, so New_QuotaState is written as the
        ''' element's text. As a value type it always has a value, so text is written even when only
        ''' formattedvalue was set.
        ''' </summary>
        Private valueField As New_QuotaState

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property formattedvalue() As String
            Get
                ' When this is Nothing the formattedvalue attribute is omitted, not written as an
                ' empty string.
                Return Me.formattedvalueField
            End Get
            Set(ByVal value As String)
                ' Nothing ties this display text to Value. Setting one leaves the other unchanged,
                ' so they can disagree if only one is updated.
                Me.formattedvalueField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As New_QuotaState
            Get
                ' On deserialization, element text that does not name a member of New_QuotaState
                ' makes XmlSerializer throw, which fails the whole reply rather than just this
                ' property.
                Return Me.valueField
            End Get
            Set(ByVal value As New_QuotaState)
                Me.valueField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class TargetUpdateNew_Quota
        Inherits TargetUpdate

        ''' <summary>
        ''' The only payload is the new_quota record. This class adds no separate id, unlike
        ''' TargetRetrieveNew_Quota and TargetDeleteNew_Quota, so whatever identifies the row has to
        ''' come from inside the record.
        ''' </summary>
        Private new_QuotaField As new_quota

        '''<remarks/>
        Public Property New_Quota() As new_quota
            Get
                ' When this object is serialized through a member typed as TargetUpdate,
                ' XmlSerializer adds xsi:type naming this subclass so the receiver can tell which
                ' target it got.
                Return Me.new_QuotaField
            End Get
            Set(ByVal value As new_quota)
                ' Accepts Nothing, in which case the target is sent with no New_Quota element at
                ' all.
                Me.new_QuotaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class TargetRetrieveNew_Quota
        Inherits TargetRetrieve

        ''' <summary>
        ''' The record is identified by a bare Guid here, whereas new_quota keeps its own id as a
        ''' Key.
        ''' </summary>
        Private entityIdField As System.Guid

        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                ' Being a value type, EntityId is always serialized. An instance whose id was
                ' never assigned looks the same on the wire as one that was deliberately given the
                ' default Guid.
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class UploadFromBase64DataSalesLiteratureItemResponse
        Inherits Response

    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class UploadFromBase64DataAnnotationResponse
        Inherits Response

    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class UploadFromBase64DataActivityMimeAttachmentResponse
        Inherits Response

    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class SetStateNew_QuotaResponse
        Inherits Response

    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class RetrieveLicenseCountResponse
        Inherits Response

        ''' <summary>
        ''' Both counts are Integer value types. A reply that omits either element leaves it at
        ''' zero, so zero cannot be told apart from an absent value.
        ''' </summary>
        Private availableCountField As Integer

        ''' <summary>
        ''' No relation between the two counts is enforced here. Code comparing GrantedLicenseCount
        ''' with AvailableCount should not assume which one is larger.
        ''' </summary>
        Private grantedLicenseCountField As Integer

        '''<remarks/>
        Public Property AvailableCount() As Integer
            Get
                ' Plain read of the deserialized number, with no caching or recalculation. Each
                ' read returns whatever the last reply or setter stored.
                Return Me.availableCountField
            End Get
            Set(ByVal value As Integer)
                Me.availableCountField = value
            End Set
        End Property

        '''<remarks/>
        Public Property GrantedLicenseCount() As Integer
            Get
                Return Me.grantedLicenseCountField
            End Get
            Set(ByVal value As Integer)
                Me.grantedLicenseCountField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class RetrieveDeploymentLicensesResponse
        Inherits Response

        ''' <summary>
        ''' When a reply has no Entities element this stays Nothing rather than holding an empty
        ''' collection, so callers must check for Nothing before iterating.
        ''' </summary>
        Private entitiesField As BusinessEntityCollection

        '''<remarks/>
        Public Property Entities() As BusinessEntityCollection
            Get
                Return Me.entitiesField
            End Get
            Set(ByVal value As BusinessEntityCollection)
                ' Normally filled by deserialization. Setting it by hand only affects this local
                ' object.
                Me.entitiesField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class RetrieveByObjectWFProcessResponse
        Inherits Response

        ''' <summary>
        ''' Same shape as RetrieveDeploymentLicensesResponse. Entities is Nothing when the reply
        ''' omits the element, and callers must test for that before reading items.
        ''' </summary>
        Private entitiesField As BusinessEntityCollection

        '''<remarks/>
        Public Property Entities() As BusinessEntityCollection
            Get
                Return Me.entitiesField
            End Get
            Set(ByVal value As BusinessEntityCollection)
                Me.entitiesField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class RemoveDeploymentLicenseResponse
        Inherits Response

    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class RemoveBinaryDataSalesLiteratureItemResponse
        Inherits Response

    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class RemoveBinaryDataAnnotationResponse
        Inherits Response

    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class RemoveBinaryDataActivityMimeAttachmentResponse
        Inherits Response

    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class MakeUnvailableToOrganizationTemplateResponse
        Inherits Response

    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class ExecuteWFProcessResponse
        Inherits Response

        ''' <summary>
        ''' This Guid is the reply's only member. Because it can never be Nothing, a reply missing
        ''' the element still leaves a readable Guid in this field.
        ''' </summary>
        Private wFProcessInstanceIdField As System.Guid

        '''<remarks/>
        Public Property WFProcessInstanceId() As System.Guid
            Get
                Return Me.wFProcessInstanceIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.wFProcessInstanceIdField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class CreateUoMScheduleResponse
        Inherits Response

        ''' <summary>
        ''' The property is lowercase id, and XML names are case-sensitive. Renaming it to Id would
        ''' change the element name and stop replies from deserializing into it.
        ''' </summary>
        Private idField As System.Guid

        '''<remarks/>
        Public Property id() As System.Guid
            Get
                ' Returns the value read from the reply. Nothing here checks that a schedule was
                ' actually created before the value is read.
                Return Me.idField
            End Get
            Set(ByVal value As System.Guid)
                Me.idField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class AddDeploymentLicensesResponse
        Inherits Response

    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class TargetDeleteNew_Quota
        Inherits TargetDelete

        ''' <summary>
        ''' The only input of the delete target. As with the retrieve target, an unassigned EntityId
        ''' is still sent.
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

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class TargetCreateNew_Quota
        Inherits TargetCreate

        ''' <summary>
        ''' Carries the whole new_quota record to be created. Only the properties set on that record
        ''' reach the XML, because null members are omitted.
        ''' </summary>
        Private new_QuotaField As new_quota

        '''<remarks/>
        Public Property New_Quota() As new_quota
            Get
                ' Returns the same record instance that was assigned, so changes made to it after
                ' assignment and before sending are included in the request.
                Return Me.new_QuotaField
            End Get
            Set(ByVal value As new_quota)
                Me.new_QuotaField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class UploadFromBase64DataSalesLiteratureItemRequest
        Inherits Request

        ''' <summary>
        ''' The four fields together describe one upload. The id says which item receives the file,
        ''' and the other three carry its content and description.
        ''' </summary>
        Private salesLiteratureItemIdField As System.Guid

        ''' <summary>
        ''' Holds the file content already encoded as Base64 text; nothing here encodes or validates
        ''' it. Every 3 input bytes become 4 characters, so a 300-byte file is 400 characters and a
        ''' 301-byte file is 404 with padding.
        ''' </summary>
        Private base64DataField As String

        ''' <summary>
        ''' Sent as given. Nothing checks that FileName agrees with MimeType or that either one is
        ''' non-empty.
        ''' </summary>
        Private fileNameField As String

        Private mimeTypeField As String

        '''<remarks/>
        Public Property SalesLiteratureItemId() As System.Guid
            Get
                Return Me.salesLiteratureItemIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.salesLiteratureItemIdField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Base64Data() As String
            Get
                Return Me.base64DataField
            End Get
            Set(ByVal value As String)
                ' The whole encoded file is held in this one string and serialized inline in the
                ' request body, so memory use grows with file size.
                Me.base64DataField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FileName() As String
            Get
                Return Me.fileNameField
            End Get
            Set(ByVal value As String)
                Me.fileNameField = value
            End Set
        End Property

        '''<remarks/>
        Public Property MimeType() As String
            Get
                Return Me.mimeTypeField
            End Get
            Set(ByVal value As String)
                Me.mimeTypeField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class UploadFromBase64DataAnnotationRequest
        Inherits Request

        ''' <summary>
        ''' Same four-field shape as the sales literature upload. Only the name of the id element
        ''' differs, and that name must match exactly for the service to read it.
        ''' </summary>
        Private annotationIdField As System.Guid

        ''' <summary>
        ''' Also expects text that is already Base64-encoded: a 3-byte input becomes 4 characters,
        ''' and a 10-byte input becomes 16 characters after padding.
        ''' </summary>
        Private base64DataField As String

        Private fileNameField As String

        Private mimeTypeField As String

        '''<remarks/>
        Public Property AnnotationId() As System.Guid
            Get
                Return Me.annotationIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.annotationIdField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Base64Data() As String
            Get
                Return Me.base64DataField
            End Get
            Set(ByVal value As String)
                ' No length limit is applied here. Any size of string is kept and sent.
                Me.base64DataField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FileName() As String
            Get
                Return Me.fileNameField
            End Get
            Set(ByVal value As String)
                Me.fileNameField = value
            End Set
        End Property

        '''<remarks/>
        Public Property MimeType() As String
            Get
                Return Me.mimeTypeField
            End Get
            Set(ByVal value As String)
                Me.mimeTypeField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class UploadFromBase64DataActivityMimeAttachmentRequest
        Inherits Request

        ''' <summary>
        ''' A third upload request with the same layout, targeting an activity MIME attachment by
        ''' its Guid.
        ''' </summary>
        Private activityMimeAttachmentIdField As System.Guid

        Private base64DataField As String

        Private fileNameField As String

        Private mimeTypeField As String

        '''<remarks/>
        Public Property ActivityMimeAttachmentId() As System.Guid
            Get
                Return Me.activityMimeAttachmentIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.activityMimeAttachmentIdField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Base64Data() As String
            Get
                Return Me.base64DataField
            End Get
            Set(ByVal value As String)
                ' Accepts Nothing, which drops the Base64Data element from the request instead of
                ' sending an empty payload.
                Me.base64DataField = value
            End Set
        End Property

        '''<remarks/>
        Public Property FileName() As String
            Get
                Return Me.fileNameField
            End Get
            Set(ByVal value As String)
                Me.fileNameField = value
            End Set
        End Property

        '''<remarks/>
        Public Property MimeType() As String
            Get
                Return Me.mimeTypeField
            End Get
            Set(ByVal value As String)
                Me.mimeTypeField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class SetStateNew_QuotaRequest
        Inherits Request

        ''' <summary>
        ''' The state is the typed New_QuotaState enum, but the status is a bare Integer. The
        ''' compiler checks the state value, while any integer is accepted as the status.
        ''' </summary>
        Private entityIdField As System.Guid

        Private new_QuotaStateField As New_QuotaState

        ''' <summary>
        ''' Whether a given status number fits the chosen state is not checked here. The number is
        ''' sent exactly as stored.
        ''' </summary>
        Private new_QuotaStatusField As Integer

        '''<remarks/>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property

        '''<remarks/>
        Public Property New_QuotaState() As New_QuotaState
            Get
                ' Returns the enum value, which is written as the member's name in the XML. An
                ' integer cast to New_QuotaState that matches no named member cannot be serialized
                ' and raises an error.
                Return Me.new_QuotaStateField
            End Get
            Set(ByVal value As New_QuotaState)
                Me.new_QuotaStateField = value
            End Set
        End Property

        '''<remarks/>
        Public Property New_QuotaStatus() As Integer
            Get
                Return Me.new_QuotaStatusField
            End Get
            Set(ByVal value As Integer)
                Me.new_QuotaStatusField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class RetrieveLicenseCountRequest
        Inherits Request

        ''' <summary>
        ''' The only input of this request. The resulting counts arrive in
        ''' RetrieveLicenseCountResponse.
        ''' </summary>
        Private organizationIdField As System.Guid

        '''<remarks/>
        Public Property OrganizationId() As System.Guid
            Get
                Return Me.organizationIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.organizationIdField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class RetrieveDeploymentLicensesRequest
        Inherits Request

        ''' <summary>
        ''' Identifies the organization whose licenses are listed. It is a value type, so it is
        ''' always sent.
        ''' </summary>
        Private organizationIdField As System.Guid

        ''' <summary>
        ''' Serialized as an XML attribute on the request element rather than as a child element. A
        ''' Boolean is always written, so an untouched instance sends ReturnDynamicEntities="false".
        ''' </summary>
        Private returnDynamicEntitiesField As Boolean

        '''<remarks/>
        Public Property OrganizationId() As System.Guid
            Get
                Return Me.organizationIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.organizationIdField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
                Return Me.returnDynamicEntitiesField
            End Get
            Set(ByVal value As Boolean)
                Me.returnDynamicEntitiesField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class RetrieveByObjectWFProcessRequest
        Inherits Request

        ''' <summary>
        ''' ProcessType is a bare Integer, so any number is accepted and sent as is.
        ''' </summary>
        Private processTypeField As Integer

        Private entityMonikerField As Moniker

        ''' <summary>
        ''' Typed as the base QueryBase so that a derived query object can be assigned.
        ''' XmlSerializer then writes xsi:type naming the concrete class it was given.
        ''' </summary>
        Private queryField As QueryBase

        ''' <summary>
        ''' Like the flag on RetrieveDeploymentLicensesRequest, this becomes an attribute and is
        ''' always written, defaulting to false.
        ''' </summary>
        Private returnDynamicEntitiesField As Boolean

        '''<remarks/>
        Public Property ProcessType() As Integer
            Get
                Return Me.processTypeField
            End Get
            Set(ByVal value As Integer)
                Me.processTypeField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EntityMoniker() As Moniker
            Get
                Return Me.entityMonikerField
            End Get
            Set(ByVal value As Moniker)
                ' Accepts Nothing, which omits the EntityMoniker element from the request
                ' entirely.
                Me.entityMonikerField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Query() As QueryBase
            Get
                Return Me.queryField
            End Get
            Set(ByVal value As QueryBase)
                Me.queryField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ReturnDynamicEntities() As Boolean
            Get
                Return Me.returnDynamicEntitiesField
            End Get
            Set(ByVal value As Boolean)
                Me.returnDynamicEntitiesField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class RemoveDeploymentLicenseRequest
        Inherits Request

        Private organizationIdField As System.Guid

        ''' <summary>
        ''' Holds one key per request, unlike AddDeploymentLicensesRequest, which carries an array.
        ''' Removing several keys takes one request each.
        ''' </summary>
        Private licenseKeyField As String

        '''<remarks/>
        Public Property OrganizationId() As System.Guid
            Get
                Return Me.organizationIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.organizationIdField = value
            End Set
        End Property

        '''<remarks/>
        Public Property LicenseKey() As String
            Get
                Return Me.licenseKeyField
            End Get
            Set(ByVal value As String)
                ' The key text is stored exactly as given, with no trimming or format check before
                ' it is sent.
                Me.licenseKeyField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class RemoveBinaryDataSalesLiteratureItemRequest
        Inherits Request

        ''' <summary>
        ''' The item's Guid is this request's only content. There are no file name or data fields as
        ''' in the matching upload request.
        ''' </summary>
        Private salesLiteratureItemIdField As System.Guid

        '''<remarks/>
        Public Property SalesLiteratureItemId() As System.Guid
            Get
                Return Me.salesLiteratureItemIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.salesLiteratureItemIdField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class RemoveBinaryDataAnnotationRequest
        Inherits Request

        ''' <summary>
        ''' Carries only the annotation's Guid, mirroring the sales literature removal request with
        ''' a different element name.
        ''' </summary>
        Private annotationIdField As System.Guid

        '''<remarks/>
        Public Property AnnotationId() As System.Guid
            Get
                Return Me.annotationIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.annotationIdField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class RemoveBinaryDataActivityMimeAttachmentRequest
        Inherits Request

        ''' <summary>
        ''' The third removal request in this set, again carrying only a Guid under its own element
        ''' name.
        ''' </summary>
        Private activityMimeAttachmentIdField As System.Guid

        '''<remarks/>
        Public Property ActivityMimeAttachmentId() As System.Guid
            Get
                Return Me.activityMimeAttachmentIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.activityMimeAttachmentIdField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class MakeUnvailableToOrganizationTemplateRequest
        Inherits Request

        ''' <summary>
        ''' TemplateId is the only input, and as a value type it is always sent.
        ''' </summary>
        Private templateIdField As System.Guid

        '''<remarks/>
        Public Property TemplateId() As System.Guid
            Get
                Return Me.templateIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.templateIdField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class ExecuteWFProcessRequest
        Inherits Request

        ''' <summary>
        ''' The two inputs are a process Guid and a Moniker. The resulting instance Guid comes back
        ''' in ExecuteWFProcessResponse.
        ''' </summary>
        Private processIdField As System.Guid

        Private entityMonikerField As Moniker

        '''<remarks/>
        Public Property ProcessId() As System.Guid
            Get
                Return Me.processIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.processIdField = value
            End Set
        End Property

        '''<remarks/>
        Public Property EntityMoniker() As Moniker
            Get
                Return Me.entityMonikerField
            End Get
            Set(ByVal value As Moniker)
                ' Nothing here checks that a moniker was set before sending. A Nothing moniker is
                ' simply left out of the request.
                Me.entityMonikerField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class CreateUoMScheduleRequest
        Inherits Request

        ''' <summary>
        ''' The base unit's name is plain text sent alongside the schedule entity. Nothing here
        ''' checks that it is non-empty.
        ''' </summary>
        Private baseUoMNameField As String

        ''' <summary>
        ''' Typed as the general BusinessEntity, so the compiler accepts any entity subclass. The
        ''' concrete class is identified in the XML through xsi:type.
        ''' </summary>
        Private uoMScheduleField As BusinessEntity

        '''<remarks/>
        Public Property BaseUoMName() As String
            Get
                Return Me.baseUoMNameField
            End Get
            Set(ByVal value As String)
                Me.baseUoMNameField = value
            End Set
        End Property

        '''<remarks/>
        Public Property UoMSchedule() As BusinessEntity
            Get
                Return Me.uoMScheduleField
            End Get
            Set(ByVal value As BusinessEntity)
                Me.uoMScheduleField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
    Partial Public Class AddDeploymentLicensesRequest
        Inherits Request

        Private organizationIdField As System.Guid

        ''' <summary>
        ''' With no XmlArray attributes, the array becomes a LicenseKeys wrapper holding one string
        ''' element per key. Nothing omits the wrapper, an empty array sends an empty wrapper, and
        ''' duplicate keys are sent as they are.
        ''' </summary>
        Private licenseKeysField() As String

        '''<remarks/>
        Public Property OrganizationId() As System.Guid
            Get
                Return Me.organizationIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.organizationIdField = value
            End Set
        End Property

        '''<remarks/>
        Public Property LicenseKeys() As String()
            Get
                ' Returns the stored array itself, so changes a caller makes to its elements alter
                ' what this request will send.
                Return Me.licenseKeysField
            End Get
            Set(ByVal value As String())
                Me.licenseKeysField = value
            End Set
        End Property
    End Class

End Namespace

Namespace QueueManager.Helper.CRMMeta

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/Metadata")>  _
    Partial Public Class Metadata

        ''' <summary>
        ''' This class lives in its own namespace and uses the metadata XML namespace. Entities uses
        ''' XmlArrayItem, so each EntityMetadata is written as an Entity child inside an Entities
        ''' wrapper. IsNullable false means items are never written with xsi:nil.
        ''' </summary>
        Private entitiesField() As EntityMetadata

        ''' <summary>
        ''' The timestamp is kept as raw text and never parsed here. Any comparison between two
        ''' timestamps is a string comparison unless a caller converts them first.
        ''' </summary>
        Private timestampField As String

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("Entity", IsNullable:=false)>  _
        Public Property Entities() As EntityMetadata()
            Get
                Return Me.entitiesField
            End Get
            Set(ByVal value As EntityMetadata())
                ' Replaces the whole array reference. Items are not copied or checked, so an array
                ' containing Nothing entries is stored as given.
                Me.entitiesField = value
            End Set
        End Property

        '''<remarks/>
        Public Property Timestamp() As String
            Get
                Return Me.timestampField
            End Get
            Set(ByVal value As String)
                ' Stored as given. No format check or parsing happens here, so any string is
                ' accepted and written back out on serialization.
                Me.timestampField = value
            End Set
        End Property
    End Class

End Namespace
