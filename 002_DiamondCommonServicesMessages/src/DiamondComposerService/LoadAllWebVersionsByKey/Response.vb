' Returns matching web versions as a collection; the wrapper names the body
' LoadAllWebVersionsByKey.Response.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Web

Namespace DiamondComposerService.LoadAllWebVersionsByKey

	''' <summary>
	''' Registers WebVersion as a known type with the data contract serializer for this contract.
	''' </summary>
	<DataContract(), _
	  KnownType(GetType(Objects.Web.WebVersion))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A Nothing collection is omitted; an empty one is still sent.
		''' </summary>
		<DataMember(Name:="WebVersions", EmitDefaultValue:=False)> _
		Public Property WebVersions() As InsCollection(Of Objects.Web.WebVersion)

        ''' <summary>
        ''' The three callbacks run at their serializer stages but have empty bodies.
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

	<MessageContract(WrapperName:="LoadAllWebVersionsByKey.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
