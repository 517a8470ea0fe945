' Defines the contracts for validating a ThirdParty object. The request carries the ThirdParty,
' and the response declares no members of its own beyond what ResponseDataBase provides.
Imports Diamond.Common.Services.Messages.MessageHeaders
Imports Diamond.Common.Services.Messages.MessageBases
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Services.Messages.DataContracts
Imports Diamond.Common.Objects.Claims.LossNotice
Imports Diamond.Common.Objects

Namespace ClaimsService.Validate3rdParty
<DataContract()>
Public Class RequestData
	Inherits RequestDataBase

#Region " Public Properties "
#Region " Data Members "
	''' <summary>
	''' When left Nothing, the ThirdParty is omitted by EmitDefaultValue False and the service
	''' receives Nothing.
	''' </summary>
	<DataMember(Name:="ThirdParty", EmitDefaultValue:=False)>
	Private m_ThirdParty As ThirdParty
#End Region

	Public Property ThirdParty() As ThirdParty
		Get
			Return m_ThirdParty
		End Get
		Set(ByVal value As ThirdParty)
			m_ThirdParty = value
		End Set
	End Property

#End Region
End Class

''' <summary>
''' KnownType registers DiamondValidation with the serializer, so instances of it can appear in the
''' response graph even though no member here declares that type.
''' </summary>
<DataContract()>
<KnownType(GetType(DiamondValidation))>
Public Class ResponseData
	Inherits ResponseDataBase

End Class

<MessageContract(WrapperName:="Validate3rdParty.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)

End Class

<MessageContract(WrapperName:="Validate3rdParty.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)

End Class
End Namespace
