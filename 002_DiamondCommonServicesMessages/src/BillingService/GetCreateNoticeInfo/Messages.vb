' Defines the GetCreateNoticeInfo exchange. A caller sends one policy id. The response brings back
' a success flag, a policy object, an invoice, and lists of notices, future notices, activity
' orders and filing infos. Each object and list is created when the response is built and exposed
' read-only, so the service fills them in place and the caller reads everything from one reply.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace BillingService.GetCreateNoticeInfo
   <DataContract()> _
   Public Class RequestData
      Inherits RequestDataBase

#Region "Declarations"

      ''' <summary>
      ''' The only input is the policy id, and a zero id is left off the message.
      ''' </summary>
      <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
      Private m_PolicyId As Integer

#End Region

#Region "Construction Logic"

#End Region

#Region "Properties"

      Public Property PolicyId() As Integer
         Get
            Return m_PolicyId
         End Get
         Set(value As Integer)
            m_PolicyId = value
         End Set
      End Property

#End Region

#Region "Methods"

#End Region

   End Class

   ''' <summary>
   ''' Each of the six object and element types carried below is listed as a known type, so the
   ''' serializer accepts them in this contract.
   ''' </summary>
   <DataContract()> _
   <KnownType(GetType(Diamond.Common.Objects.Policy.Policy))> _
   <KnownType(GetType(Diamond.Common.Objects.Billing.Notice))> _
   <KnownType(GetType(Diamond.Common.Objects.Billing.FutureNotice))> _
   <KnownType(GetType(Diamond.Common.Objects.Billing.ActivityOrder))> _
   <KnownType(GetType(Diamond.Common.Objects.Policy.FilingInfo))> _
   <KnownType(GetType(Diamond.Common.Objects.Billing.Invoice))> _
   Public Class ResponseData
      Inherits ResponseDataBase

#Region "Declarations"

      ''' <summary>
      ''' Success False is left out, so a receiver sees the same value whether the call failed or
      ''' the element was never written.
      ''' </summary>
      <DataMember(Name:="Success", EmitDefaultValue:=False)> _
      Private m_Success As Boolean
      ''' <summary>
      ''' Policy and Invoice are single objects created with the response. Because they start out
      ''' not Nothing on the sending side, they are written even when left unfilled.
      ''' </summary>
      <DataMember(Name:="Policy", EmitDefaultValue:=False)> _
      Private m_Policy As New Diamond.Common.Objects.Policy.Policy
      ''' <summary>
      ''' The four lists are independent of one another. An empty list is still written, since only
      ''' Nothing counts as the default value.
      ''' </summary>
      <DataMember(Name:="Notices", EmitDefaultValue:=False)> _
      Private m_Notices As New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Billing.Notice)
      <DataMember(Name:="FutureNotices", EmitDefaultValue:=False)> _
      Private m_FutureNotices As New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Billing.FutureNotice)
      <DataMember(Name:="ActivityOrders", EmitDefaultValue:=False)> _
      Private m_ActivityOrders As New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Billing.ActivityOrder)
      <DataMember(Name:="FilingInfos", EmitDefaultValue:=False)> _
      Private m_FilingInfos As New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.FilingInfo)
      <DataMember(Name:="Invoice", EmitDefaultValue:=False)> _
      Private m_Invoice As New Diamond.Common.Objects.Billing.Invoice

#End Region

#Region "Construction Logic"

#End Region

#Region "Properties"

      Public Property Success() As Boolean
         Get
            Return m_Success
         End Get
         Set(value As Boolean)
            m_Success = value
         End Set
      End Property

      ''' <summary>
      ''' No setter is offered, so callers can change this policy's contents but cannot swap in
      ''' another instance.
      ''' </summary>
      Public ReadOnly Property Policy() As Diamond.Common.Objects.Policy.Policy
         Get
            Return m_Policy
         End Get
      End Property

      Public ReadOnly Property Notices() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Billing.Notice)
         Get
            Return m_Notices
         End Get
      End Property

      Public ReadOnly Property FutureNotices() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Billing.FutureNotice)
         Get
            Return m_FutureNotices
         End Get
      End Property

      Public ReadOnly Property ActivityOrders() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Billing.ActivityOrder)
         Get
            Return m_ActivityOrders
         End Get
      End Property

      Public ReadOnly Property FilingInfos() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.FilingInfo)
         Get
            Return m_FilingInfos
         End Get
      End Property

      Public ReadOnly Property Invoice() As Diamond.Common.Objects.Billing.Invoice
         Get
            Return m_Invoice
         End Get
      End Property

#End Region

#Region "Methods"

#End Region

   End Class

   <MessageContract(WrapperName:="GetCreateNoticeInfo.Request")> _
   Public Class Request
      Inherits RequestBase(Of RequestData)

   End Class

   <MessageContract(WrapperName:="GetCreateNoticeInfo.Response")> _
   Public Class Response
      Inherits ResponseBase(Of ResponseData)

   End Class
End Namespace
