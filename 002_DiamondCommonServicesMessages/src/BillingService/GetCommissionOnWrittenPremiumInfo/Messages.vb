' Defines the GetCommissionOnWrittenPremiumInfo exchange, which sends a system date and returns a
' success flag with one list of written-premium commission records. It follows the paid-premium
' exchange above but carries no prior-month list.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace BillingService.GetCommissionOnWrittenPremiumInfo
   <DataContract()> _
   Public Class RequestData
      Inherits RequestDataBase

#Region "Declarations"

      ''' <summary>
      ''' A SysDate equal to its type's default is not written, and the receiver then reads back
      ''' that default.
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

   ''' <summary>
   ''' Registers AgencyCommissionWrittenPremium as a known type so the serializer accepts it in this
   ''' contract.
   ''' </summary>
   <DataContract()> _
   <KnownType(GetType(Diamond.Common.Objects.Policy.Agency.AgencyCommissionWrittenPremium))> _
   Public Class ResponseData
      Inherits ResponseDataBase

#Region "Declarations"

      ''' <summary>
      ''' The list is created once per response and is reachable only through the read-only
      ''' PolicyInfos getter, so senders append records rather than swap the list.
      ''' </summary>
      <DataMember(Name:="PolicyInfos", EmitDefaultValue:=False)> _
      Private m_PolicyInfos As New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommissionWrittenPremium)
      <DataMember(Name:="Success", EmitDefaultValue:=False)> _
      Private m_Success As Boolean

#End Region

#Region "Construction Logic"

#End Region

#Region "Properties"

      Public ReadOnly Property PolicyInfos() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommissionWrittenPremium)
         Get
            Return m_PolicyInfos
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

   <MessageContract(WrapperName:="GetCommissionOnWrittenPremiumInfo.Request")> _
   Public Class Request
      Inherits RequestBase(Of RequestData)

   End Class

   <MessageContract(WrapperName:="GetCommissionOnWrittenPremiumInfo.Response")> _
   Public Class Response
      Inherits ResponseBase(Of ResponseData)

   End Class
End Namespace
