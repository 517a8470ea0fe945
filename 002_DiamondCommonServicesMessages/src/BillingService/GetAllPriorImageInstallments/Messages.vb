' Carries the request and response for the GetAllPriorImageInstallments billing call. A caller
' fills RequestData with a policy id and an image number, and the Request wrapper carries it under
' its wrapper name. The reply comes back in the Response wrapper as ResponseData, holding a
' success flag and an installment-date list.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace BillingService.GetAllPriorImageInstallments
   <DataContract()> _
   Public Class RequestData
      Inherits RequestDataBase

#Region "Declarations"

      ''' <summary>
      ''' With EmitDefaultValue off, a zero PolicyId or PolicyImageNum is left out of the message
      ''' and reads back as zero, so zero cannot be told apart from a value that was never set.
      ''' </summary>
      <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
      Private m_PolicyId As Integer
      <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
      Private m_PolicyImageNum As Integer

#End Region

#Region "Construction Logic"

#End Region

#Region "Properties"

      Public Property PolicyId() As Integer
         Get
            Return m_PolicyId
         End Get
         Set(ByVal value As Integer)
            m_PolicyId = value
         End Set
      End Property
      Public Property PolicyImageNum() As Integer
         Get
            Return m_PolicyImageNum
         End Get
         Set(ByVal value As Integer)
            m_PolicyImageNum = value
         End Set
      End Property      

#End Region

#Region "Methods"

#End Region

   End Class

   <DataContract()> _
   <KnownType(GetType(Diamond.Common.Objects.Billing.InstallmentDate))> _
   Public Class ResponseData
      Inherits ResponseDataBase

#Region "Declarations"

      <DataMember(Name:="Success", EmitDefaultValue:=False)> _
      Private m_Success As Boolean
      ''' <summary>
      ''' Field initializers do not run when the DataContract serializer rebuilds this object, so on
      ''' the receiving side this list is whatever the message held.
      ''' </summary>
      <DataMember(Name:="InstallmentDates", EmitDefaultValue:=False)> _
      Private m_InstallmentDates As New InsCollection(Of Diamond.Common.Objects.Billing.InstallmentDate)

#End Region

#Region "Construction Logic"

#End Region

#Region "Properties"

      Public Property Success() As Boolean
         Get
            Return m_Success
         End Get
         Set(ByVal value As Boolean)
            m_Success = value
         End Set
      End Property
      Public ReadOnly Property InstallmentDates() As InsCollection(Of Diamond.Common.Objects.Billing.InstallmentDate)
         Get
            Return m_InstallmentDates
         End Get
      End Property

#End Region

#Region "Methods"

#End Region

   End Class

   <MessageContract(WrapperName:="GetAllPriorImageInstallments.Request")> _
   Public Class Request
      Inherits RequestBase(Of RequestData)

   End Class

   <MessageContract(WrapperName:="GetAllPriorImageInstallments.Response")> _
   Public Class Response
      Inherits ResponseBase(Of ResponseData)

   End Class
End Namespace
