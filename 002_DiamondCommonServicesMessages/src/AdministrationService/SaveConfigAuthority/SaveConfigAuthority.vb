' Defines the messages for saving a configuration authority: the request carries one
' ConfigAuthority object and the response adds no members beyond ResponseDataBase.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports diamond.Common.Objects.Administration


Namespace AdministrationService.SaveConfigAuthority

	<DataContract()>
	<KnownType(GetType(ConfigAuthority))>
	Public Class RequestData

		Inherits RequestDataBase

		''' <summary>
		''' Protected, so derived data classes can set it directly; a Nothing value is left out of
		''' the message.
		''' </summary>
		<DataMember(Name:="ConfigAuthority", EmitDefaultValue:=False)>
		Protected m_ConfigAuthority As ConfigAuthority

		Public Property ConfigAuthority() As ConfigAuthority
			Get
				Return m_ConfigAuthority
			End Get
			Set(ByVal value As ConfigAuthority)
				m_ConfigAuthority = value
			End Set
		End Property

	End Class


	<DataContract()> _
	<KnownType(GetType(ConfigAuthority))> _
   Public Class ResponseData
		Inherits ResponseDataBase


	End Class

	''' <summary>
	''' The data has the same shape as the DeleteConfigAuthority request, so only the wrapper names
	''' mark these messages as the save operation.
	''' </summary>
	<MessageContract(WrapperName:="SaveConfigAuthority.Request")> _
   Public Class Request

		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="SaveConfigAuthority.Response")> _
	Public Class Response

		Inherits ResponseBase(Of ResponseData)

	End Class


End Namespace
