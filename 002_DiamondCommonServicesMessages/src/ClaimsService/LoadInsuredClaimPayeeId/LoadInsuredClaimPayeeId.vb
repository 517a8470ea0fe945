' Defines the messages that look up the insured's claim payee id. The request gives a claim
' control id and a name-address source, and the response returns one payee id. The Enums alias
' shortens the Diamond.Common.Enums reference used for the source type.
Imports Enums = Diamond.Common.Enums

Namespace ClaimsService.LoadInsuredClaimPayeeId

  <System.Runtime.Serialization.DataContract()>
  Public Class RequestData
    Inherits RequestDataBase
    'LoadInsuredClaimPayeeId Message
    'ClaimControlId
    <System.Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Private m_ClaimControlId As Integer

    Public Property ClaimControlId() As Integer
      Get
        Return m_ClaimControlId
      End Get
      Set(ByVal value As Integer)
        m_ClaimControlId = value
      End Set
    End Property

    'NameAddressSourceId
    <System.Runtime.Serialization.DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
    Private m_NameAddressSourceId As Enums.NameAddressSource

    ''' <summary>
    ''' An enum field left at its default underlying value of 0 is omitted, so the receiver cannot
    ''' tell an unset source from one set to that value.
    ''' </summary>
    Public Property NameAddressSourceId() As Enums.NameAddressSource
      Get
        Return m_NameAddressSourceId
      End Get
      Set(ByVal value As Enums.NameAddressSource)
        m_NameAddressSourceId = value
      End Set
    End Property

  End Class

  'LoadInsuredClaimPayeeId Message
  <System.Runtime.Serialization.DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

    'ClaimPayeeId
    <System.Runtime.Serialization.DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
    Private m_ClaimPayeeId As Integer

    ''' <summary>
    ''' A returned id of 0 is omitted from the response and reads back as 0.
    ''' </summary>
    Public Property ClaimPayeeId() As Integer
      Get
        Return m_ClaimPayeeId
      End Get
      Set(ByVal value As Integer)
        m_ClaimPayeeId = value
      End Set
    End Property

  End Class

  'LoadInsuredClaimPayeeId Message
  <System.ServiceModel.MessageContract(WrapperName:="LoadInsuredClaimPayeeId.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  'LoadInsuredClaimPayeeId Message
  <System.ServiceModel.MessageContract(WrapperName:="LoadInsuredClaimPayeeId.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
