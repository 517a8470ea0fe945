' Returns one DiamondModuleVersion, with three serializer callbacks that have empty bodies.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Composer.Objects

Namespace DiamondComposerService.LoadModuleVersion

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Omitted when Nothing.
		''' </summary>
		<DataMember(Name:="DiamondModuleVersion", EmitDefaultValue:=False)> _
	   Public Property DiamondModuleVersion() As DiamondModuleVersion

		''' <summary>
		''' Runs after the object is read; currently changes no state.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(context As StreamingContext)
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(context As StreamingContext)
		End Sub

		''' <summary>
		''' Runs before the object is written; also empty.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(context As StreamingContext)
		End Sub
	End Class

	''' <summary>
	''' The body element is named LoadModuleVersion.Response.
	''' </summary>
	<MessageContract(WrapperName:="LoadModuleVersion.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
