' Defines the WCF message contracts for loading financials for a claimant. The request identifies
' the claimant by claim control id plus claimant number, and the response returns one Financials.
' Request and Response wrap these in named message wrappers. Both ids are omitted on the wire when
' they are 0.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadFinancialsForClaimant

  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

#Region "Public Instance Properties"

    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
    Private m_ClaimControlId As Integer
    ''' <summary>
    ''' Used together with ClaimControlId. A ClaimantNum of 0 is not written and reads back as 0.
    ''' </summary>
    <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
    Private m_ClaimantNum As Integer

    Public Property ClaimControlId() As Integer
      Get
        Return m_ClaimControlId
      End Get
      Set(ByVal value As Integer)
        m_ClaimControlId = value
      End Set
    End Property

    Public Property ClaimantNum() As Integer
      Get
        Return m_ClaimantNum
      End Get
      Set(ByVal value As Integer)
        m_ClaimantNum = value
      End Set
    End Property

#End Region

  End Class


  <DataContract()> _
  Public Class ResponseData
    Inherits ResponseDataBase

#Region "Public Instance Properties"

    <DataMember(Name:="Financials", EmitDefaultValue:=False)> _
    Private m_Financials As Financials

    Public Property Financials() As Financials
      Get
        ' No lazy creation here: the property stays Nothing when the service supplied no
        ' Financials, so callers must test for it.
        Return m_Financials
      End Get
      Set(ByVal value As Financials)
        m_Financials = value
      End Set
    End Property

#End Region

  End Class


  <MessageContract(WrapperName:="LoadFinancialsForClaimant.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="LoadFinancialsForClaimant.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
