' Defines the messages that queue policies for export. The request carries a list of policy ids.
' The response reports each policy's id with a process status, plus an overall success flag. Both
' collections are created on first access, so callers fill them in place.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace PolicyService.QueuePolicyForExport

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " Fields "

		''' <summary>
		''' An untyped ArrayList: the compiler does not check what is added, and each element must
		''' be something the data contract serializer can write.
		''' </summary>
		<DataMember(Name:="PolicyIds", EmitDefaultValue:=False)>
		Private m_PolicyIds As ArrayList

#End Region

#Region " Properties "

		Public ReadOnly Property PolicyIds As ArrayList
			Get
				' Lazily created, so adding ids never meets Nothing; a list that is never touched
				' stays Nothing and is omitted from the message.
				If m_PolicyIds Is Nothing Then m_PolicyIds = New ArrayList
				Return m_PolicyIds
			End Get
		End Property

#End Region

	End Class

	<DataContract()>
	Public Class ProcessedItem
		Inherits InsObject

#Region " Fields "

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer

		''' <summary>
		''' With EmitDefaultValue off, a status equal to its type's default value is left out of the
		''' message and reads back as that same value.
		''' </summary>
		<DataMember(Name:="Status", EmitDefaultValue:=False)>
		Private m_Status As ProcessStatus

#End Region

#Region " Properties "

		Public Property PolicyId As Integer
			Get
				Return m_PolicyId
			End Get
			Set(value As Integer)
				m_PolicyId = value
			End Set
		End Property

		Public Property Status As ProcessStatus
			Get
				Return m_Status
			End Get
			Set(value As ProcessStatus)
				m_Status = value
			End Set
		End Property

#End Region

	End Class

	''' <summary>
	''' KnownType registers ProcessedItem, the item type of ProcessedItems.
	''' </summary>
	<DataContract(), KnownType(GetType(ProcessedItem))>
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " Fields "

		<DataMember(Name:="ProcessedItems", EmitDefaultValue:=False)>
		Private m_ProcessedItems As InsCollection(Of ProcessedItem)

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

#End Region

#Region " Properties "

		Public ReadOnly Property ProcessedItems As InsCollection(Of ProcessedItem)
			Get
				If m_ProcessedItems Is Nothing Then m_ProcessedItems = New InsCollection(Of ProcessedItem)
				Return m_ProcessedItems
			End Get
		End Property

		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property


#End Region

#Region " Serialization Handling "

		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
		End Sub

#End Region

	End Class

	<MessageContract(WrapperName:="QueuePolicyForExport.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="QueuePolicyForExport.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
