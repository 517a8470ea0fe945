' Defines the RefreshFinancials message: the request identifies a claim, claimant and feature and
' sets the RefreshChildren and RollUpTotals flags, and the response reports a single Success flag.
' Request and Response wrap these data types in the shared message bases.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ClaimsService.RefreshFinancials

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' EmitDefaultValue:=False leaves out 0 ids and False flags in this class, and the receiver
    ''' reads them back as those same defaults.
    ''' </summary>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Private m_ClaimControlId As Int32

    <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
    Private m_ClaimantNum As Int32

    <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
    Private m_FeatureNum As Int32

    <DataMember(Name:="RefreshChildren", EmitDefaultValue:=False)>
    Private m_RefreshChildren As Boolean

    <DataMember(Name:="RollUpTotals", EmitDefaultValue:=False)>
    Private m_RollUpTotals As Boolean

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

    Public Property RefreshChildren As Boolean
      Get
        Return m_RefreshChildren
      End Get
      Set(value As Boolean)
        m_RefreshChildren = value
      End Set
    End Property

    Public Property RollUpTotals As Boolean
      Get
        Return m_RollUpTotals
      End Get
      Set(value As Boolean)
        m_RollUpTotals = value
      End Set
    End Property
  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' Sent under the name DataItems rather than Success. A False result is not written at all, and
    ''' the receiver reads its absence as False.
    ''' </summary>
    <DataMember(Name:="DataItems", EmitDefaultValue:=False)>
    Private m_Success As Boolean

    Public Property Success As Boolean
      Get
        Return m_Success
      End Get
      Set(value As Boolean)
        m_Success = value
      End Set
    End Property
  End Class

  <MessageContract(WrapperName:="RefreshFinancials.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="RefreshFinancials.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
