' Messages for loading one airport record of a claim control. RequestData identifies it by claim
' control id, airport number and a location number, each sent only when non-zero. ResponseData
' returns a ClaimControlAirport plus a success flag. The Request and Response classes bind these
' payloads to the generic base messages under fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadSpecificClaimControlAirport
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region " Public Methods "

#End Region

#Region " Data Members "
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer
    <DataMember(Name:="ClaimControlAirportNum", EmitDefaultValue:=False)> Private m_ClaimControlAirportNum As Integer
    ''' <summary>
    ''' A third key beside the id and the airport number. As with those, zero is dropped from the
    ''' message and cannot be told apart from an unset value.
    ''' </summary>
    <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> Private m_LocationNum As Integer
#End Region

#Region " Public Properties "

    Public Property ClaimControlId() As Integer
      Get
        Return m_ClaimControlId
      End Get
      Set(value As Integer)
        m_ClaimControlId = value
      End Set
    End Property

    Public Property ClaimControlAirportNum() As Integer
      Get
        Return m_ClaimControlAirportNum
      End Get
      Set(value As Integer)
        m_ClaimControlAirportNum = value
      End Set
    End Property

    Public Property LocationNum() As Integer
      Get
        Return m_LocationNum
      End Get
      Set(value As Integer)
        m_LocationNum = value
      End Set
    End Property

#End Region

  End Class

  ''' <summary>
  ''' KnownType lists ClaimControlAirport for the serializer, the same type as the declared member
  ''' below.
  ''' </summary>
  <DataContract()>
  <KnownType(GetType(ClaimControl.ClaimControlAirport))>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Members "

    <DataMember(Name:="ClaimControlAirport", EmitDefaultValue:=False)> Private m_ClaimControlAirport As ClaimControl.ClaimControlAirport
    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

#End Region

#Region " Public Properties "

    Public Property ClaimControlAirport As ClaimControl.ClaimControlAirport
      Get
        ' There is no lazy creation here: the getter hands back Nothing until an airport is
        ' assigned or deserialized.
        Return m_ClaimControlAirport
      End Get
      Set(value As ClaimControl.ClaimControlAirport)
        m_ClaimControlAirport = value
      End Set
    End Property

    Public Property Success() As Boolean
      Get
        ' Success travels only when True.
        Return m_Success
      End Get
      Set(value As Boolean)
        m_Success = value
      End Set
    End Property

#End Region

  End Class

  <MessageContract(WrapperName:="LoadSpecificClaimControlAirport.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

#Region " Public Methods "

#End Region

#Region " Public Properties "


#End Region

  End Class

  <MessageContract(WrapperName:="LoadSpecificClaimControlAirport.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

#Region " Public Methods "

#End Region

#Region " Public Properties "

#End Region

  End Class

End Namespace
