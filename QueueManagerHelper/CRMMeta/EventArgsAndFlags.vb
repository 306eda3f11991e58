' Defines the data shapes and completion plumbing for asynchronous calls to a metadata web
' service: a serializable privilege record, four completion delegates each paired with an
' event-args class, and three enums. Each event-args class is built from the raw results array
' plus any exception, cancel flag and caller state. Its Result property checks for failure before
' casting the first element to the expected type. The two flag enums give every member its own
' power of two, so options combine with Or and are tested with And.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace QueueManager.Helper.CRMMeta
    
    ''' <summary>
    ''' The XML attributes map this class onto a type in the metadata schema namespace, so
    ''' XmlSerializer reads and writes its public properties by name. The class only stores values
    ''' and checks none of them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/Metadata"),  _
     System.SerializableAttribute()>  _
    Public Class SecurityPrivilege
        Inherits Object
        
        ''' <summary>
        ''' Guid is a value type, so an id that was never set reads as Guid.Empty rather than
        ''' Nothing.
        ''' </summary>
        Private privilegeIdField As System.Guid
        
        Private privilegeTypeField As PrivilegeType
        
        ''' <summary>
        ''' Stays Nothing until assigned or filled in by deserialization.
        ''' </summary>
        Private nameField As String
        
        Public Property PrivilegeId() As System.Guid
            Get
                Return Me.privilegeIdField
            End Get
            Set
                Me.privilegeIdField = value
            End Set
        End Property
        
        Public Property PrivilegeType() As PrivilegeType
            Get
                Return Me.privilegeTypeField
            End Get
            Set
                Me.privilegeTypeField = value
            End Set
        End Property
        
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A handler must match this signature to receive a finished metadata retrieval. The outcome,
    ''' including any failure, travels in e.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub RetrieveMetadataCompletedEventHandler(ByVal sender As Object, ByVal e As RetrieveMetadataCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RetrieveMetadataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the raw values returned for the call. Result reads only element zero.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly creates these. The base constructor stores the
        ''' exception, cancel flag and user state that Error, Cancelled and UserState later expose.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Metadata
            Get
                ' Throws InvalidOperationException if the call was cancelled, or
                ' TargetInvocationException wrapping Error if it failed. A handler should check
                ' Error and Cancelled before reading Result, or catch here.
                Me.RaiseExceptionIfNecessary
                ' CType throws InvalidCastException if element zero is not a Metadata. A Nothing
                ' element comes back as Nothing.
                Return CType(Me.results(0),Metadata)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub RetrieveEntityMetadataCompletedEventHandler(ByVal sender As Object, ByVal e As RetrieveEntityMetadataCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RetrieveEntityMetadataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As EntityMetadata
            Get
                ' Same guard as the other Result properties: a failed or cancelled call throws
                ' here instead of returning a value.
                Me.RaiseExceptionIfNecessary
                ' The cast expects element zero to hold an EntityMetadata.
                Return CType(Me.results(0),EntityMetadata)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub RetrieveAttributeMetadataCompletedEventHandler(ByVal sender As Object, ByVal e As RetrieveAttributeMetadataCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RetrieveAttributeMetadataCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As AttributeMetadata
            Get
                ' Reading Result after a failure rethrows wrapped, so Error stays the place to
                ' inspect the original exception.
                Me.RaiseExceptionIfNecessary
                ' The cast expects element zero to hold an AttributeMetadata.
                Return CType(Me.results(0),AttributeMetadata)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub GetTimestampCompletedEventHandler(ByVal sender As Object, ByVal e As GetTimestampCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetTimestampCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Same failure check as above before any value is returned.
                Me.RaiseExceptionIfNecessary
                ' The timestamp is returned as text. No parsing into a date happens here.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace

Namespace QueueManager.Helper.CRM
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices"),  _
     System.SerializableAttribute()>  _
    Public Enum New_QuotaState
        
        ''' <summary>
        ''' XmlSerializer writes these members by name, so renaming one changes the XML produced and
        ''' accepted.
        ''' </summary>
        Active = 0
        
        Inactive = 1
    End Enum
End Namespace

Namespace QueueManager.Helper.CRMMeta
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices"),  _
     System.FlagsAttribute(),  _
     System.SerializableAttribute()>  _
    Public Enum EntityFlags
        
        ''' <summary>
        ''' Each member is a separate bit, so IncludeAttributes Or IncludeRelationships gives 6, and
        ''' (value And 4) &lt;&gt; 0 tests for relationships. All is its own bit, 16, not the union
        ''' of the others (1+2+4+8 = 15).
        ''' </summary>
        EntityOnly = 1
        
        IncludeAttributes = 2
        
        IncludeRelationships = 4
        
        IncludePrivileges = 8
        
        All = 16
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices"),  _
     System.FlagsAttribute(),  _
     System.SerializableAttribute()>  _
    Public Enum MetadataFlags
        
        ''' <summary>
        ''' The values match EntityFlags one for one. Because of the Flags attribute, XmlSerializer
        ''' writes a combined value as space-separated member names, for example "IncludeAttributes
        ''' IncludePrivileges" for 10.
        ''' </summary>
        EntitiesOnly = 1
        
        IncludeAttributes = 2
        
        IncludeRelationships = 4
        
        IncludePrivileges = 8
        
        ''' <summary>
        ''' As in EntityFlags, All is a distinct bit. Or-ing the four smaller options gives 15 and
        ''' does not set it.
        ''' </summary>
        All = 16
    End Enum
End Namespace
