' Defines the request and response for loading EagleEye transmissions. The request carries only a
' policy id, the response returns a collection of EagleEyeTransmission objects, and both are
' wrapped in message contracts through the generic base classes.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty
Namespace ThirdPartyService.LoadEagleEyeTransmissions
<DataContract>
Public Class RequestData
	Inherits RequestDataBase

	''' <summary>
	''' A zero id is left out of the message and reads back as zero, because zero is the Integer
	''' default.
	''' </summary>
	<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer

	Property PolicyId() As Integer
		Get
			Return m_PolicyId
		End Get
		Set
			m_PolicyId = Value
		End Set
	End Property

End Class

<DataContract, KnownType(GetType(EagleEyeTransmission))>
Public Class ResponseData
	Inherits ResponseDataBase

	''' <summary>
	''' There is no lazy creation, so the getter returns Nothing when the member is absent and
	''' callers must check before iterating.
	''' </summary>
	<DataMember(Name:="EagleEyeTransmissions", EmitDefaultValue:=False)> Private m_EagleEyeTransmissions As InsCollection(Of EagleEyeTransmission)

	Property EagleEyeTransmissions() As InsCollection(Of EagleEyeTransmission)
		Get
			Return m_EagleEyeTransmissions
		End Get
		Set
			m_EagleEyeTransmissions = Value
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
''' Public request object for LoadEagleEyeTransmissions
''' </summary>
<MessageContract(WrapperName:="LoadEagleEyeTransmissions.Request")>
Public Class Request
	Inherits RequestBase(Of RequestData)

End Class
<MessageContract(WrapperName:="LoadEagleEyeTransmissions.Response")>
Public Class Response
	Inherits ResponseBase(Of ResponseData)

End Class
End Namespace
