' Defines the WCF message shapes for the GetAllInstallments billing call: a response payload
' carrying a success flag and a list of installment dates, plus message wrappers that pair the
' shared request and response bases with this namespace's data classes.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace BillingService.GetAllInstallments
   <DataContract()> _
   <KnownType(GetType(Diamond.Common.Objects.Billing.InstallmentDate))> _
   Public Class ResponseData
      Inherits ResponseDataBase

#Region "Declarations"

      <DataMember(Name:="Success", EmitDefaultValue:=False)> _
      Private m_Success As Boolean
      ''' <summary>
      ''' The collection is created with the object, so a sender adds dates to it through the
      ''' read-only property. An empty list is still written, because for a reference type only
      ''' Nothing counts as the default.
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

   <MessageContract(WrapperName:="GetAllInstallments.Request")> _
   Public Class Request
      Inherits RequestBase(Of RequestData)

   End Class

   <MessageContract(WrapperName:="GetAllInstallments.Response")> _
   Public Class Response
      Inherits ResponseBase(Of ResponseData)

   End Class
End Namespace
