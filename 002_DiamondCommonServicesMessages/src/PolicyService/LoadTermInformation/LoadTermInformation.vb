' Defines the wire contract for LoadTermInformation: the request carries a policy id and the
' response a list of ReadOnlyImage items, using auto-properties that the serializer reads and
' writes through their accessors.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Namespace PolicyService.LoadTermInformation

#Region " Message Data "

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(EmitDefaultValue:=False)>
		Public Property PolicyId As Integer

	End Class

	<DataContract()>
	<KnownType(GetType(ReadOnlyImage))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A Nothing list is omitted and arrives as Nothing, so receivers must check for it before
		''' iterating.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property Items() As List(Of ReadOnlyImage)

	End Class

#End Region

#Region " Messages "

	<MessageContract(WrapperName:="LoadTermInformation.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadTermInformation.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

#End Region

End Namespace
