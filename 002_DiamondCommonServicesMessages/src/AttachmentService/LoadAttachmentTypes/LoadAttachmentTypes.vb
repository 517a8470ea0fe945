' Defines the messages for loading attachment types. The request has no fields of its own beyond
' its base. The response carries an InsCollection of AttachmentType objects, and KnownType
' registers that type for the serializer.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Attachments

Namespace AttachmentService.LoadAttachmentTypes
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

	End Class
	<DataContract(), KnownType(GetType(AttachmentType))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="AttachmentTypes", EmitDefaultValue:=False)> _
		Private m_AttachmentTypes As InsCollection(Of AttachmentType)

		''' <summary>
		''' This property does no lazy creation. It returns Nothing when the field was never set or
		''' the element was absent on the wire, so callers must check before iterating.
		''' </summary>
		Public Property AttachmentTypes() As InsCollection(Of AttachmentType)
			Get
				Return m_AttachmentTypes
			End Get
			Set(ByVal value As InsCollection(Of AttachmentType))
				m_AttachmentTypes = value
			End Set
		End Property

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub
	End Class
	<MessageContract(WrapperName:="LoadAttachmentTypes.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	<MessageContract(WrapperName:="LoadAttachmentTypes.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
