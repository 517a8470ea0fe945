' Defines the messages for loading an integration token. The request sends a token string, and the
' response reports Success along with an IntegrationToken, a DiamondSecurityToken and a trusted
' token string. Both data classes are wrapped by Request and Response through the generic message
' base classes.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.LoadIntegrationToken
<DataContract>
Public Class RequestData
	Inherits RequestDataBase

	''' <summary>
	''' The token has no initializer and no null guard, so an unset token is Nothing and is left out
	''' of the message.
	''' </summary>
	<DataMember(Name:="Token", EmitDefaultValue:=False)> Private m_Token As String
	
	Property Token() As String
		Get
			Return m_Token
		End Get
		Set
			m_Token = Value
		End Set
	End Property


End Class

<DataContract>
Public Class ResponseData
	Inherits ResponseDataBase

	''' <summary>
	''' False is the default, so it is omitted when sent, and a receiver cannot tell an explicit
	''' False from a missing member.
	''' </summary>
	<DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
	''' <summary>
	''' Like the other two token members below it, this field has no fallback in its getter, so it
	''' reads as Nothing whenever the response left it out.
	''' </summary>
	<DataMember(Name:="IntegrationToken", EmitDefaultValue:=False)> Private m_IntegrationToken As IntegrationToken
	<DataMember(Name:="DiamondSecurityToken", EmitDefaultValue:=False)> Private m_DiamondSecurityToken As DiamondSecurityToken
	<DataMember(Name:="DiamondTrustedSecurityToken", EmitDefaultValue:=False)> Private m_DiamondTrustedSecurityToken As String


	Property Success() As Boolean
		Get
			Return m_Success
		End Get
		Set
			m_Success = Value
		End Set
	End Property

	Property IntegrationToken() As IntegrationToken
		Get
			Return m_IntegrationToken
		End Get
		Set
			m_IntegrationToken = Value
		End Set
	End Property

	Property DiamondSecurityToken() As DiamondSecurityToken
		Get
			Return m_DiamondSecurityToken
		End Get
		Set
			m_DiamondSecurityToken = Value
		End Set
	End Property

	Property DiamondTrustedSecurityToken() As String
		Get
			Return m_DiamondTrustedSecurityToken
		End Get
		Set
			m_DiamondTrustedSecurityToken = Value
		End Set
	End Property


	<OnSerializing()>
	Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

	End Sub

	<OnSerialized()>
	Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

	End Sub

	<OnDeserialized()>
	Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

	End Sub

End Class


''' <summary>
''' Public request object for LoadIntegrationToken
''' </summary>
<MessageContract(WrapperName:="LoadIntegrationToken.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)

End Class
<MessageContract(WrapperName:="LoadIntegrationToken.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)

End Class
End Namespace
