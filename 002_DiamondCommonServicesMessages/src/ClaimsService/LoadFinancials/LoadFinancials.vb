' Defines the WCF message contracts for loading financials. The request is identified by a claim
' control id and a claim financials number, and the response carries a single Financials object.
' Request and Response wrap this data in named message wrappers. Zero ids are left off the wire
' and read back as 0.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadFinancials

  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

#Region "Public Instance Properties"

    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
    Private m_ClaimControlId As Integer
    ''' <summary>
    ''' Sent together with ClaimControlId. Like it, a value of 0 is omitted and arrives as 0.
    ''' </summary>
    <DataMember(Name:="ClaimFinancialsNum", EmitDefaultValue:=False)> _
    Private m_ClaimFinancialsNum As Integer

    Public Property ClaimControlId() As Integer
      Get
        Return m_ClaimControlId
      End Get
      Set(ByVal value As Integer)
        m_ClaimControlId = value
      End Set
    End Property

    Public Property ClaimFinancialsNum() As Integer
      Get
        Return m_ClaimFinancialsNum
      End Get
      Set(ByVal value As Integer)
        m_ClaimFinancialsNum = value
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
        ' A response without a Financials element deserializes with this field Nothing. The getter
        ' then substitutes an empty Financials, which is stored and later serialized if the object
        ' is sent again.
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


  <MessageContract(WrapperName:="LoadFinancials.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="LoadFinancials.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
