Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace QueueManager.Helper.CRM

    ''' <summary>
    ''' XmlSerializer writes enum members by name, not by number. Renaming a member changes the text
    ''' sent. An incoming name that matches no member makes deserialization throw
    ''' InvalidOperationException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/Query")> _
    Public Enum ConditionOperator
        
        ''' <summary>
        ''' No member sets a value, so Equal is 0 and each later member is one more than the one
        ''' above it. The serializer still writes names, so only code that stores or casts integers
        ''' depends on this order.
        ''' </summary>
        Equal
        
        NotEqual
        
        GreaterThan
        
        LessThan
        
        GreaterEqual
        
        LessEqual
        
        ''' <summary>
        ''' Brackets only escape VB keywords. The serialized names are Like, In and On, without
        ''' brackets.
        ''' </summary>
        [Like]
        
        ''' <summary>
        ''' NotLike = 7, right after Like = 6. Inserting a member anywhere above shifts every later
        ''' integer value by one, while the serialized names stay the same.
        ''' </summary>
        NotLike
        
        [In]
        
        NotIn
        
        Between
        
        NotBetween
        
        ''' <summary>
        ''' Null needs no brackets because it is not a reserved word in Visual Basic, so the
        ''' identifier and the serialized name are both Null.
        ''' </summary>
        Null
        
        NotNull
        
        Yesterday
        
        Today
        
        Tomorrow
        
        ''' <summary>
        ''' Last7Days = 17. The digit is part of the member name, so the serialized text is exactly
        ''' Last7Days.
        ''' </summary>
        Last7Days
        
        Next7Days
        
        LastWeek
        
        ThisWeek
        
        NextWeek
        
        LastMonth
        
        ThisMonth
        
        NextMonth
        
        ''' <summary>
        ''' On = 25 by position, and OnOrBefore and OnOrAfter follow as 26 and 27.
        ''' </summary>
        [On]
        
        OnOrBefore
        
        OnOrAfter
        
        LastYear
        
        ThisYear
        
        NextYear
        
        ''' <summary>
        ''' LastXHours through NextXYears take the values 31 to 40, alternating Last and Next, so
        ''' LastXDays is 33 and NextXDays is 34.
        ''' </summary>
        LastXHours
        
        NextXHours
        
        LastXDays
        
        NextXDays
        
        LastXWeeks
        
        NextXWeeks
        
        LastXMonths
        
        NextXMonths
        
        LastXYears
        
        NextXYears
        
        ''' <summary>
        ''' EqualUserId through EqualUserLanguage take the values 41 to 45.
        ''' </summary>
        EqualUserId
        
        NotEqualUserId
        
        EqualBusinessId
        
        NotEqualBusinessId
        
        EqualUserLanguage
        
        ''' <summary>
        ''' NotOn is 46, far from On at 25, so an integer range test from On to OnOrAfter does not
        ''' include it.
        ''' </summary>
        NotOn
        
        ''' <summary>
        ''' OlderThanXMonths is the last member at 47, which gives the enum an integer range of 0 to
        ''' 47.
        ''' </summary>
        OlderThanXMonths
    End Enum

    ''' <summary>
    ''' Open = 0, Completed = 1, Canceled = 2. Unlike ConditionOperator, which sits in the 2006
    ''' Query namespace, this and most of the state enums after it carry the 2007 WebServices
    ''' namespace in their XmlType attribute.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Enum EmailState
        
        Open
        
        Completed
        
        Canceled
    End Enum

    ''' <summary>
    ''' Active = 0 and Inactive = 1, the same order as AccountState, BusinessUnitState and
    ''' BusinessTaskState.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Enum DiscountTypeState
        
        Active
        
        Inactive
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Enum DuplicateRuleState
        
        ''' <summary>
        ''' Inactive is declared first, so Inactive = 0 and Active = 1. That is the reverse of
        ''' AccountState and ContactState. Code converting integers to these enums cannot assume one
        ''' order for all of them.
        ''' </summary>
        Inactive
        
        Active
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Enum ContractDetailState
        
        ''' <summary>
        ''' Existing = 0, Renewed = 1, Canceled = 2, Expired = 3. ContractState also has Canceled
        ''' and Expired, but at 4 and 5, so these two enums can only be converted to each other by
        ''' name.
        ''' </summary>
        Existing
        
        Renewed
        
        Canceled
        
        Expired
    End Enum

    ''' <summary>
    ''' Draft = 0, Invoiced = 1, Active = 2, OnHold = 3, Canceled = 4, Expired = 5. Enum.Parse and
    ''' ToString use the member name OnHold, not the XML text, so text taken straight from the XML
    ''' must go through the serializer to map onto this enum.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Enum ContractState
        
        Draft
        
        Invoiced
        
        Active
        
        ''' <summary>
        ''' XmlEnum maps OnHold to "On Hold", with a space. The member name itself is never sent or
        ''' accepted.
        ''' </summary>
        <System.Xml.Serialization.XmlEnumAttribute("On Hold")> _
        OnHold
        
        Canceled
        
        Expired
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Enum ColumnMappingState
        
        ''' <summary>
        ''' Has a single member. Any other state name read from the service fails to deserialize
        ''' into this enum.
        ''' </summary>
        Active
    End Enum

    ''' <summary>
    ''' Open = 0, Closed = 1, Canceled = 2. CampaignActivityState and BulkOperationState use the
    ''' same names and order, though all three remain separate types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Enum CampaignResponseState
        
        Open
        
        Closed
        
        Canceled
    End Enum

    ''' <summary>
    ''' CampaignState has only Active = 0, so, like ColumnMappingState, it can hold a single named
    ''' value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Enum CampaignState
        
        Active
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Enum CampaignActivityState
        
        Open
        
        Closed
        
        Canceled
    End Enum

    ''' <summary>
    ''' BusinessUnitState and BusinessTaskState both declare Active = 0 and Inactive = 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Enum BusinessUnitState
        
        Active
        
        Inactive
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Enum BusinessTaskState
        
        Active
        
        Inactive
    End Enum

    ''' <summary>
    ''' Ready = 0, Suspended = 1, Locked = 2, Completed = 3, the same sequence that
    ''' AsyncOperationState uses.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Enum BulkDeleteOperationState
        
        Ready
        
        Suspended
        
        Locked
        
        Completed
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Enum BulkOperationState
        
        Open
        
        Closed
        
        Canceled
    End Enum

    ''' <summary>
    ''' Declared in the CoreTypes namespace, unlike the state enums around it, which use
    ''' WebServices.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/CoreTypes")> _
    Public Enum BulkOperationSource
        
        ''' <summary>
        ''' QuickCampaign = 0 and CampaignActivity = 1, numbered by position like the other enums
        ''' here.
        ''' </summary>
        QuickCampaign
        
        CampaignActivity
    End Enum

    ''' <summary>
    ''' AccountState and ContactState both use Active = 0 and Inactive = 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Enum AccountState
        
        Active
        
        Inactive
    End Enum

    ''' <summary>
    ''' Open = 0, Completed = 1, Canceled = 2, Scheduled = 3. AppointmentState repeats these names
    ''' and values exactly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Enum ActivityPointerState
        
        Open
        
        Completed
        
        Canceled
        
        Scheduled
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Enum AppointmentState
        
        Open
        
        Completed
        
        Canceled
        
        Scheduled
    End Enum

    ''' <summary>
    ''' AsyncOperationState.Completed is 3, so it equals BulkDeleteOperationState.Completed by value
    ''' as well as by name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Enum AsyncOperationState
        
        Ready
        
        Suspended
        
        Locked
        
        Completed
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")> _
    Public Enum ContactState
        
        Active
        
        Inactive
    End Enum

    ''' <summary>
    ''' Flags: each member is a distinct power of two, so members combine with Or. For example,
    ''' ReadAccess Or WriteAccess = 3. The serializer writes a combined value as space-separated
    ''' names, such as "ReadAccess WriteAccess".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/CoreTypes"), _
     System.FlagsAttribute()> _
    Public Enum AccessRights
        
        ''' <summary>
        ''' Explicit values replace position numbering here, so reordering members changes nothing.
        ''' A new member needs the next unused power of two, 256, to keep the bits distinct.
        ''' </summary>
        ReadAccess = 1
        
        WriteAccess = 2
        
        AppendAccess = 4
        
        AppendToAccess = 8
        
        CreateAccess = 16
        
        ''' <summary>
        ''' ReadAccess, WriteAccess and DeleteAccess together give 1 + 2 + 32 = 35. Testing (rights
        ''' And DeleteAccess) &lt;&gt; 0 checks one right whatever the other bits are.
        ''' </summary>
        DeleteAccess = 32
        
        ShareAccess = 64
        
        ''' <summary>
        ''' AssignAccess = 128 is the highest bit, so all eight rights combined equal 255.
        ''' </summary>
        AssignAccess = 128
    End Enum

    ''' <summary>
    ''' Uses the base AsyncCompletedEventArgs, so handlers receive only the error, cancellation flag
    ''' and user state, with no result value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")> _
    Public Delegate Sub DeleteCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Its second parameter is typed CreateCompletedEventArgs rather than the base
    ''' AsyncCompletedEventArgs that DeleteCompletedEventHandler takes, so the two events need
    ''' handlers with different signatures.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")> _
    Public Delegate Sub CreateCompletedEventHandler(ByVal sender As Object, ByVal e As CreateCompletedEventArgs)

End Namespace
