' Defines the request and response contracts for fetching claim personnel filtered by personnel,
' office and adjuster-type identifiers. The caller fills RequestData, and the Request message
' wraps it through RequestBase(Of RequestData). The service answers with a Response whose
' ResponseData holds a list of ClaimPersonnel. Every field is serialized under an explicit Name
' with EmitDefaultValue set to False, so an identifier left at 0 is dropped from the message and
' the receiver reads it back as 0.
Imports Diamond.Common.Services.Messages.MessageBases
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Personnel
Imports Diamond.Common.Services.Messages.DataContracts
Imports Diamond.Common.Objects
Imports DataMemberAttribute = System.Runtime.Serialization.DataMemberAttribute

Namespace ClaimsService.GetClaimPersonnelByType
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region " Public Properties "

#Region " Data Members "

    ''' <summary>
    ''' The serializer reads and writes the private fields, not the properties. Name fixes the
    ''' element on the wire, so renaming a field leaves the contract unchanged, while changing a
    ''' Name breaks existing callers.
    ''' </summary>
    <DataMember(Name:="ClaimPersonnelId", EmitDefaultValue:=False)>
    Private m_ClaimPersonnelId As Integer

    <DataMember(Name:="ClaimOfficeId", EmitDefaultValue:=False)>
    Private m_ClaimOfficeId As Integer

    <DataMember(Name:="ClaimAdjusterTypeId", EmitDefaultValue:=False)>
    Private m_ClaimAdjusterTypeId As Integer

#End Region

    Public Property ClaimPersonnelId As Integer
        Get
            Return m_ClaimPersonnelId
        End Get
        Set(value As Integer)
            m_ClaimPersonnelId = value
        End Set
    End Property
    Public Property ClaimOfficeId As Integer
        Get
            Return m_ClaimOfficeId
        End Get
        Set(value As Integer)
            m_ClaimOfficeId = value
        End Set
    End Property
    Public Property ClaimAdjusterTypeId As Integer
        Get
            Return m_ClaimAdjusterTypeId
        End Get
        Set(value As Integer)
            m_ClaimAdjusterTypeId = value
        End Set
    End Property
#End Region

End Class

''' <summary>
''' KnownType registers ClaimPersonnel with the serializer so the items in PersonnelList can be read
''' back.
''' </summary>
<DataContract()>
<KnownType(GetType(ClaimPersonnel))>
Public Class ResponseData
    Inherits ResponseDataBase

#Region " Public Properties "

#Region " Data Members "

    ''' <summary>
    ''' This list is not created on first read, unlike the lists in GetClaimPersonnelForOffice. If
    ''' nothing assigns it, it is omitted from the message and the property returns Nothing on both
    ''' sides.
    ''' </summary>
    <DataMember(Name:="PersonnelList", EmitDefaultValue:=False)>
    Private m_PersonnelList As InsCollection(Of ClaimPersonnel)

#End Region

    Public Property PersonnelList As InsCollection(Of ClaimPersonnel)
        Get
            Return m_PersonnelList
        End Get
        Set(value As InsCollection(Of ClaimPersonnel))
            m_PersonnelList = value
        End Set
    End Property

#End Region

#Region " SerializationHooks "

    ''' <summary>
    ''' These hooks have empty bodies, so the fields are written and read exactly as they stand.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub

#End Region

End Class

''' <summary>
''' WrapperName sets the element that wraps the message body, and it has to match on client and
''' service.
''' </summary>
<MessageContract(WrapperName:="GetClaimPersonnelByType.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

<MessageContract(WrapperName:="GetClaimPersonnelByType.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class

End Namespace
