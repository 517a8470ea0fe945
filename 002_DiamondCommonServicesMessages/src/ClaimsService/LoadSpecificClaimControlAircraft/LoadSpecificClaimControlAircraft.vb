' Messages for loading one aircraft of a claim control. RequestData names the claim control by id
' and the aircraft by its number, and ResponseData returns that ClaimControlAircraft with a
' success flag. Request and Response attach these payloads to the generic base message types under
' fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadSpecificClaimControlAircraft
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region " Public Methods "

#End Region

#Region " Data Members "
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer
    ''' <summary>
    ''' Paired with ClaimControlId to pick one aircraft. A value of zero is not emitted, so the
    ''' service reads zero when the caller never set it.
    ''' </summary>
    <DataMember(Name:="ClaimControlAircraftNum", EmitDefaultValue:=False)> Private m_ClaimControlAircraftNum As Integer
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

    Public Property ClaimControlAircraftNum() As Integer
      Get
        Return m_ClaimControlAircraftNum
      End Get
      Set(value As Integer)
        m_ClaimControlAircraftNum = value
      End Set
    End Property

#End Region

  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Members "

    <DataMember(Name:="ClaimControlAircraft", EmitDefaultValue:=False)> Private m_ClaimControlAircraft As ClaimControl.ClaimControlAircraft
    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' Returns Nothing when no aircraft was set or the member was omitted from the message; no
    ''' empty object is created here.
    ''' </summary>
    Public Property ClaimControlAircraft As ClaimControl.ClaimControlAircraft
      Get
        Return m_ClaimControlAircraft
      End Get
      Set(value As ClaimControl.ClaimControlAircraft)
        m_ClaimControlAircraft = value
      End Set
    End Property

    ''' <summary>
    ''' False is the default and is not emitted, so a missing flag and an explicit False are read
    ''' the same way.
    ''' </summary>
    Public Property Success() As Boolean
      Get
        Return m_Success
      End Get
      Set(value As Boolean)
        m_Success = value
      End Set
    End Property

#End Region

  End Class

  <MessageContract(WrapperName:="LoadSpecificClaimControlAircraft.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

#Region " Public Methods "

#End Region

#Region " Public Properties "


#End Region

  End Class

  <MessageContract(WrapperName:="LoadSpecificClaimControlAircraft.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

#Region " Public Methods "

#End Region

#Region " Public Properties "

#End Region

  End Class

End Namespace
