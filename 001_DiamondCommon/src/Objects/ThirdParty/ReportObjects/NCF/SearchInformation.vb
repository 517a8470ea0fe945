' Holds the search inputs tied to an NCF report: subject, current and former address, order type,
' SSN and an identifier, all kept as strings. Every setter goes through SetFieldValue with the
' field's name. Three serialization hooks turn blank fields into Nothing before writing, so those
' fields are omitted. They turn Nothing back into String.Empty after writing and after reading, so
' callers never see Nothing.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.ReportObjects.NCF
	<Serializable>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class SearchInformation
		Inherits InsObject

		#Region "Properties"
		<DataMember(Name:="SearchSubject", EmitDefaultValue:=False)>
		Private m_SearchSubject As String = String.Empty
		Public Property SearchSubject() As String
			Get
				Return m_SearchSubject
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_SearchSubject, Value, "SearchSubject", True)
			End Set
		End Property
		<DataMember(Name:="SearchAddress", EmitDefaultValue:=False)>
		Private m_SearchAddress As String = String.Empty
		Public Property SearchAddress() As String
			Get
				Return m_SearchAddress
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_SearchAddress, Value, "SearchAddress", True)
			End Set
		End Property
		<DataMember(Name:="SearchFormerAddress", EmitDefaultValue:=False)>
		Private m_SearchFormerAddress As String = String.Empty
		Public Property SearchFormerAddress() As String
			Get
				Return m_SearchFormerAddress
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_SearchFormerAddress, Value, "SearchFormerAddress", True)
			End Set
		End Property
		<DataMember(Name:="OrderType", EmitDefaultValue:=False)>
		Private m_OrderType As String = String.Empty
		Public Property OrderType() As String
			Get
				Return m_OrderType
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_OrderType, Value, "OrderType", True)
			End Set
		End Property
		''' <summary>
		''' Stored as a plain string with no format check here; it is serialized like the other
		''' fields whenever it is not blank.
		''' </summary>
		<DataMember(Name:="SearchSSN", EmitDefaultValue:=False)>
		Private m_SearchSSN As String = String.Empty
		Public Property SearchSSN() As String
			Get
				Return m_SearchSSN
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_SearchSSN, Value, "SearchSSN", True)
			End Set
		End Property
		<DataMember(Name:="LexisNexisIdentifier", EmitDefaultValue:=False)>
		Protected m_LexisNexisIdentifier As String = String.Empty
		Public Property LexisNexisIdentifier() As String
			Get
				Return m_LexisNexisIdentifier
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_LexisNexisIdentifier, Value, "LexisNexisIdentifier", True)
			End Set
		End Property
		#End Region


		#Region "Serialization Methods"
		<OnSerializing>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Whitespace counts as blank: a subject of " " becomes Nothing and is skipped in the
			' output. Any text with a visible character is written unchanged.
			If String.IsNullOrWhiteSpace(m_SearchSubject) Then m_SearchSubject = Nothing
			If String.IsNullOrWhiteSpace(m_SearchAddress) Then m_SearchAddress = Nothing
			If String.IsNullOrWhiteSpace(m_SearchFormerAddress) Then m_SearchFormerAddress = Nothing
			If String.IsNullOrWhiteSpace(m_OrderType) Then m_OrderType = Nothing
			If String.IsNullOrWhiteSpace(m_SearchSSN) Then m_SearchSSN = Nothing
			If String.IsNullOrWhiteSpace(m_LexisNexisIdentifier) Then m_LexisNexisIdentifier = Nothing
		End Sub
		<OnSerialized>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Puts String.Empty back after writing, so a whitespace-only value such as " " ends up
			' as "" rather than its original spaces.
			If m_SearchSubject Is Nothing Then m_SearchSubject = String.Empty
			If m_SearchAddress Is Nothing Then m_SearchAddress = String.Empty
			If m_SearchFormerAddress Is Nothing Then m_SearchFormerAddress = String.Empty
			If m_OrderType Is Nothing Then m_OrderType = String.Empty
			If m_SearchSSN Is Nothing Then m_SearchSSN = String.Empty
			If m_LexisNexisIdentifier Is Nothing Then m_LexisNexisIdentifier = String.Empty
		End Sub
		<OnDeserialized>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' Field initializers do not run during data contract deserialization, so fields
			' missing from the input stay Nothing. This pass restores the String.Empty default for
			' each one.
			If m_SearchSubject Is Nothing Then m_SearchSubject = String.Empty
			If m_SearchAddress Is Nothing Then m_SearchAddress = String.Empty
			If m_SearchFormerAddress Is Nothing Then m_SearchFormerAddress = String.Empty
			If m_OrderType Is Nothing Then m_OrderType = String.Empty
			If m_SearchSSN Is Nothing Then m_SearchSSN = String.Empty
			If m_LexisNexisIdentifier Is Nothing Then m_LexisNexisIdentifier = String.Empty
		End Sub
		#End Region

	End Class
End Namespace
