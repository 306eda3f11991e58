' Declares the reply message classes for a set of web service operations, shaped so XmlSerializer
' can turn the service's XML replies into objects and back. All but two classes derive from
' Response. Many of them add no members at all, while the rest each hold exactly one payload: a
' single entity, an entity collection, search results, a subject string or an array, each behind a
' plain property over a private field. RolePrivilege and PrincipalAccess stand apart as the item
' types of two of those arrays, and they sit in a separate XML namespace. The classes hold no
' logic and no shared state: the serializer calls the parameterless constructor, sets each
' property it finds in the XML, and callers then only read the properties.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace QueueManager.Helper.CRM
    
    ''' <summary>
    ''' XmlTypeAttribute gives only a namespace, so the XML type name defaults to the class name.
    ''' Renaming the class therefore changes the type name the serializer writes and expects.
    ''' SerializableAttribute also lets the runtime serializers copy the fields, and
    ''' DebuggerStepThrough makes the debugger skip over these members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateListResponse
        Inherits Response
        
        ''' <summary>
        ''' XmlSerializer can only build a class that has a public parameterless constructor, so
        ''' this constructor must stay even though it does nothing else. DebuggerNonUserCode hides
        ''' it from the debugger's own-code stepping.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            ' Runs Response's constructor first, so whatever that base sets up is in place before
            ' the serializer assigns any properties.
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Adds no members of its own, so an instance carries only what Response defines. The class
    ''' mainly exists to give the serializer a distinct type name to match.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateLetterResponse
        Inherits Response
        
        ''' <summary>
        ''' Parameterless constructor kept for XmlSerializer, as with every reply class here.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' An empty reply like the one above. Its identity on the wire comes only from the class name
    ''' under the shared namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateLeadResponse
        Inherits Response
        
        ''' <summary>
        ''' The serializer needs this constructor to create instances while reading.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Adds nothing beyond Response. Any change to its shape must match the service's XML, or the
    ''' reply's elements will not bind to the class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateInvoiceResponse
        Inherits Response
        
        ''' <summary>
        ''' Required by XmlSerializer; removing it makes creating the serializer for this type fail.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty reply type; the name alone separates it from its siblings in the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateIncidentResponse
        Inherits Response
        
        ''' <summary>
        ''' Present so the serializer can create the object before reading any content.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Adds no members. Like its siblings, it holds no state of its own to keep consistent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateImportMapResponse
        Inherits Response
        
        ''' <summary>
        ''' Parameterless constructor needed for XML deserialization.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' An empty reply; all data, if any, lives in the inherited Response members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateFaxResponse
        Inherits Response
        
        ''' <summary>
        ''' The serializer calls this constructor for each reply of this type it reads.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Adds no fields. The XML type name comes from the class name, so keep the two in step.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateDynamicEntityResponse
        Inherits Response
        
        ''' <summary>
        ''' Needed by XmlSerializer, which does not call constructors that take arguments.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty reply class under the same XML namespace as the others.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateDiscountTypeResponse
        Inherits Response
        
        ''' <summary>
        ''' Kept for the serializer's object creation.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' No members beyond Response, so nothing here can be Nothing or out of range.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateContractDetailResponse
        Inherits Response
        
        ''' <summary>
        ''' Parameterless constructor the serializer relies on.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' An empty reply whose XML type name is the class name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateContactResponse
        Inherits Response
        
        ''' <summary>
        ''' The serializer creates instances through this constructor.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Adds nothing to Response; an instance only tells which operation replied.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateCampaignResponse
        Inherits Response
        
        ''' <summary>
        ''' Required for XmlSerializer construction.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty reply class; renaming it changes the XML type name it maps to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateCampaignActivityResponse
        Inherits Response
        
        ''' <summary>
        ''' Parameterless constructor for deserialization.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' No members of its own; inherited Response state is all it carries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateAppointmentResponse
        Inherits Response
        
        ''' <summary>
        ''' The serializer needs this public, argument-free constructor.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty reply type in the shared web services namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetStateAccountResponse
        Inherits Response
        
        ''' <summary>
        ''' Used by XmlSerializer when reading replies of this type.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Adds no members, so its content is exactly what Response defines.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetRelatedResponse
        Inherits Response
        
        ''' <summary>
        ''' Kept so the serializer can instantiate the class.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' An empty reply class matched by name during serialization.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetParentTeamResponse
        Inherits Response
        
        ''' <summary>
        ''' Parameterless constructor for XmlSerializer.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Adds nothing beyond Response; no fields to maintain.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetParentBusinessUnitResponse
        Inherits Response
        
        ''' <summary>
        ''' The serializer creates this type through this constructor.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Empty reply whose XML type name defaults to the class name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SetBusinessEquipmentResponse
        Inherits Response
        
        ''' <summary>
        ''' Required by the serializer; keep it public and argument-free.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' The last of the empty replies before classes that carry a payload.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SendTemplateResponse
        Inherits Response
        
        ''' <summary>
        ''' Parameterless constructor used during deserialization.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries one string payload besides what Response defines.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SendEmailResponse
        Inherits Response
        
        ''' <summary>
        ''' Visual Basic ignores case in names, so the backing field needs a name that differs from
        ''' Subject by more than case; hence the Field suffix used throughout.
        ''' </summary>
        Private subjectField As String
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' No XmlElementAttribute is present, so the Subject element uses the class's own XML
        ''' namespace. The value stays Nothing when the reply has no such element, and the setter
        ''' accepts any string, including Nothing.
        ''' </summary>
        Public Property Subject() As String
            Get
                Return Me.subjectField
            End Get
            Set
                Me.subjectField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SearchResponse
        Inherits Response
        
        ''' <summary>
        ''' Holds the search payload; it stays Nothing until the serializer or a caller assigns it.
        ''' </summary>
        Private searchResultsField As SearchResults
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Unlike the entity properties further down, this property does not override the element
        ''' namespace, so it is read from the class's own namespace.
        ''' </summary>
        Public Property SearchResults() As SearchResults
            Get
                Return Me.searchResultsField
            End Get
            Set
                Me.searchResultsField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SearchByTitleKbArticleResponse
        Inherits Response
        
        ''' <summary>
        ''' The field holds the reference it was given, so callers that change the collection they
        ''' read are changing the same object.
        ''' </summary>
        Private businessEntityCollectionField As BusinessEntityCollection
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The element namespace here differs from the one on XmlType. The serializer therefore
        ''' looks for BusinessEntityCollection in that other namespace. If a reply puts it in the
        ''' class's own namespace instead, the element is not matched and the property stays
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
        Public Property BusinessEntityCollection() As BusinessEntityCollection
            Get
                Return Me.businessEntityCollectionField
            End Get
            Set
                Me.businessEntityCollectionField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SearchByKeywordsKbArticleResponse
        Inherits Response
        
        ''' <summary>
        ''' The same payload shape as the title search reply above, under its own type name.
        ''' </summary>
        Private businessEntityCollectionField As BusinessEntityCollection
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Carries the same namespace override as the other collection properties; the two must
        ''' stay consistent with the service's XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
        Public Property BusinessEntityCollection() As BusinessEntityCollection
            Get
                Return Me.businessEntityCollectionField
            End Get
            Set
                Me.businessEntityCollectionField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class SearchByBodyKbArticleResponse
        Inherits Response
        
        ''' <summary>
        ''' A collection payload that the serializer fills once it finds the matching element.
        ''' </summary>
        Private businessEntityCollectionField As BusinessEntityCollection
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The override namespace must match the reply exactly, or this property is silently left
        ''' as Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
        Public Property BusinessEntityCollection() As BusinessEntityCollection
            Get
                Return Me.businessEntityCollectionField
            End Get
            Set
                Me.businessEntityCollectionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' An empty reply; only inherited Response members travel with it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RouteResponse
        Inherits Response
        
        ''' <summary>
        ''' Parameterless constructor kept for XmlSerializer.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RollupResponse
        Inherits Response
        
        ''' <summary>
        ''' Holds the collection payload; it is Nothing until it is set.
        ''' </summary>
        Private businessEntityCollectionField As BusinessEntityCollection
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Read and written in the overridden element namespace, not the class's own.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
        Public Property BusinessEntityCollection() As BusinessEntityCollection
            Get
                Return Me.businessEntityCollectionField
            End Get
            Set
                Me.businessEntityCollectionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Adds no members to Response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RevokeAccessResponse
        Inherits Response
        
        ''' <summary>
        ''' Required by the serializer for creating instances.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class ReviseQuoteResponse
        Inherits Response
        
        ''' <summary>
        ''' Holds a single entity rather than a collection; it starts as Nothing.
        ''' </summary>
        Private businessEntityField As BusinessEntity
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Uses the same element namespace override as the collection properties, so the element
        ''' must appear in that namespace to bind.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
        Public Property BusinessEntity() As BusinessEntity
            Get
                Return Me.businessEntityField
            End Get
            Set
                Me.businessEntityField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveUserSettingsSystemUserResponse
        Inherits Response
        
        ''' <summary>
        ''' A single-entity payload, stored by reference exactly as assigned.
        ''' </summary>
        Private businessEntityField As BusinessEntity
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Bound only when the element is in the overridden namespace; otherwise it remains
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
        Public Property BusinessEntity() As BusinessEntity
            Get
                Return Me.businessEntityField
            End Get
            Set
                Me.businessEntityField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveUserPrivilegesResponse
        Inherits Response
        
        ''' <summary>
        ''' An array field, so it starts as Nothing. It stays Nothing unless the reply or a caller
        ''' supplies an array, so check before iterating.
        ''' </summary>
        Private rolePrivilegesField() As RolePrivilege
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The getter returns the stored array itself, not a copy, so writing into the returned
        ''' array changes this object's contents.
        ''' </summary>
        Public Property RolePrivileges() As RolePrivilege()
            Get
                Return Me.rolePrivilegesField
            End Get
            Set
                Me.rolePrivilegesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' An item type rather than a reply: it has no Response base and uses a separate types
    ''' namespace. That namespace decides how each array entry in RolePrivileges is matched.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/CoreTypes")>  _
    Public Class RolePrivilege
        
        ''' <summary>
        ''' Typed as PrivilegeDepth; the value is stored and returned exactly as given, with no
        ''' range check.
        ''' </summary>
        Private depthField As PrivilegeDepth
        
        ''' <summary>
        ''' A value type, so this field can never be Nothing, unlike the reference fields in the
        ''' reply classes.
        ''' </summary>
        Private privilegeIdField As System.Guid
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            ' With no explicit base class, this calls Object's constructor. The constructor exists
            ' for XmlSerializer.
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The setter accepts any PrivilegeDepth value without validation.
        ''' </summary>
        Public Property Depth() As PrivilegeDepth
            Get
                Return Me.depthField
            End Get
            Set
                Me.depthField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Because Guid is a value type, callers get a copy; changing the returned value does not
        ''' affect the stored one.
        ''' </summary>
        Public Property PrivilegeId() As System.Guid
            Get
                Return Me.privilegeIdField
            End Get
            Set
                Me.privilegeIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds a collection payload like the other retrieve replies.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveTeamsSystemUserResponse
        Inherits Response
        
        Private businessEntityCollectionField As BusinessEntityCollection
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The element namespace override applies here as well; a mismatch leaves the property as
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
        Public Property BusinessEntityCollection() As BusinessEntityCollection
            Get
                Return Me.businessEntityCollectionField
            End Get
            Set
                Me.businessEntityCollectionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The collection is stored by reference; the class neither copies nor validates it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveSubsidiaryUsersBusinessUnitResponse
        Inherits Response
        
        Private businessEntityCollectionField As BusinessEntityCollection
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Bound from the overridden namespace, the same as the other entity collections.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
        Public Property BusinessEntityCollection() As BusinessEntityCollection
            Get
                Return Me.businessEntityCollectionField
            End Get
            Set
                Me.businessEntityCollectionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same payload shape as the reply above, under a different XML type name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveSubsidiaryTeamsBusinessUnitResponse
        Inherits Response
        
        Private businessEntityCollectionField As BusinessEntityCollection
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Namespace override needed for the collection element to bind.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
        Public Property BusinessEntityCollection() As BusinessEntityCollection
            Get
                Return Me.businessEntityCollectionField
            End Get
            Set
                Me.businessEntityCollectionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A collection payload that stays Nothing until it is assigned.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveSubGroupsResourceGroupResponse
        Inherits Response
        
        Private businessEntityCollectionField As BusinessEntityCollection
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Read only from the overridden element namespace.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/WebServices")>  _
        Public Property BusinessEntityCollection() As BusinessEntityCollection
            Get
                Return Me.businessEntityCollectionField
            End Get
            Set
                Me.businessEntityCollectionField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2007/WebServices")>  _
    Public Class RetrieveSharedPrincipalsAndAccessResponse
        Inherits Response
        
        ''' <summary>
        ''' An array of PrincipalAccess items; it is Nothing until set, so check for Nothing before
        ''' looping.
        ''' </summary>
        Private principalAccessesField() As PrincipalAccess
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Returns the stored array reference; callers share it with this object.
        ''' </summary>
        Public Property PrincipalAccesses() As PrincipalAccess()
            Get
                Return Me.principalAccessesField
            End Get
            Set
                Me.principalAccessesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The item type for PrincipalAccesses. Like RolePrivilege, it has no Response base and lives
    ''' in the separate types namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/crm/2006/CoreTypes")>  _
    Public Class PrincipalAccess
        
        ''' <summary>
        ''' A reference field, so Principal can be Nothing when the reply omits it.
        ''' </summary>
        Private principalField As SecurityPrincipal
        
        ''' <summary>
        ''' Holds an AccessRights value exactly as supplied, with no checks applied.
        ''' </summary>
        Private accessMaskField As AccessRights
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The setter stores the given SecurityPrincipal reference without copying it.
        ''' </summary>
        Public Property Principal() As SecurityPrincipal
            Get
                Return Me.principalField
            End Get
            Set
                Me.principalField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any AccessRights value is accepted; the class does nothing more than store and return
        ''' it.
        ''' </summary>
        Public Property AccessMask() As AccessRights
            Get
                Return Me.accessMaskField
            End Get
            Set
                Me.accessMaskField = value
            End Set
        End Property
    End Class
    
End Namespace
