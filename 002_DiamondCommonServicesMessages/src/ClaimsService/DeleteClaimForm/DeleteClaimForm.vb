' Defines the wire contract for deleting a claim form. The caller fills a RequestData with the
' user, the claim control id, the form id and the claimant, feature and transaction numbers, then
' wraps it in Request. The service answers with a Response whose ResponseData carries a single
' Success flag.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.DeleteClaimForm

#Region " Request Data "
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

#Region "Member Definitions"
		''' <summary>
		''' Members marked EmitDefaultValue False are left out of the message while they hold their
		''' default. A User of Nothing, or a ClaimControlId or ClaimFormId of 0, simply does not
		''' appear, and the receiver reads the same default.
		''' </summary>
		<DataMember(Name:="User", EmitDefaultValue:=False)> _
		Private m_User As Diamond.Common.Objects.User
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
		Private m_ClaimControlId As Integer
		''' <summary>
		''' The three number fields start at -1 and are always written, even when they hold 0, so
		''' whatever the caller set reaches the service. The -1 initializer only applies to objects
		''' built in code, because the data contract serializer does not run field initializers when
		''' it reads a message.
		''' </summary>
		<DataMember(Name:="ClaimantNum", EmitDefaultValue:=True)> _
		Private m_ClaimantNum As Integer = -1
		<DataMember(Name:="FeatureNum", EmitDefaultValue:=True)> _
		Private m_FeatureNum As Integer = -1
		<DataMember(Name:="TransactionNum", EmitDefaultValue:=True)> _
		Private m_TransactionNum As Integer = -1
		<DataMember(Name:="ClaimFormId", EmitDefaultValue:=False)> _
		Private m_ClaimFormId As Integer
#End Region

#Region "Properties"
		Public Property User() As Diamond.Common.Objects.User
			Get
				Return m_User
			End Get
			Set(ByVal value As Diamond.Common.Objects.User)
				m_User = value
			End Set
		End Property

		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimControlId = Value
			End Set
		End Property

		Public Property ClaimantNum() As Integer
			Get
				Return m_ClaimantNum
			End Get
			Set(ByVal Value As Integer)
				m_ClaimantNum = Value
			End Set
		End Property

		Public Property FeatureNum() As Integer
			Get
				Return m_FeatureNum
			End Get
			Set(ByVal Value As Integer)
				m_FeatureNum = Value
			End Set
		End Property

		Public Property TransactionNum() As Integer
			Get
				Return m_TransactionNum
			End Get
			Set(ByVal Value As Integer)
				m_TransactionNum = Value
			End Set
		End Property
		Public Property ClaimFormId() As Integer
			Get
				Return m_ClaimFormId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimFormId = Value
			End Set
		End Property

#End Region

	End Class
#End Region

#Region " Response Data "
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region "Member Definitions"
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean
#End Region

#Region "Properties"
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal Value As Boolean)
				m_Success = Value
			End Set
		End Property

#End Region


	End Class
#End Region

#Region " Request Message "
	<ServiceModel.MessageContract(WrapperName:="DeleteClaimForm.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
#End Region

#Region " Response Message "
	<ServiceModel.MessageContract(WrapperName:="DeleteClaimForm.Response")> _
Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
#End Region

End Namespace
