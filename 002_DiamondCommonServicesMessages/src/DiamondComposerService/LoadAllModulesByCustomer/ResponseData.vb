' Returns a customer's modules as a collection, with three serializer callbacks that currently do
' nothing.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Objects

Namespace DiamondComposerService.LoadAllModulesByCustomer

	''' <summary>
	''' KnownType registers DiamondModule with the data contract serializer for this contract.
	''' </summary>
	<DataContract(), _
	   KnownType(GetType(DiamondModule))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="DiamondModules", EmitDefaultValue:=False)> _
		 Public Property DiamondModules() As InsCollection(Of DiamondModule)

		''' <summary>
		''' Called after deserialization; the body is empty, so no fix-up happens.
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

End Namespace
