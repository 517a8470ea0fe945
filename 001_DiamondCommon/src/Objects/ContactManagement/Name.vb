Imports System.Runtime.Serialization
Imports System.Text
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.ContactManagement

Namespace Objects.ContactManagement
	''' <summary>
	''' This class contains the information that identifies a person on the server
	''' </summary>
	<Serializable()> _
	<DataContract(Name:="ContactManagementName", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	<DataTable("ContactManagement", "Name", "name_id", New String() {"name_id"})>
	<DataFieldMissing("added_date")>
	Public Class Name
		Inherits ContactManagement.NameCore

		' Define members
		''' <summary>
		''' The m_DisplayName containts the DisplayName property value
		''' Returns the first, middle and last name and prefix and suffix if they exist - PersonMaintenance
		''' </summary>
		<DataMember(Name:="DisplayName", EmitDefaultValue:=False)> Protected m_DisplayName As String

		<DataField("nickname")> <DataMember(Name:="NickName", EmitDefaultValue:=False)> Protected m_NickName As String



		''' <summary>
		''' Initializes a new instance of the objects.
		''' </summary>
		Public Sub New()
			m_DisplayName = String.Empty
		End Sub 'New

		''' <summary>
		''' A string value that combines the different parts of a name into a string useful for identification
		''' </summary>
		Public ReadOnly Property DisplayName() As String
			Get
				' m_DisplayName is a cache that the NameCore setters refresh through
				' BuildDisplayName. An empty cache is rebuilt on read, so a name with no parts is
				' rebuilt on every access.
				If String.IsNullOrEmpty(m_DisplayName) Then
					BuildDisplayName()
				End If
				Return m_DisplayName
			End Get
		End Property

		''' <summary>
		''' The nick name.
		''' </summary>
		''' <value>A string value</value>
		''' <returns>A string value</returns>
		Public Property NickName() As String
			Get
				Return m_NickName
			End Get
			Set(ByVal Value As String)
				m_NickName = Value
			End Set
		End Property

		''' <summary>
		''' Set up the DisplayName
		''' </summary>
		Protected Overrides Sub BuildDisplayName()
			m_DisplayName = BuildDisplayName(False)
		End Sub

		''' <summary>
		''' Set up the DisplayName
		''' </summary>
		Protected Overloads Function BuildDisplayName(formatWithNewLineCharacters As Boolean) As String
			' A person with Prefix "Dr", First "Jane", no middle, Last "Doe" and Suffix "Jr" gives
			' "Dr Jane Doe, Jr". Commercial names "A" and "B" give "A B", or "A", a newline and "
			' B" when formatWithNewLineCharacters is True.
			Dim displayNameBuilder As New StringBuilder
			' TypeId 2 builds from the commercial names only. Every other value, including 0,
			' builds a person name.
			If TypeId = 2 Then
				' Commercial display name
				If Not String.IsNullOrEmpty(CommercialName1) Then
					displayNameBuilder.Append(CommercialName1)
				End If
				If Not String.IsNullOrEmpty(CommercialName2) Then
					If formatWithNewLineCharacters Then
						displayNameBuilder.Append(Environment.NewLine)
					End If
					displayNameBuilder.Append(" " & CommercialName2)
				End If
			Else
				' Person Display Name
				If Not String.IsNullOrEmpty(PrefixName) AndAlso PrefixName.Trim.Length > 0 Then
					displayNameBuilder.Append(PrefixName)
					displayNameBuilder.Append(" ")
				End If
				If Not String.IsNullOrEmpty(FirstName) Then
					displayNameBuilder.Append(FirstName)
					displayNameBuilder.Append(" ")
				End If
				If Not String.IsNullOrEmpty(MiddleName) Then
					displayNameBuilder.Append(MiddleName)
					displayNameBuilder.Append(" ")
				End If
				displayNameBuilder.Append(LastName)
				If Not String.IsNullOrEmpty(SuffixName) AndAlso SuffixName.Trim.Length > 0 Then
					displayNameBuilder.Append(", ")
					displayNameBuilder.Append(SuffixName)
				End If
			End If
			' The final Trim drops the separator left by an empty LastName, and the leading space
			' when only CommercialName2 is set.
			Return displayNameBuilder.ToString.Trim()
		End Function

		''' <summary>
		''' Using the OnSerializing.
		''' </summary>
		<OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
			' Blank values become Nothing so EmitDefaultValue:=False omits them.
			' OnSerializedMethod restores them to empty, so whitespace-only text comes back empty.
			If String.IsNullOrWhiteSpace(Me.m_DisplayName) Then
				Me.m_DisplayName = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_NickName) Then
				Me.m_NickName = Nothing
			End If
		End Sub

		''' <summary>
		''' Using the OnSerialized.
		''' </summary>
		<OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_DisplayName Is Nothing Then
				Me.m_DisplayName = String.Empty
			End If
			If Me.m_NickName Is Nothing Then
				Me.m_NickName = String.Empty
			End If
		End Sub

		''' <summary>
		''' Using the OnDeserialized.
		''' </summary>
		<OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
			' Members absent from the payload arrive as Nothing because data-contract
			' deserialization skips constructors.
			If m_DisplayName Is Nothing Then
				Me.m_DisplayName = String.Empty
			End If
			If Me.m_NickName Is Nothing Then
				Me.m_NickName = String.Empty
			End If
		End Sub

	End Class
End Namespace
