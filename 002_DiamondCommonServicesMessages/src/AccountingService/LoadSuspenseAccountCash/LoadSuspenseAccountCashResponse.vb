' Shapes the LoadSuspenseAccountCash reply. It returns a list of suspense accounts, each a local
' SuspenseAccountInfo holding an id, an account name and a bank name, plus a list of
' SuspenseAccountCash items. SuspenseAccountInfo normalises its two strings around serialization:
' blank values are dropped from the wire, and both fields are non-null on the sender after writing
' and on the receiver after reading. ResponseData's getters create empty collections on first
' read, while its own hooks change nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Accounting

Namespace AccountingService.LoadSuspenseAccountCash
	''' <summary>
	''' Declared in the LoadSuspenseAccountCash namespace and separate from the
	''' Objects.Accounting.SuspenseAccountInfo used by LoadSuspenseAccounts.
	''' </summary>
	<DataContract(), _
KnownType(GetType(SuspenseAccountCash))> _
	Public Class SuspenseAccountInfo
		Inherits Objects.InsObject

		''' <summary>
		''' An id of 0 is omitted from the message and reads back as 0.
		''' </summary>
		<DataMember(Name:="SuspenseAccountId", EmitDefaultValue:=False)> _
		Private m_SuspenseAccountId As Integer

		<DataMember(Name:="SuspenseAccountName", EmitDefaultValue:=False)> _
		Private m_SuspenseAccountName As String

		<DataMember(Name:="BankName", EmitDefaultValue:=False)> _
		Private m_BankName As String


		Public Property SuspenseAccountId() As Integer
			Get
				Return m_SuspenseAccountId
			End Get
			Set(ByVal value As Integer)
				m_SuspenseAccountId = value
			End Set
		End Property

		Public Property SuspenseAccountName() As String
			Get
				Return m_SuspenseAccountName
			End Get
			Set(ByVal value As String)
				m_SuspenseAccountName = value
			End Set
		End Property

		Public Property BankName() As String
			Get
				Return m_BankName
			End Get
			Set(ByVal value As String)
				m_BankName = value
			End Set
		End Property

		' ***********************************************
		' * Methods
		' ***********************************************
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' For example, a BankName of " " becomes Nothing here, so it is not written, and the
			' receiver later gets String.Empty from its OnDeserialized hook.
			If String.IsNullOrWhiteSpace(m_SuspenseAccountName) Then m_SuspenseAccountName = Nothing
			If String.IsNullOrWhiteSpace(m_BankName) Then m_BankName = Nothing
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' After writing, the sender's blank names become String.Empty, so " " is not restored
			' to its original text.
			If m_SuspenseAccountName Is Nothing Then m_SuspenseAccountName = String.Empty
			If m_BankName Is Nothing Then m_BankName = String.Empty
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' Names missing from the message arrive as Nothing. This makes them String.Empty, so
			' code reading them right after deserialization gets a non-null string.
			If m_SuspenseAccountName Is Nothing Then m_SuspenseAccountName = String.Empty
			If m_BankName Is Nothing Then m_BankName = String.Empty
		End Sub

	End Class
	''' <summary>
	''' LoadSuspenseAccountCash Response
	''' </summary>
	<MessageContract(WrapperName:="LoadSuspenseAccountCash.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

	''' <summary>
	''' LoadSuspenseAccountCash Response Data
	''' </summary>
	<DataContract()>
	<KnownType(GetType(SuspenseAccountCash))>
	<KnownType(GetType(SuspenseAccountInfo))>
	Public Class ResponseData
		Inherits ResponseDataBase

		' ***********************************************
		' * Data Contract Member Variables
		' ***********************************************
		<DataMember(Name:="SuspenseAccounts", EmitDefaultValue:=False)> _
		Private m_SuspenseAccounts As Objects.InsCollection(Of SuspenseAccountInfo)

		''' <summary>
		''' Cash items form a flat collection beside the account list; nothing in this class links a
		''' cash item to an account entry.
		''' </summary>
		<DataMember(Name:="CashItems", EmitDefaultValue:=False)> _
		Private m_CashItems As Objects.InsCollection(Of SuspenseAccountCash)

		' ***********************************************
		' * Public Properties The Service Contract can Use
		' ***********************************************
		Public Property SuspenseAccounts() As Objects.InsCollection(Of SuspenseAccountInfo)
			Get
				' The serializer reads the field directly, so this creation affects only code that
				' reads the property. A collection never touched through the property stays
				' Nothing and is omitted.
				If m_SuspenseAccounts Is Nothing Then m_SuspenseAccounts = New Objects.InsCollection(Of SuspenseAccountInfo)()
				Return m_SuspenseAccounts
			End Get
			Set(ByVal value As Objects.InsCollection(Of SuspenseAccountInfo))
				m_SuspenseAccounts = value
			End Set
		End Property

		Public Property CashItems() As Objects.InsCollection(Of SuspenseAccountCash)
			Get
				If m_CashItems Is Nothing Then m_CashItems = New Objects.InsCollection(Of SuspenseAccountCash)()
				Return m_CashItems
			End Get
			Set(ByVal value As Objects.InsCollection(Of SuspenseAccountCash))
				m_CashItems = value
			End Set
		End Property

		' ***********************************************
		' * Methods
		' ***********************************************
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
End Namespace
