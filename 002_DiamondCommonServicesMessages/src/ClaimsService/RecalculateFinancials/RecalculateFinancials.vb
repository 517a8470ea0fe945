' Defines the RecalculateFinancials message: the request names a claim, claimant and feature by
' number and carries a Rollup flag, and the response returns a Financials object. Request and
' Response wrap these data types in the shared message bases.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.RecalculateFinancials

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' Like every member here, a 0 or False value is omitted by EmitDefaultValue:=False and read
    ''' back as the same default, so an explicit 0 and an unset value look identical to the
    ''' receiver.
    ''' </summary>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Private m_ClaimControlId As Int32

    <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
    Private m_ClaimantNum As Int32

    <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
    Private m_FeatureNum As Int32

    <DataMember(Name:="Rollup", EmitDefaultValue:=False)>
    Private m_Rollup As Boolean

    Public Property ClaimControlId As Int32
      Get
        Return m_ClaimControlId
      End Get
      Set(value As Int32)
        m_ClaimControlId = value
      End Set
    End Property

    Public Property ClaimantNum As Int32
      Get
        Return m_ClaimantNum
      End Get
      Set(value As Int32)
        m_ClaimantNum = value
      End Set
    End Property

    Public Property FeatureNum As Int32
      Get
        Return m_FeatureNum
      End Get
      Set(value As Int32)
        m_FeatureNum = value
      End Set
    End Property

    Public Property Rollup As Boolean
      Get
        Return m_Rollup
      End Get
      Set(value As Boolean)
        m_Rollup = value
      End Set
    End Property
  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' The wire name is DataItems, not Financials. Clients match on that name, so changing it
    ''' changes the contract.
    ''' </summary>
    <DataMember(Name:="DataItems", EmitDefaultValue:=False)>
    Private m_Financials As Financials

    Public Property Financials As Financials
      Get
        Return m_Financials
      End Get
      Set(value As Financials)
        m_Financials = value
      End Set
    End Property

  End Class

  <MessageContract(WrapperName:="RecalculateFinancials.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="RecalculateFinancials.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
