' Holds the request payload for listing payees: a claim control id narrowed by a claimant number
' and a feature number, all sent as plain integers in a data contract.
Namespace ClaimsService.LoadPayeeList

  <System.Runtime.Serialization.DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

    'Claim Control Id
    <System.Runtime.Serialization.DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
    Private m_ClaimControlId As Integer

    Public Property ClaimControlId() As Integer
      Get
        Return m_ClaimControlId
      End Get
      Set(ByVal value As Integer)
        m_ClaimControlId = value
      End Set
    End Property

    'Claimant Num
    <System.Runtime.Serialization.DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
    Private m_ClaimantNum As Integer

    ''' <summary>
    ''' A claimant or feature number of 0 is left off the wire, so the service sees 0 for both an
    ''' unset value and an explicit zero.
    ''' </summary>
    Public Property ClaimantNum() As Integer
      Get
        Return m_ClaimantNum
      End Get
      Set(ByVal value As Integer)
        m_ClaimantNum = value
      End Set
    End Property

    'Claim Feature Num
    <System.Runtime.Serialization.DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
    Private m_ClaimFeatureNum As Integer

    Public Property ClaimFeatureNum() As Integer
      Get
        Return m_ClaimFeatureNum
      End Get
      Set(ByVal value As Integer)
        m_ClaimFeatureNum = value
      End Set
    End Property

  End Class

End Namespace
