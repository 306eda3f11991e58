' Defines request payloads that each carry one state change for one record of a named kind, plus
' one payload that reports the counts of a bulk operation. Each type inherits Request and adds
' only private fields behind plain read/write properties, with a constructor that does nothing but
' chain to Request. A caller creates an instance, sets the record's Guid, a state value of the
' type named for that record kind and an Integer status, and can then pass it wherever a Request
' is expected. The XmlType attribute on every class puts all of them in one shared XML namespace
' for XmlSerializer. No property validates, converts or links its value to another, so matching a
' status number to a state is left to the caller.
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
    ''' Carries the outcome counts of one bulk operation rather than a state change, so it alone has
    ''' no EntityId and no state value, only a Guid and two Integer tallies. The attributes put it
    ''' in the shared XML namespace for XmlSerializer and mark it for runtime serialization. They
    ''' also make the debugger step over its members and make the designer tools open it as code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class StatusUpdateBulkOperationRequest
        Inherits Request
        
        ''' <summary>
        ''' Guid is a value type, so this field is never Nothing. Until it is set it holds
        ''' Guid.Empty, and assigning Nothing through the property also stores Guid.Empty.
        ''' </summary>
        Private bulkOperationIdField As System.Guid
        
        ''' <summary>
        ''' Integer tally with no range check anywhere in the type, so a negative value such as -1
        ''' is stored and returned as given.
        ''' </summary>
        Private failureCountField As Integer
        
        ''' <summary>
        ''' Kept apart from failureCountField with nothing linking the two. Setting SuccessCount to
        ''' 3 and FailureCount to 2 keeps 3 and 2, and no total of 5 is computed or checked in this
        ''' type.
        ''' </summary>
        Private successCountField As Integer
        
        ''' <summary>
        ''' XmlSerializer needs a public parameterless constructor to rebuild the object when
        ''' reading XML. This one only runs Request's constructor, and the attribute keeps the
        ''' debugger from treating it as user code.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Plain pass-through. XmlSerializer works through public read/write properties like this
        ''' one, so the property name becomes the element name, and renaming it changes the XML
        ''' written and expected.
        ''' </summary>
        Public Property BulkOperationId() As System.Guid
            Get
                Return Me.bulkOperationIdField
            End Get
            Set
                Me.bulkOperationIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' For a caller compiled with Option Strict Off, a Long converts implicitly on assignment.
        ''' 7L stores 7, while 3000000000L exceeds Integer.MaxValue and throws OverflowException
        ''' before the setter runs.
        ''' </summary>
        Public Property FailureCount() As Integer
            Get
                Return Me.failureCountField
            End Get
            Set
                Me.failureCountField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same pass-through as FailureCount. A Double assigned by an Option Strict Off caller is
        ''' rounded to even, so 2.5 stores 2 and 3.5 stores 4.
        ''' </summary>
        Public Property SuccessCount() As Integer
            Get
                Return Me.successCountField
            End Get
            Set
                Me.successCountField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request that moves one workflow record to a new state. EntityId picks the record,
    ''' WorkflowState gives the target state and WorkflowStatus a numeric status, and nothing here
    ''' ties the status number to the chosen state.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateWorkflowRequest
        Inherits Request
        
        ''' <summary>
        ''' Identifies the target record. Runtime serialization stores private fields by field name,
        ''' so renaming this field breaks reading data saved under the old name.
        ''' </summary>
        Private entityIdField As System.Guid
        
        ''' <summary>
        ''' Uses a type specific to workflow records, while the status beside it accepts any
        ''' Integer, so only the state is tied to this record kind by its declared type.
        ''' </summary>
        Private workflowStateField As WorkflowState
        
        Private workflowStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property WorkflowState() As WorkflowState
            Get
                Return Me.workflowStateField
            End Get
            Set
                Me.workflowStateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any Int32 passes through unchanged, including 0. An unset status also holds 0, so this
        ''' object cannot tell an unset status from an explicit 0.
        ''' </summary>
        Public Property WorkflowStatus() As Integer
            Get
                Return Me.workflowStatusField
            End Get
            Set
                Me.workflowStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same layout as the other state-change requests, aimed at a WFProcessInstance record. The
    ''' three properties are independent, so they may be set in any order, and reading one never
    ''' changes another.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateWFProcessInstanceRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        ''' <summary>
        ''' Kept apart from the status field; setting either one through its property never touches
        ''' the other.
        ''' </summary>
        Private wFProcessInstanceStateField As WFProcessInstanceState
        
        Private wFProcessInstanceStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property WFProcessInstanceState() As WFProcessInstanceState
            Get
                Return Me.wFProcessInstanceStateField
            End Get
            Set
                Me.wFProcessInstanceStateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as given with no range or membership check, so a value such as -5 is kept and
        ''' returned as -5.
        ''' </summary>
        Public Property WFProcessInstanceStatus() As Integer
            Get
                Return Me.wFProcessInstanceStatusField
            End Get
            Set
                Me.wFProcessInstanceStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries a state change for a user query record. XmlSerializer writes each public property as
    ''' a child element named after it, under the namespace in the XmlType attribute, so renaming
    ''' UserQueryState or UserQueryStatus changes the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateUserQueryRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        Private userQueryStateField As UserQueryState
        
        Private userQueryStatusField As Integer
        
        ''' <summary>
        ''' DebuggerNonUserCode here and DebuggerStepThrough on the class keep the debugger from
        ''' stopping in this constructor by default. MyBase.New runs Request's parameterless
        ''' constructor first, so Request must offer one that is accessible.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property UserQueryState() As UserQueryState
            Get
                Return Me.userQueryStateField
            End Get
            Set
                Me.userQueryStateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A caller compiled with Option Strict Off can assign a String here, which is converted at
        ''' run time. "12" stores 12, while "abc" throws InvalidCastException before the field
        ''' changes.
        ''' </summary>
        Public Property UserQueryStatus() As Integer
            Get
                Return Me.userQueryStatusField
            End Get
            Set
                Me.userQueryStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' State-change request for a transaction currency record. DesignerCategory("code") makes the
    ''' designer tools open this as code, and Serializable lets runtime formatters copy its private
    ''' fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateTransactionCurrencyRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        ''' <summary>
        ''' Stored exactly as assigned. The object holds one state at a time, so a second assignment
        ''' overwrites the first and keeps no record of the earlier value.
        ''' </summary>
        Private transactionCurrencyStateField As TransactionCurrencyState
        
        Private transactionCurrencyStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property TransactionCurrencyState() As TransactionCurrencyState
            Get
                Return Me.transactionCurrencyStateField
            End Get
            Set
                Me.transactionCurrencyStateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Getter and setter touch only this field and raise no change notification, so code
        ''' holding a reference sees a new status only by reading the property again.
        ''' </summary>
        Public Property TransactionCurrencyStatus() As Integer
            Get
                Return Me.transactionCurrencyStatusField
            End Get
            Set
                Me.transactionCurrencyStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request that moves one task record to a TaskState with a TaskStatus number. Like its sibling
    ''' types, it adds nothing to Request beyond three stored values and a constructor.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateTaskRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        ''' <summary>
        ''' Holds the target state. Setting it neither resets nor adjusts taskStatusField, so a
        ''' caller who changes the state must set a matching status itself.
        ''' </summary>
        Private taskStateField As TaskState
        
        Private taskStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain pass-through to taskStateField. XmlSerializer calls the setter when reading and
        ''' the getter when writing, so any logic added here would also run during serialization.
        ''' </summary>
        Public Property TaskState() As TaskState
            Get
                Return Me.taskStateField
            End Get
            Set
                Me.taskStateField = value
            End Set
        End Property
        
        Public Property TaskStatus() As Integer
            Get
                Return Me.taskStatusField
            End Get
            Set
                Me.taskStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' State-change request for a system user record, laid out like the task request above: a Guid,
    ''' a state value and an Integer status.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateSystemUserRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        Private systemUserStateField As SystemUserState
        
        ''' <summary>
        ''' Starts at 0 and stays 0 until assigned. Nothing here tells a status left unset from one
        ''' deliberately set to 0.
        ''' </summary>
        Private systemUserStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigning Nothing stores Guid.Empty rather than throwing, because Guid is a value type,
        ''' so this property never returns Nothing.
        ''' </summary>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property SystemUserState() As SystemUserState
            Get
                Return Me.systemUserStateField
            End Get
            Set
                Me.systemUserStateField = value
            End Set
        End Property
        
        Public Property SystemUserStatus() As Integer
            Get
                Return Me.systemUserStatusField
            End Get
            Set
                Me.systemUserStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries a state change for a service appointment record. Because the class inherits Request,
    ''' an instance can be passed wherever a Request is expected and still keep its own three
    ''' properties.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateServiceAppointmentRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        Private serviceAppointmentStateField As ServiceAppointmentState
        
        Private serviceAppointmentStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property ServiceAppointmentState() As ServiceAppointmentState
            Get
                Return Me.serviceAppointmentStateField
            End Get
            Set
                Me.serviceAppointmentStateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A Short or Byte widens to Integer without loss, so a Byte 200 stores 200. Only wider or
        ''' non-integral sources need a narrowing conversion that can fail.
        ''' </summary>
        Public Property ServiceAppointmentStatus() As Integer
            Get
                Return Me.serviceAppointmentStatusField
            End Get
            Set
                Me.serviceAppointmentStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' State-change request for an SdkMessageProcessingStep record. The class holds data only and
    ''' has no method that sends, checks or logs it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateSdkMessageProcessingStepRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        ''' <summary>
        ''' Its type is specific to this record kind, which ties a state value to this request at
        ''' compile time, while the Integer status below has no such tie.
        ''' </summary>
        Private sdkMessageProcessingStepStateField As SdkMessageProcessingStepState
        
        Private sdkMessageProcessingStepStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property SdkMessageProcessingStepState() As SdkMessageProcessingStepState
            Get
                Return Me.sdkMessageProcessingStepStateField
            End Get
            Set
                Me.sdkMessageProcessingStepStateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The status number is never compared with the state above it, so a status meant for a
        ''' different state is stored just the same.
        ''' </summary>
        Public Property SdkMessageProcessingStepStatus() As Integer
            Get
                Return Me.sdkMessageProcessingStepStatusField
            End Get
            Set
                Me.sdkMessageProcessingStepStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request to set the state and status of a sales order record. EntityId names the record, and
    ''' the other two properties carry the target values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateSalesOrderRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        Private salesOrderStateField As SalesOrderState
        
        ''' <summary>
        ''' Private backing field. Under runtime serialization its name, not the property name, is
        ''' what gets stored.
        ''' </summary>
        Private salesOrderStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through property. XmlSerializer reads it to write the state as an element and sets
        ''' it when reading one back.
        ''' </summary>
        Public Property SalesOrderState() As SalesOrderState
            Get
                Return Me.salesOrderStateField
            End Get
            Set
                Me.salesOrderStateField = value
            End Set
        End Property
        
        Public Property SalesOrderStatus() As Integer
            Get
                Return Me.salesOrderStatusField
            End Get
            Set
                Me.salesOrderStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' State-change request for a relationship role record. The XmlType attribute gives no
    ''' TypeName, so XmlSerializer uses the class name as the XML type name within the shared
    ''' namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateRelationshipRoleRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        Private relationshipRoleStateField As RelationshipRoleState
        
        ''' <summary>
        ''' A plain Integer, so values outside any defined set of statuses are held without
        ''' complaint.
        ''' </summary>
        Private relationshipRoleStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Every state-change type here declares EntityId with the same Guid type and body, but
        ''' each class declares its own, so a change to one does not carry over to the others.
        ''' </summary>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property RelationshipRoleState() As RelationshipRoleState
            Get
                Return Me.relationshipRoleStateField
            End Get
            Set
                Me.relationshipRoleStateField = value
            End Set
        End Property
        
        Public Property RelationshipRoleStatus() As Integer
            Get
                Return Me.relationshipRoleStatusField
            End Get
            Set
                Me.relationshipRoleStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries a state change for one quote record. SetStateQuoteCloseRequest below is a separate
    ''' type with its own state type and status.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateQuoteRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        Private quoteStateField As QuoteState
        
        ''' <summary>
        ''' Stored verbatim; setting 2 and then 3 leaves 3, with no history kept and no check
        ''' between the two values.
        ''' </summary>
        Private quoteStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter replaces the field outright. No event is raised and no other member reacts.
        ''' </summary>
        Public Property QuoteState() As QuoteState
            Get
                Return Me.quoteStateField
            End Get
            Set
                Me.quoteStateField = value
            End Set
        End Property
        
        Public Property QuoteStatus() As Integer
            Get
                Return Me.quoteStatusField
            End Get
            Set
                Me.quoteStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' State-change request for a quote close record. It differs from the quote request above in
    ''' its state type, QuoteCloseState, and in its property names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateQuoteCloseRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        ''' <summary>
        ''' Holds the QuoteCloseState value exactly as assigned. The constructor sets nothing, so
        ''' before any assignment it holds that type's default.
        ''' </summary>
        Private quoteCloseStateField As QuoteCloseState
        
        Private quoteCloseStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property QuoteCloseState() As QuoteCloseState
            Get
                Return Me.quoteCloseStateField
            End Get
            Set
                Me.quoteCloseStateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any Integer is accepted, so Integer.MinValue and Integer.MaxValue both pass through this
        ''' property unchanged.
        ''' </summary>
        Public Property QuoteCloseStatus() As Integer
            Get
                Return Me.quoteCloseStatusField
            End Get
            Set
                Me.quoteCloseStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request that sets the state and status of a product record. The three values are independent
    ''' and any combination may be set, including none, in which case EntityId is Guid.Empty and the
    ''' status is 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateProductRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        Private productStateField As ProductState
        
        Private productStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            ' Only chains to the base constructor and initialises no field, so all three fields
            ' start at their type defaults.
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property ProductState() As ProductState
            Get
                Return Me.productStateField
            End Get
            Set
                Me.productStateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' For an Option Strict Off caller, Boolean True assigned here converts to -1 and False to
        ''' 0.
        ''' </summary>
        Public Property ProductStatus() As Integer
            Get
                Return Me.productStatusField
            End Get
            Set
                Me.productStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' State-change request for a price level record. The class is not NotInheritable, so other
    ''' code may derive from it and inherit these three properties unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStatePriceLevelRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        ''' <summary>
        ''' Read before any assignment, it returns the default of PriceLevelState, because the
        ''' constructor sets nothing.
        ''' </summary>
        Private priceLevelStateField As PriceLevelState
        
        Private priceLevelStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property PriceLevelState() As PriceLevelState
            Get
                Return Me.priceLevelStateField
            End Get
            Set
                Me.priceLevelStateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Status pass-through. A Decimal assigned by an Option Strict Off caller rounds to even,
        ''' so 4.5 stores 4 and 5.5 stores 6.
        ''' </summary>
        Public Property PriceLevelStatus() As Integer
            Get
                Return Me.priceLevelStatusField
            End Get
            Set
                Me.priceLevelStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries a state change for a phone call record, using the same three-property layout as the
    ''' other requests here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStatePhoneCallRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        ''' <summary>
        ''' Set independently of phoneCallStatusField; neither setter reads the other field.
        ''' </summary>
        Private phoneCallStateField As PhoneCallState
        
        Private phoneCallStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Plain Guid pass-through. Two instances holding the same Guid name the same record, and
        ''' nothing in this type stops that.
        ''' </summary>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property PhoneCallState() As PhoneCallState
            Get
                Return Me.phoneCallStateField
            End Get
            Set
                Me.phoneCallStateField = value
            End Set
        End Property
        
        Public Property PhoneCallStatus() As Integer
            Get
                Return Me.phoneCallStatusField
            End Get
            Set
                Me.phoneCallStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' State-change request for an order close record, a type separate from the sales order request
    ''' above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateOrderCloseRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        Private orderCloseStateField As OrderCloseState
        
        ''' <summary>
        ''' No default other than 0 is applied, so a caller that relies on a particular status must
        ''' set it.
        ''' </summary>
        Private orderCloseStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through. XmlSerializer writes the value under an element named OrderCloseState and
        ''' reads it back through this setter.
        ''' </summary>
        Public Property OrderCloseState() As OrderCloseState
            Get
                Return Me.orderCloseStateField
            End Get
            Set
                Me.orderCloseStateField = value
            End Set
        End Property
        
        Public Property OrderCloseStatus() As Integer
            Get
                Return Me.orderCloseStatusField
            End Get
            Set
                Me.orderCloseStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request to change an opportunity record's state and status. SetStateOpportunityCloseRequest
    ''' below is a separate type for opportunity close records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateOpportunityRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        ''' <summary>
        ''' The target state and the status together describe the change. This type accepts either
        ''' one without the other and does not report which ones were set.
        ''' </summary>
        Private opportunityStateField As OpportunityState
        
        Private opportunityStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property OpportunityState() As OpportunityState
            Get
                Return Me.opportunityStateField
            End Get
            Set
                Me.opportunityStateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The status is an Integer, so XmlSerializer writes it as a decimal number; for example, 3
        ''' is written as the text 3.
        ''' </summary>
        Public Property OpportunityStatus() As Integer
            Get
                Return Me.opportunityStatusField
            End Get
            Set
                Me.opportunityStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' State-change request for an opportunity close record. It matches the opportunity request in
    ''' shape but not in state type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateOpportunityCloseRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        Private opportunityCloseStateField As OpportunityCloseState
        
        ''' <summary>
        ''' Holds the numeric status. A Single 1.5 assigned by an Option Strict Off caller rounds to
        ''' even and stores 2.
        ''' </summary>
        Private opportunityCloseStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored value without recomputing it, and no lazy default is
        ''' produced on first read.
        ''' </summary>
        Public Property OpportunityCloseState() As OpportunityCloseState
            Get
                Return Me.opportunityCloseStateField
            End Get
            Set
                Me.opportunityCloseStateField = value
            End Set
        End Property
        
        Public Property OpportunityCloseStatus() As Integer
            Get
                Return Me.opportunityCloseStatusField
            End Get
            Set
                Me.opportunityCloseStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' State-change request for a Mind_TimeReport record. Its property names carry the same prefix,
    ''' so XmlSerializer writes elements named Mind_TimeReportState and Mind_TimeReportStatus.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateMind_TimeReportRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        Private mind_TimeReportStateField As Mind_TimeReportState
        
        ''' <summary>
        ''' Integer status held as given; it reads 0 both when never set and when set to 0.
        ''' </summary>
        Private mind_TimeReportStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' EntityId pass-through. Guid.Empty is what it holds when nothing is assigned, and nothing
        ''' here rejects that value.
        ''' </summary>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property Mind_TimeReportState() As Mind_TimeReportState
            Get
                Return Me.mind_TimeReportStateField
            End Get
            Set
                Me.mind_TimeReportStateField = value
            End Set
        End Property
        
        Public Property Mind_TimeReportStatus() As Integer
            Get
                Return Me.mind_TimeReportStatusField
            End Get
            Set
                Me.mind_TimeReportStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries a state change for a mail merge template record, with the same Guid, state value and
    ''' Integer status as its siblings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateMailMergeTemplateRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        ''' <summary>
        ''' Backing field for MailMergeTemplateState. The property adds no logic, so inside the
        ''' class, reading or writing the field has the same effect as going through the property.
        ''' </summary>
        Private mailMergeTemplateStateField As MailMergeTemplateState
        
        Private mailMergeTemplateStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property MailMergeTemplateState() As MailMergeTemplateState
            Get
                Return Me.mailMergeTemplateStateField
            End Get
            Set
                Me.mailMergeTemplateStateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter accepts any Int32. Overflow can happen only in the caller's conversion,
        ''' before the setter runs.
        ''' </summary>
        Public Property MailMergeTemplateStatus() As Integer
            Get
                Return Me.mailMergeTemplateStatusField
            End Get
            Set
                Me.mailMergeTemplateStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' State-change request for a list record. It holds the record's Guid, a ListState value and an
    ''' Integer status, and does nothing beyond storing them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateListRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        Private listStateField As ListState
        
        ''' <summary>
        ''' A plain Integer. A Long 9L assigned by an Option Strict Off caller converts to 9 at run
        ''' time.
        ''' </summary>
        Private listStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Each instance owns its own EntityId. The type has no Shared member, so two requests
        ''' never share a value.
        ''' </summary>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property ListState() As ListState
            Get
                Return Me.listStateField
            End Get
            Set
                Me.listStateField = value
            End Set
        End Property
        
        Public Property ListStatus() As Integer
            Get
                Return Me.listStatusField
            End Get
            Set
                Me.listStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries a state change for a letter record. Like every request here, it has no method
    ''' besides the constructor.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateLetterRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        ''' <summary>
        ''' Target state for the letter, stored without checks.
        ''' </summary>
        Private letterStateField As LetterState
        
        Private letterStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property LetterState() As LetterState
            Get
                Return Me.letterStateField
            End Get
            Set
                Me.letterStateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Status as given. For an Option Strict Off caller, the String "7" converts to 7, while
        ''' "x" throws InvalidCastException.
        ''' </summary>
        Public Property LetterStatus() As Integer
            Get
                Return Me.letterStatusField
            End Get
            Set
                Me.letterStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' State-change request for a lead record, holding the lead's Guid, the target LeadState and a
    ''' numeric status.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateLeadRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        Private leadStateField As LeadState
        
        ''' <summary>
        ''' Kept as Integer, so any status number passes through unchanged; a 4 set here reads back
        ''' as 4.
        ''' </summary>
        Private leadStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Setting EntityId after the state and status is as valid as setting it before, because
        ''' nothing in the type depends on assignment order.
        ''' </summary>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property LeadState() As LeadState
            Get
                Return Me.leadStateField
            End Get
            Set
                Me.leadStateField = value
            End Set
        End Property
        
        Public Property LeadStatus() As Integer
            Get
                Return Me.leadStatusField
            End Get
            Set
                Me.leadStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries a state change for a KbArticle record. Its members use the KbArticle prefix, so
    ''' XmlSerializer writes elements named KbArticleState and KbArticleStatus.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateKbArticleRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        ''' <summary>
        ''' Private backing store; within this class, only the property below reads or writes it.
        ''' </summary>
        Private kbArticleStateField As KbArticleState
        
        Private kbArticleStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property KbArticleState() As KbArticleState
            Get
                Return Me.kbArticleStateField
            End Get
            Set
                Me.kbArticleStateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through. A Double assigned by an Option Strict Off caller rounds to even, so 0.5
        ''' stores 0 and 1.5 stores 2.
        ''' </summary>
        Public Property KbArticleStatus() As Integer
            Get
                Return Me.kbArticleStatusField
            End Get
            Set
                Me.kbArticleStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request to set an invoice record's state and status. The class inherits Request and adds
    ''' only these three stored values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateInvoiceRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        Private invoiceStateField As InvoiceState
        
        ''' <summary>
        ''' Integer status that defaults to 0 and is never range-checked.
        ''' </summary>
        Private invoiceStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter is a single assignment of a value already of type InvoiceState, so once the
        ''' argument has been converted, the setter has no step of its own that can fail.
        ''' </summary>
        Public Property InvoiceState() As InvoiceState
            Get
                Return Me.invoiceStateField
            End Get
            Set
                Me.invoiceStateField = value
            End Set
        End Property
        
        Public Property InvoiceStatus() As Integer
            Get
                Return Me.invoiceStatusField
            End Get
            Set
                Me.invoiceStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' State-change request for an incident resolution record, a type separate from
    ''' SetStateIncidentRequest below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateIncidentResolutionRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        Private incidentResolutionStateField As IncidentResolutionState
        
        ''' <summary>
        ''' Stored verbatim, so a negative status such as -1 is kept.
        ''' </summary>
        Private incidentResolutionStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Guid pass-through naming the incident resolution record the request targets.
        ''' </summary>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property IncidentResolutionState() As IncidentResolutionState
            Get
                Return Me.incidentResolutionStateField
            End Get
            Set
                Me.incidentResolutionStateField = value
            End Set
        End Property
        
        Public Property IncidentResolutionStatus() As Integer
            Get
                Return Me.incidentResolutionStatusField
            End Get
            Set
                Me.incidentResolutionStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries a state change for an incident record. The two incident-related types share no code,
    ''' so a change meant for both must be made in each.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateIncidentRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        ''' <summary>
        ''' Assigned independently of incidentStatusField, so a new state leaves the earlier status
        ''' in place.
        ''' </summary>
        Private incidentStateField As IncidentState
        
        Private incidentStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property IncidentState() As IncidentState
            Get
                Return Me.incidentStateField
            End Get
            Set
                Me.incidentStateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through for the status. XmlSerializer writes it as a decimal number in an element
        ''' named IncidentStatus.
        ''' </summary>
        Public Property IncidentStatus() As Integer
            Get
                Return Me.incidentStatusField
            End Get
            Set
                Me.incidentStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' State-change request for an import map record, laid out like its siblings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateImportMapRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        Private importMapStateField As ImportMapState
        
        ''' <summary>
        ''' For an Option Strict Off caller, Boolean False assigned here stores 0 and True stores
        ''' -1.
        ''' </summary>
        Private importMapStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The state value is returned as stored, with nothing computed on read.
        ''' </summary>
        Public Property ImportMapState() As ImportMapState
            Get
                Return Me.importMapStateField
            End Get
            Set
                Me.importMapStateField = value
            End Set
        End Property
        
        Public Property ImportMapStatus() As Integer
            Get
                Return Me.importMapStatusField
            End Get
            Set
                Me.importMapStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request to set a fax record's state and status, with the same three stored properties as the
    ''' other requests.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateFaxRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        Private faxStateField As FaxState
        
        ''' <summary>
        ''' Integer status that is 0 until assigned. The setter has no guard, so the last assignment
        ''' wins.
        ''' </summary>
        Private faxStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The request's target record. XmlSerializer writes it as an element named EntityId
        ''' holding the Guid's text form.
        ''' </summary>
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property FaxState() As FaxState
            Get
                Return Me.faxStateField
            End Get
            Set
                Me.faxStateField = value
            End Set
        End Property
        
        Public Property FaxStatus() As Integer
            Get
                Return Me.faxStatusField
            End Get
            Set
                Me.faxStatusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries a state change for an email record, following the same pattern as the other
    ''' requests: a Guid, a state value and an Integer status.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateEmailRequest
        Inherits Request
        
        Private entityIdField As System.Guid
        
        ''' <summary>
        ''' Target state for the email, set without reference to emailStatusField.
        ''' </summary>
        Private emailStateField As EmailState
        
        Private emailStatusField As Integer
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property EntityId() As System.Guid
            Get
                Return Me.entityIdField
            End Get
            Set
                Me.entityIdField = value
            End Set
        End Property
        
        Public Property EmailState() As EmailState
            Get
                Return Me.emailStateField
            End Get
            Set
                Me.emailStateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Pass-through status. For an Option Strict Off caller, a Long -2L converts to -2, and a
        ''' Long below Integer.MinValue throws OverflowException during the implicit conversion.
        ''' </summary>
        Public Property EmailStatus() As Integer
            Get
                Return Me.emailStatusField
            End Get
            Set
                Me.emailStatusField = value
            End Set
        End Property
    End Class
    
End Namespace
