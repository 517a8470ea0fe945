' Defines the service message contracts for an operation that sends a collection of user-type
' authority records and gets back a success flag. RequestData holds the collection. ResponseData
' holds the Boolean. Request and Response derive from RequestBase and ResponseBase, typed on these
' data classes, and are published under dotted MessageContract wrapper names. The request getter
' creates an empty collection on first read, so callers can add items without assigning one first.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace AdministrationService.AddAuthorityToAllUsersInUserType
''' <summary>
''' Request Contract for AddAuthorityToAllUsersInUserType
''' </summary>
''' <remarks></remarks>
<DataContract(), KnownType(GetType(Objects.Administration.UserTypeAuthority))>
Public Class RequestData
	Inherits RequestDataBase
    ''' <summary>
    ''' EmitDefaultValue False leaves a Nothing collection out of the message. On the receiving
    ''' side, a missing element leaves the field Nothing until the getter first runs.
    ''' </summary>
    <DataMember(Name:="AddAuthorityToAllUsersInUserType", EmitDefaultValue:=False)> Private m_AddAuthorityToAllUsersInUserType As InsCollection(Of Objects.Administration.UserTypeAuthority)
    ''' <summary>
    ''' Gets or sets AddAuthorityToAllUsersInUserType
    ''' </summary>
    ''' <value>InsCollection(Of Objects.Administration.UserTypeAuthority)</value>
    ''' <returns>InsCollection(Of Objects.Administration.UserTypeAuthority)</returns>
    ''' <remarks></remarks>
    Public Property AddAuthorityToAllUsersInUserType As InsCollection(Of Objects.Administration.UserTypeAuthority)
    Get
        ' The first read of a Nothing field stores a new empty collection. After that, the getter
        ' never returns Nothing, and repeated reads hand back the same instance, so items added
        ' through it are kept.
        If (m_AddAuthorityToAllUsersInUserType Is Nothing) Then m_AddAuthorityToAllUsersInUserType = New InsCollection(Of Objects.Administration.UserTypeAuthority)
        Return m_AddAuthorityToAllUsersInUserType
    End Get
    Set(ByVal value As InsCollection(Of Objects.Administration.UserTypeAuthority))
        ' Assigning Nothing is allowed. The next read then replaces it with a fresh empty
        ' collection.
        m_AddAuthorityToAllUsersInUserType = value
    End Set
    End Property
    ''' <summary>
    ''' These serializer callbacks run before writing, after writing and after reading. All three
    ''' are empty, so the collection passes through unchanged.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub
End Class

''' <summary>
''' Response Contract for AddAuthorityToAllUsersInUserType
''' </summary>
''' <remarks></remarks>
<DataContract()>
Public Class ResponseData
	Inherits ResponseDataBase

    ''' <summary>
    ''' With EmitDefaultValue False, a False value is omitted from the message, and a missing
    ''' element reads back as False, so both ends still agree.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

    ''' <summary>
    ''' Gets or sets Success
    ''' </summary>
    ''' <value>Boolean</value>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Public Property Success As Boolean
    Get
        Return m_Success
    End Get
    Set(ByVal value As Boolean)
        m_Success = value
    End Set
    End Property
    
End Class

''' <summary>
''' Request Contract for AddAuthorityToAllUsersInUserType
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="AddAuthorityToAllUsersInUserType.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)
End Class

''' <summary>
''' Response Contract for AddAuthorityToAllUsersInUserType
''' </summary>
''' <remarks></remarks>
<MessageContract(WrapperName:="AddAuthorityToAllUsersInUserType.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
