' Defines the GetBillingStatement exchange, in which a policy id goes out and a success flag with
' a list of billing statements comes back. The Request and Response wrappers give the message body
' a fixed wrapper element name and bind it to these data classes.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace BillingService.GetBillingStatement
   <DataContract()> _
   Public Class RequestData
      Inherits RequestDataBase

#Region "Declarations"

      ''' <summary>
      ''' Only a non-zero PolicyId appears on the wire, because default values are suppressed.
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
         Set(ByVal value As Integer)
            m_PolicyId = value
         End Set
      End Property

#End Region

#Region "Methods"

#End Region

   End Class

   <DataContract()> _
   <KnownType(GetType(Diamond.Common.Objects.Billing.Statement))> _
   Public Class ResponseData
      Inherits ResponseDataBase

#Region "Declarations"

      <DataMember(Name:="Success", EmitDefaultValue:=False)> _
      Private m_Success As Boolean
      ''' <summary>
      ''' The statement list is created with the response and never replaced by code here, so
      ''' callers add to it through the Statements getter.
      ''' </summary>
      <DataMember(Name:="Statements", EmitDefaultValue:=False)> _
      Private m_Statements As New InsCollection(Of Diamond.Common.Objects.Billing.Statement)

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
      Public ReadOnly Property Statements() As InsCollection(Of Diamond.Common.Objects.Billing.Statement)
         Get
            Return m_Statements
         End Get
      End Property

#End Region

#Region "Methods"

#End Region

   End Class

   <MessageContract(WrapperName:="GetBillingStatement.Request")> _
   Public Class Request
      Inherits RequestBase(Of RequestData)

   End Class

   <MessageContract(WrapperName:="GetBillingStatement.Response")> _
   Public Class Response
      Inherits ResponseBase(Of ResponseData)

   End Class
End Namespace
