Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Attachments
Imports Diamond.Common.Attributes

Namespace AttachmentService.LoadAttachmentTypesByLevel
	''' <summary>
	''' Only members marked DataMember are serialized, so the private field, not the public
	''' property, is what travels on the wire.
	''' </summary>
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A zero level ID is omitted and arrives as zero.
		''' </summary>
		<DataMember(Name:="AttachmentLevelId", EmitDefaultValue:=False)> _
		Private m_AttachmentLevelId As Integer

		Public Property AttachmentLevelId() As Integer
			Get
				Return m_AttachmentLevelId
			End Get
			Set(ByVal value As Integer)
				m_AttachmentLevelId = value
			End Set
		End Property
	End Class

	''' <summary>
	''' KnownType registers AttachmentType with the data contract serializer so that items in the
	''' collection can be resolved when the response is read or written.
	''' </summary>
	<DataContract(), KnownType(GetType(AttachmentType))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' With EmitDefaultValue False, a Nothing collection is left out of the message, and the
		''' receiver then also gets Nothing.
		''' </summary>
		<DataMember(Name:="AttachmentTypes", EmitDefaultValue:=False)> _
		Private m_AttachmentTypes As InsCollection(Of AttachmentType)

		''' <summary>
		''' Not created on demand. It stays Nothing unless it is set or received, so check it before
		''' use.
		''' </summary>
		Public Property AttachmentTypes() As InsCollection(Of AttachmentType)
			Get
				Return m_AttachmentTypes
			End Get
			Set(ByVal value As InsCollection(Of AttachmentType))
				m_AttachmentTypes = value
			End Set
		End Property

		''' <summary>
		''' The serializer runs this hook before writing, the next after writing, and the last after
		''' reading; none of them changes any state.
		''' </summary>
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
	''' <summary>
	''' Names the message body wrapper for the call, while the generic base fixes RequestData as its
	''' payload.
	''' </summary>
	<MessageContract(WrapperName:="LoadAttachmentTypesByLevel.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	''' <summary>
	''' Pairs with Request under a matching wrapper name and carries ResponseData as its payload.
	''' </summary>
	<MessageContract(WrapperName:="LoadAttachmentTypesByLevel.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
