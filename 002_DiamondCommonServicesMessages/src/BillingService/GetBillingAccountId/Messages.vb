' Defines the GetBillingAccountId exchange: the request carries one policy id and the response
' returns a success flag and a single billing account id. Request and Response only bind these
' data classes to the shared generic bases under fixed wrapper names.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace BillingService.GetBillingAccountId
   <DataContract()> _
   Public Class RequestData
      Inherits RequestDataBase

#Region "Declarations"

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
         Set(ByVal value As Integer)
            m_PolicyId = value
         End Set
      End Property

#End Region

#Region "Methods"

#End Region

   End Class

   <DataContract()> _
   Public Class ResponseData
      Inherits ResponseDataBase

#Region "Declarations"

      ''' <summary>
      ''' Because defaults are not emitted, a reply with Success False and BillingAccountId zero
      ''' writes neither element, and the receiver reads both back as their defaults.
      ''' </summary>
      <DataMember(Name:="Success", EmitDefaultValue:=False)> _
      Private m_Success As Boolean
      <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> _
      Private m_BillingAccountId As Integer

#End Region

#Region "Construction Logic"

      ''' <summary>
      ''' The empty public constructor adds nothing beyond the field defaults, and the DataContract
      ''' serializer does not call it when reading a message.
      ''' </summary>
      Public Sub New()

      End Sub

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
      Public Property BillingAccountId() As Integer
         Get
            Return m_BillingAccountId
         End Get
         Set(ByVal value As Integer)
            m_BillingAccountId = value
         End Set
      End Property

#End Region

#Region "Methods"

#End Region

   End Class

   <MessageContract(WrapperName:="GetBillingAccountId.Request")> _
   Public Class Request
      Inherits RequestBase(Of RequestData)

   End Class

   <MessageContract(WrapperName:="GetBillingAccountId.Response")> _
   Public Class Response
      Inherits ResponseBase(Of ResponseData)

   End Class
End Namespace
