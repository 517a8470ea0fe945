' Holds a bank account's identifiers, status, type and description together with a collection of
' CheckDetail items. Scalar fields map to columns through DataField and are written through
' SetFieldValue. The Checks collection is created lazily and exposed to the inherited child
' handling through a Children registry built on first access. The serialization hooks keep the
' three string fields empty in memory but leave blank ones out of the serialized contract.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums

Namespace Objects.Checks

	<Serializable(), KnownType(GetType(CheckDetail))>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Partial Public Class PositivePayBankAccount
		Inherits InsObject

#Region " Class Data "

		<DataField("bankaccount_id"), DataMember(Name:="BankAccountId", EmitDefaultValue:=False)>
		Protected m_BankAccountId As Integer

		<DataField("account_number"), DataMember(Name:="AccountNumber", EmitDefaultValue:=False)>
		Protected m_AccountNumber As String = String.Empty

		<DataField("routing_number"), DataMember(Name:="RoutingNumber", EmitDefaultValue:=False)>
		Protected m_RoutingNumber As String = String.Empty

		<DataField("bankstatus_id"), DataMember(Name:="BankStatusId", EmitDefaultValue:=False)>
		Protected m_BankStatusId As Integer

		<DataField("bankaccounttype_id"), DataMember(Name:="BankAccountTypeId", EmitDefaultValue:=False)>
		Protected m_BankAccountTypeId As Integer

		<DataField("description"), DataMember(Name:="Description", EmitDefaultValue:=False)>
		Protected m_Description As String = String.Empty

		''' <summary>
		''' Not a data member, so it is Nothing after deserialization, and the Children getter
		''' rebuilds it on first use.
		''' </summary>
		<NonSerialized()>
		Private m_Children As Children(Of PositivePayBankAccount)
		<DataMember(Name:="Checks", EmitDefaultValue:=False)>
		Private m_Checks As InsCollection(Of CheckDetail)

#End Region ' Class Data

#Region " Class Properties "

		Public Property BankAccountId() As Integer
			Get
				Return m_BankAccountId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_BankAccountId, value, NameOf(BankAccountId), True)
			End Set
		End Property

		Public Property AccountNumber() As String
			Get
				Return m_AccountNumber
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_AccountNumber, value, NameOf(AccountNumber), True)
			End Set
		End Property

		Public Property RoutingNumber() As String
			Get
				Return m_RoutingNumber
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_RoutingNumber, value, NameOf(RoutingNumber), True)
			End Set
		End Property

		Public Property BankStatusId() As Integer
			Get
				Return m_BankStatusId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_BankStatusId, value, NameOf(BankStatusId), True)
			End Set
		End Property

		Public Property BankAccountTypeId() As Integer
			Get
				Return m_BankAccountTypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_BankAccountTypeId, value, NameOf(BankAccountTypeId), True)
			End Set
		End Property

		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_Description, value, NameOf(Description), True)
			End Set
		End Property

		''' <summary>
		''' Reading Checks never returns Nothing. The first read, or a read after Nothing was
		''' assigned, creates an empty collection directly without going through SetFieldValue.
		''' </summary>
		Public Property Checks() As InsCollection(Of CheckDetail)
			Get
				If m_Checks Is Nothing Then
					m_Checks = New InsCollection(Of CheckDetail)
				End If
				Return m_Checks
			End Get
			Set(ByVal value As InsCollection(Of CheckDetail))
				' This setter passes False as the last SetFieldValue argument, where the scalar
				' setters in this class pass True.
				SetFieldValue(Of InsCollection(Of CheckDetail))(m_Checks, value, NameOf(Checks), False)
			End Set
		End Property

#End Region ' Class Properties

	#Region " Children "

		''' <summary>
		''' Built once per instance on top of MyBase.Children and registers Checks with getter and
		''' setter lambdas. Because the getter reads x.Checks, walking the children creates an empty
		''' collection if none exists.
		''' </summary>
		Public Overrides ReadOnly Property Children() As Children
			Get
				If m_Children Is Nothing Then
					m_Children = New Children(Of PositivePayBankAccount)(MyBase.Children)
					m_Children.Add(Of InsCollection(Of CheckDetail))(NameOf(Checks), Function(x) x.Checks, Sub(x, y) x.Checks = y)
				End If
				Return m_Children
			End Get
		End Property

	#End Region ' Children

	#Region " Custom Serialization Methods "

		''' <summary>
		''' A blank AccountNumber, RoutingNumber or Description becomes Nothing here and is dropped
		''' from the output. The hook after serialization then restores it to String.Empty.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_AccountNumber) Then m_AccountNumber = Nothing
			If String.IsNullOrWhiteSpace(m_RoutingNumber) Then m_RoutingNumber = Nothing
			If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_AccountNumber Is Nothing Then m_AccountNumber = String.Empty
			If m_RoutingNumber Is Nothing Then m_RoutingNumber = String.Empty
			If m_Description Is Nothing Then m_Description = String.Empty
		End Sub

		''' <summary>
		''' Members missing from the input arrive as Nothing because field initializers do not run
		''' during deserialization, so they are reset to String.Empty here.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_AccountNumber Is Nothing Then m_AccountNumber = String.Empty
			If m_RoutingNumber Is Nothing Then m_RoutingNumber = String.Empty
			If m_Description Is Nothing Then m_Description = String.Empty
		End Sub

#End Region ' Custom Serialization Methods

	End Class

End Namespace
