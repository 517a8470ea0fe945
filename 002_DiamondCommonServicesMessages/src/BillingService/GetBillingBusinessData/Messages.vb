' Defines the GetBillingBusinessData exchange. The request names a policy and image number, can
' flag a pay plan change with a target pay plan id, and can mark the call as a preview. The
' response returns a success flag and one business data object. Request and Response bind these
' data classes to the shared generic bases under fixed wrapper names.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace BillingService.GetBillingBusinessData
   <DataContract()> _
   Public Class RequestData
      Inherits RequestDataBase

#Region "Declarations"

      <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
      Private m_PolicyId As Integer
      <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
      Private m_PolicyImageNum As Integer
      ''' <summary>
      ''' PayPlanChange and PayPlanId travel independently, and nothing here ties them together.
      ''' With defaults suppressed, a False flag or a zero id is simply absent from the message.
      ''' </summary>
      <DataMember(Name:="PayPlanChange", EmitDefaultValue:=False)> _
      Private m_PayPlanChange As Boolean
      <DataMember(Name:="PayPlanId", EmitDefaultValue:=False)> _
      Private m_PayPlanId As Integer
      ''' <summary>
      ''' IsPreview False is not written, so a receiver treats a missing element and a False value
      ''' the same way.
      ''' </summary>
      <DataMember(Name:="IsPreview", EmitDefaultValue:=False)> _
      Private m_IsPreview As Boolean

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

      Public Property PolicyImageNum() As Integer
         Get
            Return m_PolicyImageNum
         End Get
         Set(value As Integer)
            m_PolicyImageNum = value
         End Set
      End Property

      Public Property PayPlanChange() As Boolean
         Get
            Return m_PayPlanChange
         End Get
         Set(value As Boolean)
            m_PayPlanChange = value
         End Set
      End Property

      Public Property PayPlanId() As Integer
         Get
            Return m_PayPlanId
         End Get
         Set(value As Integer)
            m_PayPlanId = value
         End Set
      End Property

      Public Property IsPreview() As Boolean
         Get
            Return m_IsPreview
         End Get
         Set(value As Boolean)
            m_IsPreview = value
         End Set
      End Property

#End Region

#Region "Methods"

#End Region

   End Class

   <DataContract()> _
   <KnownType(GetType(Diamond.Common.Objects.Billing.BusinessData))> _
   Public Class ResponseData
      Inherits ResponseDataBase

#Region "Declarations"

      <DataMember(Name:="Success", EmitDefaultValue:=False)> _
      Private m_Success As Boolean
      ''' <summary>
      ''' A new BusinessData is created with each instance and the property is read-only, so senders
      ''' fill this object in place. It is written whenever it is not Nothing.
      ''' </summary>
      <DataMember(Name:="BusinessData", EmitDefaultValue:=False)> _
      Private m_BusinessData As New Diamond.Common.Objects.Billing.BusinessData

#End Region

#Region "Construction Logic"

      ''' <summary>
      ''' The field initializers above still run when code calls this constructor, but not when the
      ''' serializer rebuilds the object.
      ''' </summary>
      Public Sub New()

      End Sub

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

      Public ReadOnly Property BusinessData() As Diamond.Common.Objects.Billing.BusinessData
         Get
            Return m_BusinessData
         End Get
      End Property

#End Region

#Region "Methods"

#End Region

   End Class

   <MessageContract(WrapperName:="GetBillingBusinessData.Request")> _
   Public Class Request
      Inherits RequestBase(Of RequestData)

   End Class

   <MessageContract(WrapperName:="GetBillingBusinessData.Response")> _
   Public Class Response
      Inherits ResponseBase(Of ResponseData)

   End Class
End Namespace
