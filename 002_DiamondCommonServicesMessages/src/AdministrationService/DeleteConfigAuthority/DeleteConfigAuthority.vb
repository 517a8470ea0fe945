' Defines the messages for deleting a configuration authority: the request carries a whole
' ConfigAuthority object, and the response adds no members beyond ResponseDataBase.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports diamond.Common.Objects.Administration


Namespace AdministrationService.DeleteConfigAuthority

	<DataContract()>
	<KnownType(GetType(ConfigAuthority))>
	Public Class RequestData

		Inherits RequestDataBase


		''' <summary>
		''' Left as Nothing, the element is omitted and the receiver also gets Nothing; the field is
		''' Protected, so derived data classes can read it directly.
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

	<MessageContract(WrapperName:="DeleteConfigAuthority.Request")> _
	Public Class Request

		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="DeleteConfigAuthority.Response")> _
	Public Class Response

		Inherits ResponseBase(Of ResponseData)

	End Class


End Namespace
