' Defines the GetCommissionOnPaidPremiumInfo exchange: the request carries a single system date.
' The response returns a success flag plus two lists of paid-premium commission records, one named
' for the current set and one for the prior month. Both lists share one element type, registered
' once as a known type.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace BillingService.GetCommissionOnPaidPremiumInfo
   <DataContract()> _
   Public Class RequestData
      Inherits RequestDataBase

#Region "Declarations"

      ''' <summary>
      ''' SysDate is omitted from the message when it equals its type's default, so a receiver
      ''' cannot tell a default date from one that was never set.
      ''' </summary>
      <DataMember(Name:="SysDate", EmitDefaultValue:=False)> _
      Private m_SysDate As InsDateTime

#End Region

#Region "Construction Logic"

#End Region

#Region "Properties"

      Public Property SysDate() As InsDateTime
         Get
            Return m_SysDate
         End Get
         Set(value As InsDateTime)
            m_SysDate = value
         End Set
      End Property

#End Region

#Region "Methods"

#End Region

   End Class

   <DataContract()> _
   <KnownType(GetType(Diamond.Common.Objects.Policy.Agency.AgencyCommissionPaidPremium))> _
   Public Class ResponseData
      Inherits ResponseDataBase

#Region "Declarations"

      ''' <summary>
      ''' Each list is created with the response and exposed through a read-only property, so the
      ''' two are filled independently and can differ in size.
      ''' </summary>
      <DataMember(Name:="PolicyInfos", EmitDefaultValue:=False)> _
      Private m_PolicyInfos As New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommissionPaidPremium)
      ''' <summary>
      ''' This list holds the same record type as PolicyInfos. Which records go into which list is
      ''' decided by the code that fills the response.
      ''' </summary>
      <DataMember(Name:="PriorMonthPolicyInfos", EmitDefaultValue:=False)> _
      Private m_PriorMonthPolicyInfos As New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommissionPaidPremium)
      <DataMember(Name:="Success", EmitDefaultValue:=False)> _
      Private m_Success As Boolean

#End Region

#Region "Construction Logic"

#End Region

#Region "Properties"

      Public ReadOnly Property PolicyInfos() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommissionPaidPremium)
         Get
            Return m_PolicyInfos
         End Get
      End Property

      Public ReadOnly Property PriorMonthPolicyInfos() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommissionPaidPremium)
         Get
            Return m_PriorMonthPolicyInfos
         End Get
      End Property

      Public Property Success() As Boolean
         Get
            Return m_Success
         End Get
         Set(ByVal value As Boolean)
            m_Success = value
         End Set
      End Property

#End Region

#Region "Methods"

#End Region

   End Class

   <MessageContract(WrapperName:="GetCommissionOnPaidPremiumInfo.Request")> _
   Public Class Request
      Inherits RequestBase(Of RequestData)

   End Class

   <MessageContract(WrapperName:="GetCommissionOnPaidPremiumInfo.Response")> _
   Public Class Response
      Inherits ResponseBase(Of ResponseData)

   End Class
End Namespace
