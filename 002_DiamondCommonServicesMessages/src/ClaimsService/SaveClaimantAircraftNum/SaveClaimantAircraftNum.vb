' Messages for saving an aircraft number against a claimant. RequestData carries the claim control
' id, the claimant number and the aircraft number, and ResponseData returns a success flag.
' Request and Response attach these payloads to the generic base message types under fixed wrapper
' names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects

Namespace ClaimsService.SaveClaimantAircraftNum
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region " Public Methods "

#End Region

#Region " Data Members "
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer
    <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Private m_ClaimantNum As Integer
    ''' <summary>
    ''' Any of the three integers left at zero is dropped from the message and reads back as zero.
    ''' </summary>
    <DataMember(Name:="AircraftNum", EmitDefaultValue:=False)> Private m_AircraftNum As Integer

#End Region

#Region " Public Properties "
    Public Property ClaimControlId As Integer
      Get
        Return m_ClaimControlId
      End Get
      Set(value As Integer)
        m_ClaimControlId = value
      End Set
    End Property

    Public Property ClaimantNum() As Integer
      Get
        Return m_ClaimantNum
      End Get
      Set(value As Integer)
        m_ClaimantNum = value
      End Set
    End Property

    Public Property AircraftNum As Integer
      Get
        Return m_AircraftNum
      End Get
      Set(value As Integer)
        m_AircraftNum = value
      End Set
    End Property

#End Region

  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Members "
    ''' <summary>
    ''' The False initializer matches the Boolean default. The DataContract serializer does not run
    ''' field initializers when it creates the object, so a received response with no Success member
    ''' holds False either way.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean = False

#End Region

#Region " Public Properties "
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

  <MessageContract(WrapperName:="SaveClaimantAircraftNum.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

#Region " Public Methods "

#End Region

#Region " Public Properties "


#End Region

  End Class

  <MessageContract(WrapperName:="SaveClaimantAircraftNum.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

#Region " Public Methods "

#End Region

#Region " Public Properties "

#End Region

  End Class

End Namespace
