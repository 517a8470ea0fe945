' Message types for loading payment profiles that can move between a source client and policy and
' a destination client and its policies. The response returns the source and destination customer
' profile ids, the default payment profile id, and the profiles on each side as DataItem
' collections. Request and Response wrap the payloads as WCF messages.
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.EFTService.LoadCustomerAndPaymentProfiles

Namespace EFTService.LoadTransferablePaymentProfiles
	<Runtime.Serialization.DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' These DataMembers set no Name, so element names follow the property names and renaming a
		''' property changes the message contract.
		''' </summary>
		<Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
		Public Property DestinationClientId As Integer

		''' <summary>
		''' A Nothing sequence omits the element entirely.
		''' </summary>
		<Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
		Public Property DestinationPolicyIdentifiers As IEnumerable(Of Integer)

		<Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
		Public Property SourceClientId As Integer

		<Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
		Public Property SourcePolicyId As Integer

		''' <summary>
		''' False is not written and reads back as False.
		''' </summary>
		<Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
		Public Property OnlyTransferablePaymentProfiles As Boolean
	End Class

	<Runtime.Serialization.DataContract()>
	<Runtime.Serialization.KnownType(GetType(DataItem))>
	Public Class ResponseData
		Inherits ResponseDataBase

		<Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
		Public Property DefaultPaymentProfileId As String

		<Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
		Public Property DestinationCustomerProfileId As String

		<Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
		Public Property DestinationProfiles As InsCollection(Of DataItem)

		<Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
		Public Property SourceCustomerProfileId As String

		<Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
		Public Property SourceProfiles As InsCollection(Of DataItem)

	End Class

	<ServiceModel.MessageContract(WrapperName:="LoadTransferablePaymentProfiles.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<ServiceModel.MessageContract(WrapperName:="LoadTransferablePaymentProfiles.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
