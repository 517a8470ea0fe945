' Holds one customer-to-line-of-business link: a customer id, LOB id, LOB category id and LOB
' name. Each field is mapped to a column by DataField and to a contract member by DataMember, and
' every setter goes through the inherited SetFieldValue. The serialization hooks blank LobName
' before writing and put String.Empty back after writing and after reading, so the object in
' memory does not hold Nothing once those hooks have run.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Composer.Objects

	<Serializable>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class CustomerLOB
		Inherits InsObject

#Region "Autogen Props"

		<DataField("customer_id")>
		<DataMember(Name:="CustomerId", EmitDefaultValue:=False)>
		Protected m_CustomerId As Int16

		<DataField("lob_id")>
		<DataMember(Name:="LobId", EmitDefaultValue:=False)>
		Protected m_LobId As Integer

		<DataField("lobcategory_id")>
		<DataMember(Name:="LobCategoryId", EmitDefaultValue:=False)>
		Protected m_LobCategoryId As Integer

		<DataField("lobname")>
		<DataMember(Name:="LobName", EmitDefaultValue:=False)>
		Protected m_LobName As String

#End Region

		Public Property CustomerId() As Int16
			Get
				Return m_CustomerId
			End Get
			Set(ByVal value As Int16)
				SetFieldValue(Of Int16)(m_CustomerId, value, "CustomerId", True)
			End Set
		End Property

		Public Property LobId() As Integer
			Get
				Return m_LobId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_LobId, value, "LobId", True)
			End Set
		End Property

		Public Property LobCategoryId() As Integer
			Get
				Return m_LobCategoryId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_LobCategoryId, value, "LobCategoryId", True)
			End Set
		End Property

		Public Property LobName() As String
			Get
				Return m_LobName
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_LobName, value, "LobName", True)
			End Set
		End Property

		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' The implicit base constructor runs first, then the source object is handed to the
		''' inherited Fill; what is copied depends on Fill.
		''' </summary>
		Public Sub New(ByVal customerLOB As CustomerLOB)
			Fill(customerLOB)
		End Sub

		Overrides Function ToString() As String
			Return String.Format("CustomerId({0}), LobId({1}), LobName({2})", CustomerId, LobId, LobName)
		End Function

#Region "Autogen Methods"

		''' <summary>
		''' Runs before the serializer writes. A name that is Nothing or whitespace-only becomes
		''' Nothing, so with EmitDefaultValue False the LobName member is left out of the output.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If (String.IsNullOrWhiteSpace(m_LobName)) Then
				m_LobName = Nothing
			End If
		End Sub

		''' <summary>
		''' Runs after writing and restores String.Empty. The value is not put back as it was, so a
		''' name of three spaces comes out of a serialize call as "".
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If (m_LobName Is Nothing) Then
				m_LobName = String.Empty
			End If
		End Sub

		''' <summary>
		''' An absent LobName member leaves the field Nothing after reading; this makes the
		''' deserialized object hold String.Empty instead.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If (m_LobName Is Nothing) Then
				m_LobName = String.Empty
			End If
		End Sub

#End Region

	End Class

End Namespace
