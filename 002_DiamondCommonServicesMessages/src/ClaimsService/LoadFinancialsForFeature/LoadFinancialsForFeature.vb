' Defines the WCF message contracts for loading financials for a feature. The request narrows the
' lookup to a feature by claim control id, claimant number and feature number, and the response
' returns one Financials. Request and Response wrap these in named message wrappers. Each id equal
' to 0 is left off the message and arrives as 0.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadFinancialsForFeature

  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

#Region "Public properties"

    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
    Private m_ClaimControlId As Integer
    <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
    Private m_ClaimantNum As Integer
    ''' <summary>
    ''' The third key alongside ClaimControlId and ClaimantNum. It is omitted from the message when
    ''' 0.
    ''' </summary>
    <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)> _
    Private m_FeatureNum As Integer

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

    Public Property FeatureNum() As Integer
      Get
        Return m_FeatureNum
      End Get
      Set(ByVal value As Integer)
        m_FeatureNum = value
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
        ' Lazily creates an empty Financials when the field is Nothing, for example after reading
        ' a response with no Financials element. Callers therefore always get an object.
        If m_Financials Is Nothing Then
          m_Financials = New Financials
        End If
        Return m_Financials
      End Get
      Set(ByVal value As Financials)
        m_Financials = value
      End Set
    End Property

#End Region

  End Class


  <MessageContract(WrapperName:="LoadFinancialsForFeature.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="LoadFinancialsForFeature.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
