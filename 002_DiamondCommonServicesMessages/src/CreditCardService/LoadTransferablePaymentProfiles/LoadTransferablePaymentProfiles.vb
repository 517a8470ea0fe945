' Defines the LoadTransferablePaymentProfiles message pair. The request names a source and a
' destination client and policy, and the response returns customer profile ids plus two
' collections of profile items. All members are auto-properties whose property names are used on
' the wire.
Imports System.Collections.Generic
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace CreditCardService.LoadTransferablePaymentProfiles
	<DataContract>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(EmitDefaultValue:=False)>
		Public Property DestinationClientId As Integer

		''' <summary>
		''' Nothing is omitted and read back as Nothing, while an empty sequence is written as an
		''' empty list, so the two stay distinct.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property DestinationPolicyIdentifiers As IEnumerable(Of Integer)

		<DataMember(EmitDefaultValue:=False)>
		Public Property SourceClientId As Integer

		<DataMember(EmitDefaultValue:=False)>
		Public Property SourcePolicyId As Integer

		<DataMember(EmitDefaultValue:=False)>
		Public Property OnlyTransferablePaymentProfiles As Boolean

	End Class

	<DataContract>
	<KnownType(GetType(LoadCustomerAndPaymentProfiles.DataItem))>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(EmitDefaultValue:=False)>
		Public Property DefaultPaymentProfileId As String

		<DataMember(EmitDefaultValue:=False)>
		Public Property DestinationCustomerProfileId As String

		<DataMember(EmitDefaultValue:=False)>
		Public Property DestinationProfiles As InsCollection(Of LoadCustomerAndPaymentProfiles.DataItem)

		<DataMember(EmitDefaultValue:=False)>
		Public Property SourceCustomerProfileId As String

		<DataMember(EmitDefaultValue:=False)>
		Public Property SourceProfiles As InsCollection(Of LoadCustomerAndPaymentProfiles.DataItem)

	End Class

	<MessageContract(WrapperName:="LoadTransferablePaymentProfiles.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadTransferablePaymentProfiles.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
