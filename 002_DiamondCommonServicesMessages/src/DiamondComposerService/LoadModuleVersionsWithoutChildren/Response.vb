' Returns a collection of module versions in their no-children form, with empty serializer
' callbacks.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Objects

Namespace DiamondComposerService.LoadModuleVersionsWithoutChildren

	''' <summary>
	''' Registers DiamondModuleVersionNoChildren as a known type with the data contract serializer.
	''' </summary>
	<DataContract(), _
	   KnownType(GetType(DiamondModuleVersionNoChildren))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A Nothing collection is dropped from the payload; an empty collection is still sent.
		''' </summary>
		<DataMember(Name:="DiamondModuleVersions", EmitDefaultValue:=False)> _
 Public Property DiamondModuleVersions() As InsCollection(Of DiamondModuleVersionNoChildren)

		''' <summary>
		''' Empty callback; nothing is adjusted after reading.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(context As StreamingContext)
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(context As StreamingContext)
		End Sub

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(context As StreamingContext)
		End Sub
	End Class

	<MessageContract(WrapperName:="LoadModuleVersionsWithoutChildren.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
