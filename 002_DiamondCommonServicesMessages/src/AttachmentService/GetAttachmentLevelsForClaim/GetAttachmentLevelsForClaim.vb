' Defines the messages that fetch attachment levels for a claim as rows of three display strings.
' RequestData takes a ClaimControlId and two flags, and ResponseData returns a collection of
' DataItem rows. Each DataItem normalizes its strings so that blank values are omitted on the
' wire. Nothing becomes an empty string after a send, a receive or a property read.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Attachments
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.Attachments

Namespace AttachmentService.GetAttachmentLevelsForClaim
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
		Private m_ClaimControlId As Integer
		''' <summary>
		''' ShowForAdd and ShowForFilter are stored as Integer behind Boolean properties. Through VB
		''' conversion, setting True stores -1 and setting False stores 0, and the getter returns
		''' True for any nonzero value. False is therefore omitted on the wire, and True travels as
		''' -1.
		''' </summary>
		<DataMember(Name:="ShowForAdd", EmitDefaultValue:=False)> _
		Private m_ShowForAdd As Integer
		<DataMember(Name:="ShowForFilter", EmitDefaultValue:=False)> _
		Private m_ShowForFilter As Integer

		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal value As Integer)
				m_ClaimControlId = value
			End Set
		End Property
		Public Property ShowForAdd() As Boolean
			Get
				Return m_ShowForAdd
			End Get
			Set(ByVal value As Boolean)
				m_ShowForAdd = value
			End Set
		End Property
		Public Property ShowForFilter() As Boolean
			Get
				Return m_ShowForFilter
			End Get
			Set(ByVal value As Boolean)
				m_ShowForFilter = value
			End Set
		End Property
	End Class

	<Serializable(), DataContract()> _
	Public Class DataItem
		Inherits Diamond.Common.Objects.InsObject

		''' <summary>
		''' This member is named combokey on the wire, in lowercase, unlike the property. Changing
		''' that Name changes the contract seen by the other side.
		''' </summary>
		<DataMember(Name:="combokey", EmitDefaultValue:=False)> _
		<Diamond.Common.Attributes.DataField("ComboKey")> _
		Private m_ComboKey As String

		<DataMember(Name:="ComboColumn1", EmitDefaultValue:=False)> _
		<Diamond.Common.Attributes.DataField("combocolumn1")> _
		Private m_ComboColumn1 As String

		<DataMember(Name:="ComboColumn2", EmitDefaultValue:=False)> _
		<Diamond.Common.Attributes.DataField("combocolumn2")> _
		Private m_ComboColumn2 As String

		''' <summary>
		''' Each of the three getters replaces Nothing with an empty string and keeps it, so reads
		''' never return Nothing, even before any serialization.
		''' </summary>
		Public Property ComboKey() As String
			Get
				If m_ComboKey Is Nothing Then m_ComboKey = String.Empty
				Return m_ComboKey
			End Get
			Set(ByVal value As String)
				m_ComboKey = value
			End Set
		End Property

		Public Property ComboColumn1() As String
			Get
				If m_ComboColumn1 Is Nothing Then m_ComboColumn1 = String.Empty
				Return m_ComboColumn1
			End Get
			Set(ByVal value As String)
				m_ComboColumn1 = value
			End Set
		End Property
		Public Property ComboColumn2() As String
			Get
				If m_ComboColumn2 Is Nothing Then m_ComboColumn2 = String.Empty
				Return m_ComboColumn2
			End Get
			Set(ByVal value As String)
				m_ComboColumn2 = value
			End Set
		End Property

		''' <summary>
		''' Blank or whitespace-only strings become Nothing so that EmitDefaultValue drops them. For
		''' example, a ComboColumn2 of " " is not sent, and OnSerializedMethod then sets it to ""
		''' locally. OnDeserializedMethod likewise turns missing elements into "".
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_ComboKey) Then m_ComboKey = Nothing
			If String.IsNullOrWhiteSpace(m_ComboColumn1) Then m_ComboColumn1 = Nothing
			If String.IsNullOrWhiteSpace(m_ComboColumn2) Then m_ComboColumn2 = Nothing
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_ComboKey Is Nothing Then m_ComboKey = String.Empty
			If m_ComboColumn1 Is Nothing Then m_ComboColumn1 = String.Empty
			If m_ComboColumn2 Is Nothing Then m_ComboColumn2 = String.Empty
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_ComboKey Is Nothing Then m_ComboKey = String.Empty
			If m_ComboColumn1 Is Nothing Then m_ComboColumn1 = String.Empty
			If m_ComboColumn2 Is Nothing Then m_ComboColumn2 = String.Empty
		End Sub
	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(EmitDefaultValue:=False, Name:="DataItems")> _
		Private m_DataItems As InsCollection(Of DataItem)
		''' <summary>
		''' The collection is created empty on first access, so this property never returns Nothing.
		''' Rows are added to the returned collection.
		''' </summary>
		Public ReadOnly Property DataItems() As InsCollection(Of DataItem)
			Get
				If m_DataItems Is Nothing Then
					m_DataItems = New InsCollection(Of DataItem)
				End If
				Return m_DataItems
			End Get
		End Property

	End Class

	<MessageContract(WrapperName:="GetAttachmentLevelsForClaim.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	<MessageContract(WrapperName:="GetAttachmentLevelsForClaim.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
