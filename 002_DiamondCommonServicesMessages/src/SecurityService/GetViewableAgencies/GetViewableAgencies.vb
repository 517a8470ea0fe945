' Defines the GetViewableAgencies messages. The request carries one user id and the response
' returns an InsCollection of AgencyInfo. The response getter creates an empty collection on first
' read, so callers can enumerate or add items without a null check. The serializer fills the field
' directly and bypasses that getter.
#Region "Imports"

Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Collections
Imports Diamond.Common.Enums.Security

#End Region

Namespace SecurityService.GetViewableAgencies

#Region "Request Message"

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    Public Sub New()
        MyBase.New()
    End Sub

    <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
    Private m_UsersId As Integer
    Public Property UsersId() As Integer
        Get
            Return Me.m_UsersId
        End Get
        Set(value As Integer)
            Me.m_UsersId = value
        End Set
    End Property
End Class

#End Region

#Region "Response Message"

''' <summary>
''' Registers AgencyInfo as a known type for the items of the Agencies collection.
''' </summary>
<DataContract()>
<KnownType(GetType(Diamond.Common.Objects.AgencyInfo))>
Public Class ResponseData
    Inherits ResponseDataBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Because the DataMember is on the field, a response that omitted Agencies leaves the field
    ''' Nothing until the property is first read.
    ''' </summary>
    <DataMember(Name:="Agencies", EmitDefaultValue:=False)>
    Private m_Agencies As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.AgencyInfo)
    Public Property Agencies() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.AgencyInfo)
        Get
            ' Reading the property before serialization turns Nothing into an empty collection.
            ' That collection is no longer a default value, so it is written as an empty element.
            If Me.m_Agencies Is Nothing Then Me.m_Agencies = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.AgencyInfo)
            Return Me.m_Agencies
        End Get
        Set(value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.AgencyInfo))
            Me.m_Agencies = value
        End Set
    End Property

    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
    End Sub
End Class

#End Region

#Region "Message Contract"

<MessageContract(WrapperName:="GetViewableAgencies.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

<MessageContract(WrapperName:="GetViewableAgencies.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

    Public Sub New()
        MyBase.New()
    End Sub
End Class

#End Region

End Namespace
