' Defines the messages that load one claim payee by id. The request carries the claim payee id and
' the response returns a Payee, each wrapped in a LoadPayee message contract.
Imports Diamond.Common.Objects.Claims.Payee

Namespace ClaimsService.LoadPayee

  <System.Runtime.Serialization.DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

    'ClaimPayeeId
    <System.Runtime.Serialization.DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> _
    Private m_ClaimPayeeId As Integer

    Public Property ClaimPayeeId() As Integer
      Get
        Return m_ClaimPayeeId
      End Get
      Set(ByVal value As Integer)
        m_ClaimPayeeId = value
      End Set
    End Property

  End Class

  <System.Runtime.Serialization.DataContract()> _
  <System.Runtime.Serialization.KnownType(GetType(Payee))> _
  Public Class ResponseData
    Inherits ResponseDataBase

    'Payee
    <System.Runtime.Serialization.DataMember(Name:="Payee", EmitDefaultValue:=False)> _
    Private m_Payee As Payee

    Public Property Payee() As Payee
      Get
        ' The getter creates an empty Payee on first read, but serialization reads m_Payee
        ' directly. A response whose Payee was never set or read therefore carries no Payee
        ' element.
        If m_Payee Is Nothing Then
          m_Payee = New Payee
        End If
        Return m_Payee
      End Get
      Set(ByVal value As Payee)
        m_Payee = value
      End Set
    End Property

  End Class

  <System.ServiceModel.MessageContract(WrapperName:="LoadPayee.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <System.ServiceModel.MessageContract(WrapperName:="LoadPayee.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
