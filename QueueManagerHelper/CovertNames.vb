' Declares a first/last name structure and an enumeration of part kinds.
Namespace QueueManager.Helper
Public Structure NameStruct
    Dim FirstName As String
    Dim LastName As String
End Structure

Public Enum PartType
    Fullname
    FirstName
    LastName
    CompanyName
    Url
End Enum
End Namespace
