' Defines the GetProcessFutureCashInfo exchange, which sends a system date and returns a success
' flag with a list of policy images. The Request and Response wrappers bind these data classes to
' the shared generic bases.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace BillingService.GetProcessFutureCashInfo
   <DataContract()> _
   Public Class RequestData
      Inherits RequestDataBase

#Region "Declarations"

      ''' <summary>
      ''' A SysDate equal to its type's default is not written and reads back as that default.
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
   <KnownType(GetType(Diamond.Common.Objects.Policy.Image))> _
   Public Class ResponseData
      Inherits ResponseDataBase

#Region "Declarations"

      ''' <summary>
      ''' A False Success is omitted, so an absent element and a failed result read the same.
      ''' </summary>
      <DataMember(Name:="Success", EmitDefaultValue:=False)> _
      Private m_Success As Boolean
      ''' <summary>
      ''' The list holds policy images, which are registered above as a known type. It is created
      ''' with the response and filled through the read-only Images getter.
      ''' </summary>
      <DataMember(Name:="Images", EmitDefaultValue:=False)> _
      Private m_Images As New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.Image)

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

      Public ReadOnly Property Images() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.Image)
         Get
            Return m_Images
         End Get
      End Property

#End Region

#Region "Methods"

#End Region

   End Class

   <MessageContract(WrapperName:="GetProcessFutureCashInfo.Request")> _
   Public Class Request
      Inherits RequestBase(Of RequestData)

   End Class

   <MessageContract(WrapperName:="GetProcessFutureCashInfo.Response")> _
   Public Class Response
      Inherits ResponseBase(Of ResponseData)

   End Class
End Namespace
