' Defines the LoadCashEntryDetailInfo request, which sends a Key string with a KeyType string, and
' a SuspenseAccountInfo data object. The request's hooks keep blank strings off the wire while
' keeping both fields non-null in code. Blanks become Nothing just before writing and return to
' String.Empty afterwards. A member missing from the message becomes String.Empty after reading.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace AccountingService.LoadCashEntryDetailInfo

	''' <summary>
	''' LoadCashEntryDetailInfo Request
	''' </summary>
	<MessageContract(WrapperName:="LoadCashEntryDetailInfo.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' LoadCashEntryDetailInfo Request Data
	''' </summary>
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		' ***********************************************
		' * Data Contract Member Variables
		' ***********************************************
		<DataMember(Name:="Key", EmitDefaultValue:=False)> _
		Private m_Key As String

		<DataMember(Name:="KeyType", EmitDefaultValue:=False)> _
		Private m_KeyType As String

		' ***********************************************
		' * Public Properties The Service Contract can Use
		' ***********************************************
		Public Property Key() As String
			Get
				Return m_Key
			End Get
			Set(ByVal value As String)
				m_Key = value
			End Set
		End Property

		Public Property KeyType() As String
			Get
				Return m_KeyType
			End Get
			Set(ByVal value As String)
				m_KeyType = value
			End Set
		End Property

		' ***********************************************
		' * Methods
		' ***********************************************
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' For example, a Key of "  " becomes Nothing here, so EmitDefaultValue:=False drops it
			' from the message, while a Key of "A1" is sent unchanged.
			If String.IsNullOrWhiteSpace(m_Key) Then m_Key = Nothing
			If String.IsNullOrWhiteSpace(m_KeyType) Then m_KeyType = Nothing
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' After writing, this sets the sender's fields back to String.Empty, so a whitespace
			' value such as "  " ends as String.Empty on the sending object rather than its
			' original text.
			If m_Key Is Nothing Then m_Key = String.Empty
			If m_KeyType Is Nothing Then m_KeyType = String.Empty
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' A Key or KeyType absent from the message deserializes as Nothing. Converting it here
			' lets the receiver call string methods on it without a null check.
			If m_Key Is Nothing Then m_Key = String.Empty
			If m_KeyType Is Nothing Then m_KeyType = String.Empty
		End Sub
	End Class

	''' <summary>
	''' This SuspenseAccountInfo holds four integer ids, each tagged with a DataField column name as
	''' well as a wire name. It is a different type from the same-named ones in
	''' LoadSuspenseAccountCash and Objects.Accounting.
	''' </summary>
	<DataContract()>
	Public Class SuspenseAccountInfo
		Inherits InsObject

		''' <summary>
		''' With EmitDefaultValue:=False an id of 0 is left out of the message and reads back as 0,
		''' so an id of 0 and an absent id cannot be told apart.
		''' </summary>
		<DataField("suspenseaccount_id")>
		<DataMember(Name:="SuspenseAccountId", EmitDefaultValue:=False)> _
		Private m_SuspenseAccountId As Integer

		<DataField("bankaccount_id")>
		<DataMember(Name:="BankAccountId", EmitDefaultValue:=False)> _
		Private m_BankAccountId As Integer

		<DataField("name_id")>
		<DataMember(Name:="NameId", EmitDefaultValue:=False)> _
		Private m_NameId As Integer

		<DataField("address_id")>
		<DataMember(Name:="AddressId", EmitDefaultValue:=False)> _
		Private m_AddressId As Integer

		Public Property SuspenseAccountId As Integer
			Get
				Return m_SuspenseAccountId
			End Get
			Set(value As Integer)
				m_SuspenseAccountId = value
			End Set
		End Property

		Public Property BankAccountId As Integer
			Get
				Return m_BankAccountId
			End Get
			Set(value As Integer)
				m_BankAccountId = value
			End Set
		End Property

		Public Property NameId As Integer
			Get
				Return m_NameId
			End Get
			Set(value As Integer)
				m_NameId = value
			End Set
		End Property

		Public Property AddressId As Integer
			Get
				Return m_AddressId
			End Get
			Set(value As Integer)
				m_AddressId = value
			End Set
		End Property

	End Class

End Namespace
