' Holds one customer-to-state link: customer, state and country ids, plus a State code and a
' StateName. Each field is mapped to a column by DataField and to a contract member by DataMember,
' and setters go through the inherited SetFieldValue. Around serialization, both strings follow
' the same cycle. Before writing, a blank string is turned into Nothing so it is omitted. After
' writing and after reading, Nothing is turned into String.Empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Composer.Objects

	<Serializable>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class CustomerState
		Inherits InsObject

#Region "Autogen Props"

		<DataField("customer_id")>
		<DataMember(Name:="CustomerId", EmitDefaultValue:=False)>
		Protected m_CustomerId As Int16

		<DataField("state_id")>
		<DataMember(Name:="StateId", EmitDefaultValue:=False)>
		Protected m_StateId As Integer

		<DataField("country_id")>
		<DataMember(Name:="CountryId", EmitDefaultValue:=False)>
		Protected m_CountryId As Integer

		<DataField("state")>
		<DataMember(Name:="State", EmitDefaultValue:=False)>
		Protected m_State As String

		<DataField("statename")>
		<DataMember(Name:="StateName", EmitDefaultValue:=False)>
		Protected m_StateName As String

#End Region

		Public Property CustomerId() As Int16
			Get
				Return m_CustomerId
			End Get
			Set(ByVal value As Int16)
				SetFieldValue(Of Int16)(m_CustomerId, value, "CustomerId", True)
			End Set
		End Property

		Public Property StateId() As Integer
			Get
				Return m_StateId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_StateId, value, "StateId", True)
			End Set
		End Property

		Public Property CountryId() As Integer
			Get
				Return m_CountryId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_CountryId, value, "CountryId", True)
			End Set
		End Property

		Public Property State() As String
			Get
				Return m_State
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_State, value, "State", True)
			End Set
		End Property

		Public Property StateName() As String
			Get
				Return m_StateName
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_StateName, value, "StateName", True)
			End Set
		End Property

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' The implicit base constructor runs first, then the inherited Fill receives the source;
		''' which fields are taken from it depends on Fill.
		''' </summary>
		Public Sub New(ByVal customerState As CustomerState)
			Fill(customerState)
		End Sub

		Overrides Function ToString() As String
			' CountryId is not part of this text, so two objects differing only in country print
			' the same.
			Return String.Format("CustomerId({0}), StateId({1}), State({2}), StateName({3})", CustomerId, StateId, State, StateName)
		End Function

#Region "Autogen Methods"

		''' <summary>
		''' Each string is handled on its own. For example, State "  " with StateName "Ohio" writes
		''' only StateName, because the blank State becomes Nothing and EmitDefaultValue False drops
		''' it.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If (String.IsNullOrWhiteSpace(m_State)) Then
				m_State = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_StateName)) Then
				m_StateName = Nothing
			End If
		End Sub

		''' <summary>
		''' Puts String.Empty back after writing. A whitespace-only value therefore ends up as ""
		''' instead of its original spaces, so serializing changes the object.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If (m_State Is Nothing) Then
				m_State = String.Empty
			End If
			If (m_StateName Is Nothing) Then
				m_StateName = String.Empty
			End If
		End Sub

		''' <summary>
		''' Members missing from the input leave their fields Nothing; both are turned into
		''' String.Empty so readers of a deserialized object do not get Nothing.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If (m_State Is Nothing) Then
				m_State = String.Empty
			End If
			If (m_StateName Is Nothing) Then
				m_StateName = String.Empty
			End If
		End Sub

#End Region

	End Class

End Namespace
