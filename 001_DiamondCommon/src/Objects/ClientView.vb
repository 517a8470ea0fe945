' Extends Client with a second name line and two child collections, transactions and accounts.
' Both collections are created on first read, so their getters never return Nothing. ClientName2
' is trimmed both when it is set and when it is read. The serialization hooks drop a blank name
' from the output and restore String.Empty afterwards.
Imports System.Runtime.Serialization

Imports Diamond.Common.Enums

Namespace Objects

	<Serializable()>
	<Attributes.Definition("Client object")>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<KnownType(GetType(StatusCode))>
	<KnownType(GetType(ClientInformation.AccountView))>
	<KnownType(GetType(ClientTransactionView))>
	<Attributes.DataLoader("Connection_Company", "Client")>
	Public Class ClientView
		Inherits Client

#Region "Data Member Variables"

		<Attributes.DataField("clientname2")>
		<DataMember(Name:="ClientName2", EmitDefaultValue:=False)>
		Protected m_ClientName2 As String = String.Empty

#End Region

#Region "Properties"

		''' <summary>
		''' The collection field can stay Nothing until the getter runs. An untouched list is
		''' therefore omitted on write, while a list that was read, even an empty one, is written.
		''' </summary>
		<DataMember(Name:="Transactions", EmitDefaultValue:=False)>
		Protected m_Transactions As InsCollection(Of ClientTransactionView)

		''' <summary>
		''' Shadows hides the base member of the same name, so code that holds this object as a
		''' Client reaches the base property, not this one.
		''' </summary>
		Public Shadows Property Transactions As InsCollection(Of ClientTransactionView)
			Get
				If (m_Transactions Is Nothing) Then
					m_Transactions = New InsCollection(Of ClientTransactionView)
				End If
				Return m_Transactions
			End Get
			Set(ByVal value As InsCollection(Of ClientTransactionView))
				SetFieldValue(Of InsCollection(Of ClientTransactionView))(m_Transactions, value, "Transactions", False)
			End Set
		End Property

		Public Overloads Property ClientName2 As String
			Get
				' Trimming on read also covers values that reach the field without going through
				' the setter, such as through deserialization.
				If (Not String.IsNullOrEmpty(m_ClientName2)) Then
					Return m_ClientName2.Trim
				Else
					Return m_ClientName2
				End If
			End Get
			Set(ByVal value As String)
				Dim clientName2_trimmed As String
				' Nothing and empty values pass through untouched because Trim cannot be called on
				' Nothing; for example, "  Smith " is stored as "Smith".
				If (Not String.IsNullOrEmpty(value)) Then
					clientName2_trimmed = value.Trim
				Else
					clientName2_trimmed = value
				End If

				SetFieldValue(Of String)(m_ClientName2, clientName2_trimmed, "ClientName2", True)
			End Set
		End Property

		<DataMember(Name:="Accounts", EmitDefaultValue:=False)>
		Protected m_Accounts As InsCollection(Of ClientInformation.AccountView)

		Public Shadows Property Accounts() As InsCollection(Of ClientInformation.AccountView)
			Get
				If (m_Accounts Is Nothing) Then
					m_Accounts = New InsCollection(Of ClientInformation.AccountView)
				End If
				Return m_Accounts
			End Get
			Set(ByVal value As InsCollection(Of ClientInformation.AccountView))
				SetFieldValue(Of InsCollection(Of ClientInformation.AccountView))(m_Accounts, value, "Accounts", False)
			End Set
		End Property

#End Region

#Region "Serialization Events"

		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If (String.IsNullOrWhiteSpace(m_ClientName2)) Then
				m_ClientName2 = Nothing
			End If
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If (m_ClientName2 Is Nothing) Then
				m_ClientName2 = String.Empty
			End If
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If (m_ClientName2 Is Nothing) Then
				m_ClientName2 = String.Empty
			End If
		End Sub

#End Region

	End Class

End Namespace
