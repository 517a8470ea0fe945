' Defines the messages for saving a claim care provider, wrapped in SaveCareProvider message
' classes. The request carries one CareProvider object. The reply returns the saved provider's id
' as a Long, a success flag and a DiamondValidation result.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums

Namespace ClaimsService.SaveCareProvider

#Region " Request Data "
	<DataContract()> _
		Public Class RequestData
		Inherits RequestDataBase

#Region "Member Definitions"
		''' <summary>
		''' The New initializer only helps objects created in code. The serializer skips it when
		''' reading, so a request whose provider was Nothing arrives with this field Nothing, and
		''' the getter does not replace it.
		''' </summary>
		<DataMember(Name:="ClaimCareProvider", EmitDefaultValue:=False)> _
		Private m_ClaimCareProvider As New CareProvider
#End Region

#Region "Properties"

		Public Property ClaimCareProvider() As CareProvider
			Get
				Return m_ClaimCareProvider
			End Get
			Set(ByVal Value As CareProvider)
				m_ClaimCareProvider = Value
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
		<DataMember(Name:="ClaimCareProviderId", EmitDefaultValue:=False)> _
		Private m_ClaimCareProviderId As Long
		''' <summary>
		''' The property is named Success, but the element on the wire is Successful, so any client
		''' that matches by element name must use Successful.
		''' </summary>
		<DataMember(Name:="Successful", EmitDefaultValue:=False)> _
		Private m_Success As Boolean
		<DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)> _
		Private m_DiamondValidation As DiamondValidation
#End Region

#Region "Properties"
		Public Property ClaimCareProviderId() As Long
			Get
				Return m_ClaimCareProviderId
			End Get
			Set(ByVal Value As Long)
				m_ClaimCareProviderId = Value
			End Set
		End Property
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal Value As Boolean)
				m_Success = Value
			End Set
		End Property
		Public Property DiamondValidation() As DiamondValidation
			Get
				Return m_DiamondValidation
			End Get
			Set(ByVal Value As DiamondValidation)
				m_DiamondValidation = Value
			End Set
		End Property

#End Region


	End Class
#End Region

#Region " Request Message "
	<ServiceModel.MessageContract(WrapperName:="SaveCareProvider.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
#End Region

#Region " Response Message "
	<ServiceModel.MessageContract(WrapperName:="SaveCareProvider.Response")> _
Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
#End Region

End Namespace
