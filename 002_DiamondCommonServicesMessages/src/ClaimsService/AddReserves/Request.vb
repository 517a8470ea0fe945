' Defines the request and response messages for the AddReserves service operation. The request
' wraps a RequestData payload that identifies a claim, a claimant and a feature by number, and
' carries a Financials object and a SaveAttempt value. The response adds nothing beyond what
' ResponseDataBase provides. Each message class only names its payload type for its generic base.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects

Namespace ClaimsService.AddReserves
   <MessageContract(WrapperName:="AddReserves.Request")>
   Public Class Request
      Inherits RequestBase(Of RequestData)

   End Class

   ''' <summary>
   ''' The KnownType entries let the data contract serializer accept Feature and DiamondValidation
   ''' instances where a member's declared type is more general, so those objects can travel inside
   ''' this payload.
   ''' </summary>
   <DataContract(), KnownType(GetType(Diamond.Common.Objects.Claims.Feature.Feature)), KnownType(GetType(DiamondValidation))>
   Public Class RequestData
      Inherits RequestDataBase

      <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)> Private m_SaveAttempt As SaveAttempt
      ''' <summary>
      ''' EmitDefaultValue is False, so a zero id, claimant number or feature number is left out of
      ''' the message. It reads back as 0 on the receiving side, so 0 cannot be told apart from a
      ''' value that was never set.
      ''' </summary>
      <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Int32
      <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Private m_ClaimantNum As Int32
      <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)> Private m_FeatureNum As Int32
      <DataMember(Name:="FinancialsData", EmitDefaultValue:=False)> Private m_FinancialsData As Financials

      Public Property SaveAttempt() As SaveAttempt
         Get
            Return m_SaveAttempt
         End Get
         Set(ByVal value As SaveAttempt)
            m_SaveAttempt = value
         End Set
      End Property

      Public Property ClaimControlId() As Int32
         Get
            Return m_ClaimControlId
         End Get
         Set(value As Int32)
            m_ClaimControlId = value
         End Set
      End Property

      Public Property ClaimantNum() As Int32
         Get
            Return m_ClaimantNum
         End Get
         Set(value As Int32)
            m_ClaimantNum = value
         End Set
      End Property

      Public Property FeatureNum() As Int32
         Get
            Return m_FeatureNum
         End Get
         Set(value As Int32)
            m_FeatureNum = value
         End Set
      End Property

      Public Property FinancialsData() As Financials
         Get
            Return m_FinancialsData
         End Get
         Set(ByVal Value As Financials)
            m_FinancialsData = Value
         End Set
      End Property

   End Class

   <DataContract>
   Public Class ResponseData
      Inherits ResponseDataBase

   End Class

   <MessageContract(WrapperName:="AddReserves.Response")>
   Public Class Response
      Inherits ResponseBase(Of ResponseData)

   End Class
End Namespace
