' Defines the WCF message contracts for loading financials for a claim control. The request holds
' only the claim control id, and the response holds one Financials. Request and Response wrap
' these in named message wrappers.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadFinancialsForClaimControl

  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

#Region "Public properties"

    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
    Private m_ClaimControlId As Integer

    Public Property ClaimControlId() As Integer
      Get
        Return m_ClaimControlId
      End Get
      Set(ByVal value As Integer)
        m_ClaimControlId = value
      End Set
    End Property

#End Region

  End Class


  <DataContract()> _
  Public Class ResponseData
    Inherits ResponseDataBase

#Region "Public properties"

    <DataMember(Name:="Financials", EmitDefaultValue:=False)> _
    Private m_Financials As Financials

    Public Property Financials() As Financials
      Get
        ' Unlike the other financials responses, this getter does not create a default. It returns
        ' Nothing whenever the service set none or the element was omitted, so callers must check
        ' for Nothing before use.
        Return m_Financials
      End Get
      Set(ByVal value As Financials)
        m_Financials = value
      End Set
    End Property

#End Region

  End Class


  <MessageContract(WrapperName:="LoadFinancialsForClaimControl.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="LoadFinancialsForClaimControl.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
