' Messages for saving an airport appraisal on a claim control. RequestData carries a SaveAttempt
' enum value, the ClaimControlAirportAppraisal and the User doing the save. ResponseData returns a
' success flag and a ClaimAppraisalNum. Request and Response wrap these data types in the generic
' base messages under fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects

Namespace ClaimsService.SaveClaimControlAirportAppraisal

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region " Data Members "
    ''' <summary>
    ''' The enum's zero-valued member is its default, so with EmitDefaultValue off it is not
    ''' written, and the receiver reads that same zero value.
    ''' </summary>
    <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)> Private m_SaveAttempt As SaveAttempt
    ''' <summary>
    ''' Nothing for the appraisal or the user leaves the member out of the request. Neither getter
    ''' creates an object on first read.
    ''' </summary>
    <DataMember(Name:="ClaimControlAirportAppraisal", EmitDefaultValue:=False)> Private m_ClaimControlAirportAppraisal As ClaimControl.ClaimControlAirportAppraisal
    <DataMember(Name:="User", EmitDefaultValue:=False)> Private m_User As User

#End Region

#Region " Public Properties "

    Public Property SaveAttempt As SaveAttempt
      Get
        Return m_SaveAttempt
      End Get
      Set(value As SaveAttempt)
        m_SaveAttempt = value
      End Set
    End Property

    Public Property ClaimControlAirportAppraisal As ClaimControl.ClaimControlAirportAppraisal
      Get
        Return m_ClaimControlAirportAppraisal
      End Get
      Set(value As ClaimControl.ClaimControlAirportAppraisal)
        m_ClaimControlAirportAppraisal = value
      End Set
    End Property

    Public Property User() As User
      Get
        Return m_User
      End Get
      Set(value As User)
        m_User = value
      End Set
    End Property

#End Region

  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Members "
    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
    ''' <summary>
    ''' Zero is omitted from the response, so a receiver sees zero both when the number is zero and
    ''' when none was set.
    ''' </summary>
    <DataMember(Name:="ClaimAppraisalNum", EmitDefaultValue:=False)> Private m_ClaimAppraisalNum As Integer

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

    Public Property ClaimAppraisalNum() As Integer
      Get
        Return m_ClaimAppraisalNum
      End Get
      Set(value As Integer)
        m_ClaimAppraisalNum = value
      End Set
    End Property

#End Region

  End Class

  <MessageContract(WrapperName:="SaveClaimControlAirportAppraisal.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)


  End Class

  <MessageContract(WrapperName:="SaveClaimControlAirportAppraisal.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)


  End Class

End Namespace
