' Defines the data and the message for saving a claimant's injury. The claim control id and
' claimant number select the claimant, and the Injury object carries the values to save. Request
' wraps RequestData under its named wrapper element.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SaveClaimantInjury

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

#Region " Fields "

    ''' <summary>
    ''' Zero keys are omitted from the message and read back as 0.
    ''' </summary>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Private m_ClaimControlId As Integer

    <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
    Private m_ClaimantNum As Integer

    <DataMember(Name:="Injury", EmitDefaultValue:=False)>
    Private m_Injury As Objects.Claims.Claimant.Injury

#End Region 'Fields

#Region " Properties "

    Public Property ClaimControlId() As Integer
      Get
        Return m_ClaimControlId
      End Get
      Set(ByVal Value As Integer)
        m_ClaimControlId = Value
      End Set
    End Property

    Public Property ClaimantNum() As Integer
      Get
        Return m_ClaimantNum
      End Get
      Set(ByVal Value As Integer)
        m_ClaimantNum = Value
      End Set
    End Property

    Public Property Injury() As Objects.Claims.Claimant.Injury
      Get
        ' The injury is created on first read, so callers can set its members without constructing
        ' one first. Reading it also means an empty Injury is sent rather than no member at all.
        If m_Injury Is Nothing Then m_Injury = New Objects.Claims.Claimant.Injury
        Return m_Injury
      End Get
      Set(value As Objects.Claims.Claimant.Injury)
        m_Injury = value
      End Set
    End Property

#End Region 'Properties


  End Class

  <MessageContract(WrapperName:="SaveClaimantInjury.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)

#Region " Constructors "

#End Region ' Constructors

  End Class

End Namespace
