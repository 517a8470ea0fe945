' Defines the GetProcessAccountReceivableMonthlyInfo exchange: the request names a year and a
' month. The response returns a success flag plus two lists of account receivable records of the
' same type. Request and Response bind these data classes to the shared generic bases under fixed
' wrapper names.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace BillingService.GetProcessAccountReceivableMonthlyInfo
   <DataContract()> _
   Public Class RequestData
      Inherits RequestDataBase

#Region "Declarations"

      ''' <summary>
      ''' Year and Month are plain integers, and nothing here limits their range, so a month outside
      ''' 1 to 12 passes through unchanged. A zero in either is omitted and reads back as zero.
      ''' </summary>
      <DataMember(Name:="Year", EmitDefaultValue:=False)> _
      Private m_Year As Integer
      <DataMember(Name:="Month", EmitDefaultValue:=False)> _
      Private m_Month As Integer

#End Region

#Region "Construction Logic"

#End Region

#Region "Properties"
      Public Property Year() As Integer
         Get
            Return m_Year
         End Get
         Set(value As Integer)
            m_Year = value
         End Set
      End Property

      Public Property Month() As Integer
         Get
            Return m_Month
         End Get
         Set(value As Integer)
            m_Month = value
         End Set
      End Property

#End Region

#Region "Methods"

#End Region

   End Class

   ''' <summary>
   ''' AccountReceivable is registered once as a known type and covers both lists below.
   ''' </summary>
   <DataContract()> _
   <KnownType(GetType(Diamond.Common.Objects.Billing.AccountReceivable))> _
   Public Class ResponseData
      Inherits ResponseDataBase

#Region "Declarations"

      <DataMember(Name:="Success", EmitDefaultValue:=False)> _
      Private m_Success As Boolean
      ''' <summary>
      ''' AccountReceivables and MonthlyAccountReceivables share one element type and are filled
      ''' separately. Which records land in each is set by the code that builds the response.
      ''' </summary>
      <DataMember(Name:="AccountReceivables", EmitDefaultValue:=False)> _
      Private m_AccountReceivables As New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Billing.AccountReceivable)
      <DataMember(Name:="MonthlyAccountReceivables", EmitDefaultValue:=False)> _
      Private m_MonthlyAccountReceivables As New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Billing.AccountReceivable)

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

      Public ReadOnly Property AccountReceivables() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Billing.AccountReceivable)
         Get
            Return m_AccountReceivables
         End Get
      End Property

      Public ReadOnly Property MonthlyAccountReceivables() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Billing.AccountReceivable)
         Get
            Return m_MonthlyAccountReceivables
         End Get
      End Property

#End Region

#Region "Methods"

#End Region

   End Class

   <MessageContract(WrapperName:="GetProcessAccountReceivableMonthlyInfo.Request")> _
   Public Class Request
      Inherits RequestBase(Of RequestData)

   End Class

   <MessageContract(WrapperName:="GetProcessAccountReceivableMonthlyInfo.Response")> _
   Public Class Response
      Inherits ResponseBase(Of ResponseData)

   End Class
End Namespace
