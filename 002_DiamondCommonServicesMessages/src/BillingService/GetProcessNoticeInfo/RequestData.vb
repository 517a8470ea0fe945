' Holds the request data for the GetProcessNoticeInfo call: a billing notice type and a system
' date, both sent through DataContract serialization.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Billing
Imports Diamond.Common.Objects

Namespace BillingService.GetProcessNoticeInfo
   <DataContract()> _
   Public Class RequestData
      Inherits RequestDataBase

#Region "Declarations"

      ''' <summary>
      ''' This field is typed as the BillingNoticeType enum. With defaults suppressed, the enum's
      ''' zero value is left out of the message and reads back as zero.
      ''' </summary>
      <DataMember(Name:="NoticeTypeId", EmitDefaultValue:=False)> _
      Private m_NoticeTypeId As BillingNoticeType
      <DataMember(Name:="SysDate", EmitDefaultValue:=False)> _
      Private m_SysDate As InsDateTime

#End Region

#Region "Construction Logic"

#End Region

#Region "Properties"

      Public Property NoticeTypeId() As BillingNoticeType
         Get
            Return m_NoticeTypeId
         End Get
         Set(value As BillingNoticeType)
            m_NoticeTypeId = value
         End Set
      End Property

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

End Namespace
