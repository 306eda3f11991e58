' Defines request messages that callers fill in and pass to the web service whose schema namespace
' every XmlTypeAttribute here names. Each class inherits Request, so any of them can go wherever a
' Request is expected, and XmlSerializer writes its element types in that shared namespace. No
' class holds logic, validation or shared state: each property reads and writes one private
' backing field directly, so what is sent is exactly what the caller stored. A caller creates an
' instance, sets the members the operation needs, and hands it on. Unset reference members stay
' Nothing, and unset value members keep their type defaults.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace QueueManager.Helper.CRM

    ''' <summary>
    ''' Carries a state change for a record named by a Moniker, where the typed SetState requests
    ''' below use a Guid and a typed state. Here the state is a free String, so nothing at compile
    ''' time keeps it within the values the service accepts. The shared attribute list makes the
    ''' debugger step over the trivial accessors and makes designers open the class as code. It also
    ''' lets runtime serializers copy the private fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateDynamicEntityRequest
        Inherits Request

        ''' <summary>
        ''' Moniker reference that stays Nothing until set. XmlSerializer leaves a Nothing member
        ''' out of the message rather than writing an empty element, so a forgotten Entity produces
        ''' a request with no target at all.
        ''' </summary>
        Private entityField As Moniker

        ''' <summary>
        ''' State name as text. It is not trimmed, case-folded or checked for emptiness, so whatever
        ''' string is stored is what gets sent.
        ''' </summary>
        Private stateField As String

        ''' <summary>
        ''' Status paired with State. As an Integer it defaults to 0, and with no Specified
        ''' companion member it is written even when never assigned, so a caller who skips it still
        ''' sends a status.
        ''' </summary>
        Private statusField As Integer

        ''' <summary>
        ''' XmlSerializer writes child elements in member order. Reordering these properties can
        ''' therefore change the element order in the message, which a schema sequence may reject.
        ''' </summary>
        Public Property Entity() As Moniker
            Get
                Return Me.entityField
            End Get
            Set(ByVal value As Moniker)
                Me.entityField = value
            End Set
        End Property

        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set(ByVal value As String)
                Me.stateField = value
            End Set
        End Property

        Public Property Status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As Integer)
                Me.statusField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Follows the typed SetState pattern: a Guid picks the record, a DiscountTypeState picks the
    ''' state, and an Integer picks the status within that state. Nothing here checks that the
    ''' status belongs to the chosen state, so mismatches only surface when the service handles the
    ''' request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SetStateDiscountTypeRequest
        Inherits Request

        ''' <summary>
        ''' Guid is a value type, so this member appears in every serialized message. An id that was
        ''' never assigned is still sent rather than left out.
        ''' </summary>
        Private entityIdField As System.Guid

        Private discountTypeStateField As DiscountTypeState

        Private discountTypeStatusField As Integer

        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property

        ''' <summary>
        ''' The property and its type share a name. In the As clauses the name still resolves to the
        ''' type, which is why the declaration compiles.
        ''' </summary>
        Public Property DiscountTypeState() As DiscountTypeState
            Get
                Return Me.discountTypeStateField
            End Get
            Set(ByVal value As DiscountTypeState)
                Me.discountTypeStateField = value
            End Set
        End Property

        ''' <summary>
        ''' Plain Integer with no range check; any value, negative included, is passed through
        ''' unchanged.
        ''' </summary>
        Public Property DiscountTypeStatus() As Integer
            Get
                Return Me.discountTypeStatusField
            End Get
            Set(ByVal value As Integer)
                Me.discountTypeStatusField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Contract form of the same pattern. A contract's state change travels only through these
    ''' three members, each written as its own element in member order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SetStateContractRequest
        Inherits Request

        Private entityIdField As System.Guid

        Private contractStateField As ContractState

        ''' <summary>
        ''' Stays 0 unless set. Because it is a plain Integer, the serializer cannot tell a
        ''' deliberate 0 from a value the caller never set.
        ''' </summary>
        Private contractStatusField As Integer

        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property

        Public Property ContractState() As ContractState
            Get
                Return Me.contractStateField
            End Get
            Set(ByVal value As ContractState)
                Me.contractStateField = value
            End Set
        End Property

        Public Property ContractStatus() As Integer
            Get
                Return Me.contractStatusField
            End Get
            Set(ByVal value As Integer)
                Me.contractStatusField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Contract detail form of the pattern, with the same three-part shape of id, typed state and
    ''' integer status. It has the same lack of cross-checks between state and status.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SetStateContractDetailRequest
        Inherits Request

        Private entityIdField As System.Guid

        Private contractDetailStateField As ContractDetailState

        ''' <summary>
        ''' Independent of ContractDetailState. Changing the state without updating this value sends
        ''' the old status with the new state.
        ''' </summary>
        Private contractDetailStatusField As Integer

        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property

        Public Property ContractDetailState() As ContractDetailState
            Get
                Return Me.contractDetailStateField
            End Get
            Set(ByVal value As ContractDetailState)
                Me.contractDetailStateField = value
            End Set
        End Property

        Public Property ContractDetailStatus() As Integer
            Get
                Return Me.contractDetailStatusField
            End Get
            Set(ByVal value As Integer)
                Me.contractDetailStatusField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Contact form of the SetState pattern. Only EntityId identifies the record, so pointing the
    ''' request at another contact means changing that one Guid.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SetStateContactRequest
        Inherits Request

        Private entityIdField As System.Guid

        Private contactStateField As ContactState

        ''' <summary>
        ''' Defaults to 0 and is always serialized, like every Integer status in these requests.
        ''' </summary>
        Private contactStatusField As Integer

        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property

        Public Property ContactState() As ContactState
            Get
                Return Me.contactStateField
            End Get
            Set(ByVal value As ContactState)
                Me.contactStateField = value
            End Set
        End Property

        Public Property ContactStatus() As Integer
            Get
                Return Me.contactStatusField
            End Get
            Set(ByVal value As Integer)
                Me.contactStatusField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Campaign response form of the pattern. The members mirror the other typed SetState requests,
    ''' so code that builds one of them can be adapted by swapping the state type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SetStateCampaignResponseRequest
        Inherits Request

        Private entityIdField As System.Guid

        Private campaignResponseStateField As CampaignResponseState

        Private campaignResponseStatusField As Integer

        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property

        Public Property CampaignResponseState() As CampaignResponseState
            Get
                Return Me.campaignResponseStateField
            End Get
            Set(ByVal value As CampaignResponseState)
                Me.campaignResponseStateField = value
            End Set
        End Property

        Public Property CampaignResponseStatus() As Integer
            Get
                Return Me.campaignResponseStatusField
            End Get
            Set(ByVal value As Integer)
                Me.campaignResponseStatusField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Campaign form of the pattern: one Guid, one typed state and one Integer status, with no
    ''' validation in the class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SetStateCampaignRequest
        Inherits Request

        Private entityIdField As System.Guid

        ''' <summary>
        ''' Typed state, so only values of CampaignState can be assigned from code. The paired
        ''' status has no such typing.
        ''' </summary>
        Private campaignStateField As CampaignState

        Private campaignStatusField As Integer

        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property

        Public Property CampaignState() As CampaignState
            Get
                Return Me.campaignStateField
            End Get
            Set(ByVal value As CampaignState)
                Me.campaignStateField = value
            End Set
        End Property

        Public Property CampaignStatus() As Integer
            Get
                Return Me.campaignStatusField
            End Get
            Set(ByVal value As Integer)
                Me.campaignStatusField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Campaign activity form of the pattern. Its state type differs from the campaign request
    ''' above, so the two cannot share a state value without conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SetStateCampaignActivityRequest
        Inherits Request

        Private entityIdField As System.Guid

        Private campaignActivityStateField As CampaignActivityState

        Private campaignActivityStatusField As Integer

        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property

        Public Property CampaignActivityState() As CampaignActivityState
            Get
                Return Me.campaignActivityStateField
            End Get
            Set(ByVal value As CampaignActivityState)
                Me.campaignActivityStateField = value
            End Set
        End Property

        Public Property CampaignActivityStatus() As Integer
            Get
                Return Me.campaignActivityStatusField
            End Get
            Set(ByVal value As Integer)
                Me.campaignActivityStatusField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Business unit form of the pattern. The id, state and status are all stored and sent
    ''' independently.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SetStateBusinessUnitRequest
        Inherits Request

        Private entityIdField As System.Guid

        Private businessUnitStateField As BusinessUnitState

        Private businessUnitStatusField As Integer

        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property

        Public Property BusinessUnitState() As BusinessUnitState
            Get
                Return Me.businessUnitStateField
            End Get
            Set(ByVal value As BusinessUnitState)
                Me.businessUnitStateField = value
            End Set
        End Property

        Public Property BusinessUnitStatus() As Integer
            Get
                Return Me.businessUnitStatusField
            End Get
            Set(ByVal value As Integer)
                Me.businessUnitStatusField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Appointment form of the pattern. Nothing limits which AppointmentState and status pairs can
    ''' be sent together.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SetStateAppointmentRequest
        Inherits Request

        Private entityIdField As System.Guid

        Private appointmentStateField As AppointmentState

        Private appointmentStatusField As Integer

        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property

        Public Property AppointmentState() As AppointmentState
            Get
                Return Me.appointmentStateField
            End Get
            Set(ByVal value As AppointmentState)
                Me.appointmentStateField = value
            End Set
        End Property

        Public Property AppointmentStatus() As Integer
            Get
                Return Me.appointmentStatusField
            End Get
            Set(ByVal value As Integer)
                Me.appointmentStatusField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Account form of the pattern, the last typed SetState request here. The same rules apply:
    ''' always-written Guid and Integer, a typed state, and no cross-checks.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SetStateAccountRequest
        Inherits Request

        Private entityIdField As System.Guid

        Private accountStateField As AccountState

        Private accountStatusField As Integer

        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.entityIdField = value
            End Set
        End Property

        Public Property AccountState() As AccountState
            Get
                Return Me.accountStateField
            End Get
            Set(ByVal value As AccountState)
                Me.accountStateField = value
            End Set
        End Property

        Public Property AccountStatus() As Integer
            Get
                Return Me.accountStatusField
            End Get
            Set(ByVal value As Integer)
                Me.accountStatusField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Relates one report, chosen by ReportId, to three separate lists of integer codes. The arrays
    ''' are independent, and nothing requires them to be the same length or non-empty.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SetReportRelatedRequest
        Inherits Request

        Private reportIdField As System.Guid

        ''' <summary>
        ''' Arrays default to Nothing. A Nothing array is omitted from the XML, while an empty array
        ''' is written as an empty element, so the two cases reach the service differently.
        ''' </summary>
        Private entitiesField() As Integer

        Private categoriesField() As Integer

        Private visibilityField() As Integer

        Public Property ReportId() As System.Guid
            Get
                Return Me.reportIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.reportIdField = value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the stored array itself, not a copy. Changing its items after
        ''' assignment changes what this request will send.
        ''' </summary>
        Public Property Entities() As Integer()
            Get
                Return Me.entitiesField
            End Get
            Set(ByVal value As Integer())
                Me.entitiesField = value
            End Set
        End Property

        Public Property Categories() As Integer()
            Get
                Return Me.categoriesField
            End Get
            Set(ByVal value As Integer())
                Me.categoriesField = value
            End Set
        End Property

        Public Property Visibility() As Integer()
            Get
                Return Me.visibilityField
            End Get
            Set(ByVal value As Integer())
                Me.visibilityField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Wraps a single TargetRelated, so everything the operation needs travels inside that object.
    ''' With Target left as Nothing, the request serializes with no target element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SetRelatedRequest
        Inherits Request

        Private targetField As TargetRelated

        Public Property Target() As TargetRelated
            Get
                Return Me.targetField
            End Get
            Set(ByVal value As TargetRelated)
                Me.targetField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Names the team to move and the business it moves under, both by Guid. Both are always
    ''' serialized, so there is no way to send one without the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SetParentTeamRequest
        Inherits Request

        Private teamIdField As System.Guid

        Private businessIdField As System.Guid

        Public Property TeamId() As System.Guid
            Get
                Return Me.teamIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.teamIdField = value
            End Set
        End Property

        Public Property BusinessId() As System.Guid
            Get
                Return Me.businessIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.businessIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Moves a user under a new parent user by Guid, together with a flag about child users.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SetParentSystemUserRequest
        Inherits Request

        Private userIdField As System.Guid

        Private parentIdField As System.Guid

        ''' <summary>
        ''' A Boolean defaults to False and, with no Specified companion, is always written. Leaving
        ''' it unset therefore sends an explicit False rather than omitting the choice.
        ''' </summary>
        Private keepChildUsersField As Boolean

        Public Property UserId() As System.Guid
            Get
                Return Me.userIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.userIdField = value
            End Set
        End Property

        Public Property ParentId() As System.Guid
            Get
                Return Me.parentIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.parentIdField = value
            End Set
        End Property

        Public Property KeepChildUsers() As Boolean
            Get
                Return Me.keepChildUsersField
            End Get
            Set(ByVal value As Boolean)
                Me.keepChildUsersField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Carries two Guids, the unit and its new parent. The class neither stops them from being
    ''' equal nor checks that either record exists.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SetParentBusinessUnitRequest
        Inherits Request

        Private businessUnitIdField As System.Guid

        Private parentIdField As System.Guid

        Public Property BusinessUnitId() As System.Guid
            Get
                Return Me.businessUnitIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.businessUnitIdField = value
            End Set
        End Property

        Public Property ParentId() As System.Guid
            Get
                Return Me.parentIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.parentIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Sets localized labels for one attribute of one record: EntityMoniker picks the record,
    ''' AttributeName picks the attribute, and Labels carries the texts. The three members are
    ''' independent and have no cross-checks.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SetLocLabelsRequest
        Inherits Request

        Private entityMonikerField As Moniker

        ''' <summary>
        ''' Attribute name passed as raw text. A Nothing value is omitted from the XML, while an
        ''' empty string is written as an empty element.
        ''' </summary>
        Private attributeNameField As String

        ''' <summary>
        ''' Array of LocLabel held by reference. A Nothing array is omitted, but an empty one is
        ''' still written, and later changes to the array's items show up in the sent request.
        ''' </summary>
        Private labelsField() As LocLabel

        Public Property EntityMoniker() As Moniker
            Get
                Return Me.entityMonikerField
            End Get
            Set(ByVal value As Moniker)
                Me.entityMonikerField = value
            End Set
        End Property

        Public Property AttributeName() As String
            Get
                Return Me.attributeNameField
            End Get
            Set(ByVal value As String)
                Me.attributeNameField = value
            End Set
        End Property

        Public Property Labels() As LocLabel()
            Get
                Return Me.labelsField
            End Get
            Set(ByVal value As LocLabel())
                Me.labelsField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Moves a user to another business by Guid. ReassignPrincipal is a separate reference member
    ''' that is left out of the XML when it is Nothing, while both Guids are always written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SetBusinessSystemUserRequest
        Inherits Request

        Private userIdField As System.Guid

        Private businessIdField As System.Guid

        Private reassignPrincipalField As SecurityPrincipal

        Public Property UserId() As System.Guid
            Get
                Return Me.userIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.userIdField = value
            End Set
        End Property

        Public Property BusinessId() As System.Guid
            Get
                Return Me.businessIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.businessIdField = value
            End Set
        End Property

        Public Property ReassignPrincipal() As SecurityPrincipal
            Get
                Return Me.reassignPrincipalField
            End Get
            Set(ByVal value As SecurityPrincipal)
                Me.reassignPrincipalField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Pairs an equipment id with a business unit id. Both are Guids and always serialized, with no
    ''' check that they refer to existing records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SetBusinessEquipmentRequest
        Inherits Request

        Private equipmentIdField As System.Guid

        Private businessUnitIdField As System.Guid

        Public Property EquipmentId() As System.Guid
            Get
                Return Me.equipmentIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.equipmentIdField = value
            End Set
        End Property

        Public Property BusinessUnitId() As System.Guid
            Get
                Return Me.businessUnitIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.businessUnitIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Recipients are given as one type string plus an array of Guids, and the regarding record as
    ''' a type string plus one Guid. Each pair only makes sense together, yet the class stores the
    ''' parts separately. For example, setting RecipientType while RecipientIds stays Nothing sends
    ''' the type element with no ids element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SendTemplateRequest
        Inherits Request

        Private templateIdField As System.Guid

        Private senderField As Moniker

        Private recipientTypeField As String

        ''' <summary>
        ''' Array stored by reference. Duplicate Guids are not removed, so the same id listed twice
        ''' is sent twice.
        ''' </summary>
        Private recipientIdsField() As System.Guid

        Private regardingTypeField As String

        ''' <summary>
        ''' Always written as a Guid, even when RegardingType is Nothing and its element is omitted.
        ''' The pair can therefore reach the service half-filled.
        ''' </summary>
        Private regardingIdField As System.Guid

        Public Property TemplateId() As System.Guid
            Get
                Return Me.templateIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.templateIdField = value
            End Set
        End Property

        Public Property Sender() As Moniker
            Get
                Return Me.senderField
            End Get
            Set(ByVal value As Moniker)
                Me.senderField = value
            End Set
        End Property

        Public Property RecipientType() As String
            Get
                Return Me.recipientTypeField
            End Get
            Set(ByVal value As String)
                Me.recipientTypeField = value
            End Set
        End Property

        Public Property RecipientIds() As System.Guid()
            Get
                Return Me.recipientIdsField
            End Get
            Set(ByVal value As System.Guid())
                Me.recipientIdsField = value
            End Set
        End Property

        Public Property RegardingType() As String
            Get
                Return Me.regardingTypeField
            End Get
            Set(ByVal value As String)
                Me.regardingTypeField = value
            End Set
        End Property

        Public Property RegardingId() As System.Guid
            Get
                Return Me.regardingIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.regardingIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Identifies a fax by Guid, with a Boolean flag that is always serialized. An unset IssueSend
    ''' goes out as False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SendFaxRequest
        Inherits Request

        Private faxIdField As System.Guid

        Private issueSendField As Boolean

        Public Property FaxId() As System.Guid
            Get
                Return Me.faxIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.faxIdField = value
            End Set
        End Property

        Public Property IssueSend() As Boolean
            Get
                Return Me.issueSendField
            End Get
            Set(ByVal value As Boolean)
                Me.issueSendField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Same id-plus-flag shape as the fax request, plus a TrackingToken string. The token is
    ''' omitted when Nothing and written as given otherwise, with no format check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SendEmailRequest
        Inherits Request

        Private emailIdField As System.Guid

        Private issueSendField As Boolean

        Private trackingTokenField As String

        Public Property EmailId() As System.Guid
            Get
                Return Me.emailIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.emailIdField = value
            End Set
        End Property

        Public Property IssueSend() As Boolean
            Get
                Return Me.issueSendField
            End Get
            Set(ByVal value As Boolean)
                Me.issueSendField = value
            End Set
        End Property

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
    ''' Combines a template id, a regarding type and id pair, and a TargetSendFromTemplate object.
    ''' Only the Target reference and RegardingType can be left out of the XML; both Guids are
    ''' always written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SendEmailFromTemplateRequest
        Inherits Request

        Private templateIdField As System.Guid

        Private regardingTypeField As String

        Private regardingIdField As System.Guid

        Private targetField As TargetSendFromTemplate

        Public Property TemplateId() As System.Guid
            Get
                Return Me.templateIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.templateIdField = value
            End Set
        End Property

        Public Property RegardingType() As String
            Get
                Return Me.regardingTypeField
            End Get
            Set(ByVal value As String)
                Me.regardingTypeField = value
            End Set
        End Property

        Public Property RegardingId() As System.Guid
            Get
                Return Me.regardingIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.regardingIdField = value
            End Set
        End Property

        Public Property Target() As TargetSendFromTemplate
            Get
                Return Me.targetField
            End Get
            Set(ByVal value As TargetSendFromTemplate)
                Me.targetField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Bulk-mail form that adds a Query alongside the sender, template and regarding members. The
    ''' query decides the recipients, so leaving it Nothing omits that element entirely.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SendBulkMailRequest
        Inherits Request

        Private senderField As Moniker

        Private templateIdField As System.Guid

        Private regardingTypeField As String

        Private regardingIdField As System.Guid

        ''' <summary>
        ''' Typed as QueryBase, so any derived query object can be assigned. XmlSerializer writes a
        ''' derived instance only when it knows that derived type, and marks it with an xsi:type
        ''' attribute.
        ''' </summary>
        Private queryField As QueryBase

        Public Property Sender() As Moniker
            Get
                Return Me.senderField
            End Get
            Set(ByVal value As Moniker)
                Me.senderField = value
            End Set
        End Property

        Public Property TemplateId() As System.Guid
            Get
                Return Me.templateIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.templateIdField = value
            End Set
        End Property

        Public Property RegardingType() As String
            Get
                Return Me.regardingTypeField
            End Get
            Set(ByVal value As String)
                Me.regardingTypeField = value
            End Set
        End Property

        Public Property RegardingId() As System.Guid
            Get
                Return Me.regardingIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.regardingIdField = value
            End Set
        End Property

        Public Property Query() As QueryBase
            Get
                Return Me.queryField
            End Get
            Set(ByVal value As QueryBase)
                Me.queryField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds one AppointmentRequest and nothing else. Every search parameter travels inside that
    ''' object, and a Nothing value sends an empty search request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SearchRequest
        Inherits Request

        Private appointmentRequestField As AppointmentRequest

        Public Property AppointmentRequest() As AppointmentRequest
            Get
                Return Me.appointmentRequestField
            End Get
            Set(ByVal value As AppointmentRequest)
                Me.appointmentRequestField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Knowledge base search by title. It has the same four members as the keyword and body
    ''' searches below, so the only difference among the three is the class, and with it the XML
    ''' type name the service receives.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SearchByTitleKbArticleRequest
        Inherits Request

        Private searchTextField As String

        Private subjectIdField As System.Guid

        ''' <summary>
        ''' ColumnSetBase reference, so a derived column set can be assigned. The rule for derived
        ''' types noted on Query applies here too.
        ''' </summary>
        Private columnSetField As ColumnSetBase

        Private returnDynamicEntitiesField As Boolean

        Public Property SearchText() As String
            Get
                Return Me.searchTextField
            End Get
            Set(ByVal value As String)
                Me.searchTextField = value
            End Set
        End Property

        Public Property SubjectId() As System.Guid
            Get
                Return Me.subjectIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.subjectIdField = value
            End Set
        End Property

        Public Property ColumnSet() As ColumnSetBase
            Get
                Return Me.columnSetField
            End Get
            Set(ByVal value As ColumnSetBase)
                Me.columnSetField = value
            End Set
        End Property

        ''' <summary>
        ''' XmlAttributeAttribute makes this flag an attribute on the request element rather than a
        ''' child element. A Boolean attribute is always written, so False goes out as an explicit
        ''' value.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property ReturnDynamicEntities() As Boolean
            Get
                Return Me.returnDynamicEntitiesField
            End Get
            Set(ByVal value As Boolean)
                Me.returnDynamicEntitiesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Keyword variant of the knowledge base search. Its members match the title search one for
    ''' one, so switching search mode means creating this class instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SearchByKeywordsKbArticleRequest
        Inherits Request

        Private searchTextField As String

        Private subjectIdField As System.Guid

        Private columnSetField As ColumnSetBase

        ''' <summary>
        ''' Sent as an attribute like its counterpart in the title search, for the same reason given
        ''' there.
        ''' </summary>
        Private returnDynamicEntitiesField As Boolean

        Public Property SearchText() As String
            Get
                Return Me.searchTextField
            End Get
            Set(ByVal value As String)
                Me.searchTextField = value
            End Set
        End Property

        Public Property SubjectId() As System.Guid
            Get
                Return Me.subjectIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.subjectIdField = value
            End Set
        End Property

        Public Property ColumnSet() As ColumnSetBase
            Get
                Return Me.columnSetField
            End Get
            Set(ByVal value As ColumnSetBase)
                Me.columnSetField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property ReturnDynamicEntities() As Boolean
            Get
                Return Me.returnDynamicEntitiesField
            End Get
            Set(ByVal value As Boolean)
                Me.returnDynamicEntitiesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Body-text variant of the knowledge base search, with the same members and serialization
    ''' behaviour as the other two.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class SearchByBodyKbArticleRequest
        Inherits Request

        ''' <summary>
        ''' Passed through as given, with no trimming or length check. A Nothing value omits the
        ''' element, and an empty string sends an empty one.
        ''' </summary>
        Private searchTextField As String

        Private subjectIdField As System.Guid

        Private columnSetField As ColumnSetBase

        Private returnDynamicEntitiesField As Boolean

        Public Property SearchText() As String
            Get
                Return Me.searchTextField
            End Get
            Set(ByVal value As String)
                Me.searchTextField = value
            End Set
        End Property

        Public Property SubjectId() As System.Guid
            Get
                Return Me.subjectIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.subjectIdField = value
            End Set
        End Property

        Public Property ColumnSet() As ColumnSetBase
            Get
                Return Me.columnSetField
            End Get
            Set(ByVal value As ColumnSetBase)
                Me.columnSetField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property ReturnDynamicEntities() As Boolean
            Get
                Return Me.returnDynamicEntitiesField
            End Get
            Set(ByVal value As Boolean)
                Me.returnDynamicEntitiesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Routes a queued item: Target holds the item, SourceQueueId names the queue it comes from,
    ''' RouteType picks the kind of routing, and EndpointId names a destination.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class RouteRequest
        Inherits Request

        Private targetField As TargetQueued

        Private sourceQueueIdField As System.Guid

        Private routeTypeField As RouteType

        ''' <summary>
        ''' Always written whatever RouteType is chosen, since the class does not tie the two
        ''' members together.
        ''' </summary>
        Private endpointIdField As System.Guid

        Public Property Target() As TargetQueued
            Get
                Return Me.targetField
            End Get
            Set(ByVal value As TargetQueued)
                Me.targetField = value
            End Set
        End Property

        Public Property SourceQueueId() As System.Guid
            Get
                Return Me.sourceQueueIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.sourceQueueIdField = value
            End Set
        End Property

        Public Property RouteType() As RouteType
            Get
                Return Me.routeTypeField
            End Get
            Set(ByVal value As RouteType)
                Me.routeTypeField = value
            End Set
        End Property

        Public Property EndpointId() As System.Guid
            Get
                Return Me.endpointIdField
            End Get
            Set(ByVal value As System.Guid)
                Me.endpointIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Asks for a rollup of a TargetRollup using a RollupType. ReturnDynamicEntities is sent as an
    ''' attribute, as in the knowledge base searches.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class RollupRequest
        Inherits Request

        Private targetField As TargetRollup

        ''' <summary>
        ''' Typed value with no default override, so an unset RollupType sends the type's default
        ''' value.
        ''' </summary>
        Private rollupTypeField As RollupType

        Private returnDynamicEntitiesField As Boolean

        Public Property Target() As TargetRollup
            Get
                Return Me.targetField
            End Get
            Set(ByVal value As TargetRollup)
                Me.targetField = value
            End Set
        End Property

        Public Property RollupType() As RollupType
            Get
                Return Me.rollupTypeField
            End Get
            Set(ByVal value As RollupType)
                Me.rollupTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property ReturnDynamicEntities() As Boolean
            Get
                Return Me.returnDynamicEntitiesField
            End Get
            Set(ByVal value As Boolean)
                Me.returnDynamicEntitiesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Removes access from a SecurityPrincipal on a TargetOwned object. Both members are references
    ''' and are omitted from the XML when left as Nothing, so a request missing either one still
    ''' serializes without error.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
    System.SerializableAttribute(), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
Public Class RevokeAccessRequest
        Inherits Request

        Private targetField As TargetOwned

        Private revokeeField As SecurityPrincipal

        Public Property Target() As TargetOwned
            Get
                Return Me.targetField
            End Get
            Set(ByVal value As TargetOwned)
                Me.targetField = value
            End Set
        End Property

        Public Property Revokee() As SecurityPrincipal
            Get
                Return Me.revokeeField
            End Get
            Set(ByVal value As SecurityPrincipal)
                Me.revokeeField = value
            End Set
        End Property
    End Class

End Namespace
