' Message types for issuing billing transactions. The request carries a collection of
' TransactionData objects. The response returns a success flag, an array of printGUIDs strings and
' a collection of DataItem entries, each holding one billing account id. The response's
' serialization hooks keep an empty printGUIDs array out of the message and give both sender and
' receiver an empty array afterwards. Request and Response bind these data classes to the generic
' bases under the IssueTransaction wrapper names.
#Region "Diamond.Common.Services.Messages.BillingService.IssueTransaction"

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.IssueTransaction
	''' <remarks>
	''' </remarks>
	<DataContract()> _
	<KnownType(GetType(TransactionData))> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="TransactionData", EmitDefaultValue:=False)> _
		Private m_TransactionData As InsCollection(Of TransactionData)

		''' <remarks>
		''' </remarks>
		Public Property TransactionData() As InsCollection(Of TransactionData)
			Get
				' Creates an empty collection on first read, so callers can add items without a
				' null check. This also covers a message in which TransactionData was omitted and
				' the field came back as Nothing.
				If m_TransactionData Is Nothing Then
					m_TransactionData = New InsCollection(Of TransactionData)()
				End If

				Return m_TransactionData
			End Get
			Set(ByVal Value As InsCollection(Of TransactionData))
				' Nothing is accepted here; the next read then replaces it with a new empty
				' collection.
				m_TransactionData = Value
			End Set
		End Property

		''<remarks>
		'' OnSerializingMethod IsNot implemented
		''</remarks>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		''<remarks>
		'' OnSerializedMethod IsNot implemented
		''</remarks>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		''<remarks>
		'' OnDeserializedMethod IsNot implemented
		''</remarks>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub
	End Class

	''' <summary>
	''' Per-account entry in the response, holding only a billing account id. Because of
	''' EmitDefaultValue:=False, an id of 0 is left out of the message and reads back as 0.
	''' </summary>
	<DataContract()> _
	Public Class DataItem
		Inherits InsObject

		<DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> _
		Private m_BillingAccountId As Integer
		Public Property BillingAccountId() As Integer
			Get
				Return m_BillingAccountId
			End Get
			Set(ByVal Value As Integer)
				m_BillingAccountId = Value
			End Set
		End Property
	End Class

	''' <remarks>
	''' </remarks>
	<DataContract(), KnownType(GetType(DataItem))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <remarks>
		''' </remarks>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		''' <summary>
		''' Left out of the message when Nothing. The serialization hooks below first turn an empty
		''' array into Nothing, so an empty list is left out as well.
		''' </summary>
		<DataMember(Name:="printGUIDs", EmitDefaultValue:=False)> _
		Private m_printGUIDs As String()

		''' <remarks>
		''' </remarks>
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal Value As Boolean)
				m_Success = Value
			End Set
		End Property

		Public Property printGUIDs() As String()
			Get
				Return m_printGUIDs
			End Get
			Set(ByVal Value As String())
				m_printGUIDs = Value
			End Set
		End Property

		<DataMember(Name:="DataItems", EmitDefaultValue:=False)> _
		Private m_DataItems As InsCollection(Of DataItem)

		''' <remarks>
		''' </remarks>
		Public ReadOnly Property DataItems() As InsCollection(Of DataItem)
			Get
				' Lazy creation means DataItems never returns Nothing, even after a message that
				' omitted the member.
				If m_DataItems Is Nothing Then
					m_DataItems = New InsCollection(Of DataItem)()
				End If

				Return m_DataItems
			End Get
		End Property

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' An empty array is not the default value, so it would still be written; setting it to
			' Nothing lets EmitDefaultValue drop it.
			If m_printGUIDs IsNot Nothing Then
				If m_printGUIDs.Count = 0 Then
					m_printGUIDs = Nothing
				End If
			End If

		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Runs after writing and puts back the empty array cleared by OnSerializingMethod, so
			' the sender sees {} again. A field that was Nothing before serializing also ends up
			' as {}.
			If m_printGUIDs Is Nothing Then
				m_printGUIDs = New String() {}
			End If
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' A message without printGUIDs leaves the field Nothing, so the receiver gets an empty
			' array instead.
			If m_printGUIDs Is Nothing Then
				m_printGUIDs = New String() {}
			End If
		End Sub
	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="IssueTransaction.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="IssueTransaction.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
#End Region
