' Defines the messages for saving a policy's EFT account information along with a flag saying
' whether EFT is required. The response has no fields of its own.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace EFTService.SavePolicyEftInfo

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="EFTAccountPolicy", EmitDefaultValue:=False)>
		Private m_EFTAccountPolicy As Objects.EFT.EftAccountPolicy

		''' <summary>
		''' A False flag is not written, and the receiver reads False by default, so an omitted flag
		''' and an explicit False arrive the same way.
		''' </summary>
		<DataMember(Name:="RequireEFT", EmitDefaultValue:=False)>
		Private m_RequireEFT As Boolean

		Public Property EFTAccountPolicy() As Objects.EFT.EftAccountPolicy
			Get
				Return m_EFTAccountPolicy
			End Get
			Set(ByVal value As Objects.EFT.EftAccountPolicy)
				m_EFTAccountPolicy = value
			End Set
		End Property

		Public Property RequireEFT() As Boolean
			Get
				Return m_RequireEFT
			End Get
			Set(ByVal value As Boolean)
				m_RequireEFT = value
			End Set
		End Property

	End Class
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

	End Class
	<MessageContract(WrapperName:="SavePolicyEftInfo.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData) : End Class
	<MessageContract(WrapperName:="SavePolicyEftInfo.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData) : End Class
End Namespace
