Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects


Namespace UtilityService.LoadPhoneCarriers

	''' <summary>
	''' Declares no members, so a request carries only the fields that RequestDataBase defines.
	''' </summary>
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

	End Class

	''' <summary>
	''' KnownType lists PhoneCarrierType as a known type for the data contract serializer when it
	''' handles this contract.
	''' </summary>
	<DataContract()> _
	<KnownType(GetType(PhoneCarrierType))> _
	Public Class ResponseData
		Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing collection is omitted, while an empty one is still sent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property PhoneCarriers As InsCollection(Of PhoneCarrierType)

    End Class

	''' <summary>
	''' WrapperName sets the wrapper element name of the message body to LoadPhoneCarriers.Request.
	''' </summary>
	<MessageContract(WrapperName:="LoadPhoneCarriers.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	''' <summary>
	''' WrapperName sets the response body's wrapper element name to LoadPhoneCarriers.Response.
	''' </summary>
	<MessageContract(WrapperName:="LoadPhoneCarriers.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
