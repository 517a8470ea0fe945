' Holds one authority template row, an integer key and a description, mapped to columns by
' DataField attributes and to contract members by DataMember attributes. Both setters pass the new
' value and property name to the base class's SetFieldValue. The three serialization callbacks
' keep a blank Description out of the output, and put String.Empty back into the object after
' writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "AuthorityTemplate", "authoritytemplate_id", "authoritytemplate_id")>
	Public Class AuthorityTemplate
		Inherits InsTableObject

#Region " Properties "

		<DataField("authoritytemplate_id")>
		<DataMember(Name:="AuthorityTemplateId", EmitDefaultValue:=False)>
		Protected m_AuthorityTemplateId As Integer
		Public Property AuthorityTemplateId As Integer
			Get
				Return m_AuthorityTemplateId
			End Get
			Set
				SetFieldValue(m_AuthorityTemplateId, Value, "AuthorityTemplateId", True)
			End Set
		End Property

		<DataField("dscr")>
		<DataMember(Name:="Description", EmitDefaultValue:=False)>
		Protected m_Description As String
		Public Property Description As String
			Get
				Return m_Description
			End Get
			Set
				SetFieldValue(m_Description, Value, "Description", True)
			End Set
		End Property

#End Region

#Region " Constructors "

		Public Sub New()

			' Starts Description as String.Empty, so a new object returns an empty string rather
			' than Nothing.
			Me.m_Description = String.Empty

		End Sub

#End Region

#Region " OnSerialization / OnDeserialization methods "
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)

			' Blank or whitespace-only text becomes Nothing, which EmitDefaultValue:=False leaves
			' out of the output.
			If (String.IsNullOrWhiteSpace(m_Description)) Then
				m_Description = Nothing
			End If

		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)

			' Restores String.Empty after writing, so a Description of "  " ends as String.Empty.
			If (m_Description Is Nothing) Then
				m_Description = String.Empty
			End If

		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)

			' Data-contract deserialization does not run the constructor, so an omitted
			' Description arrives as Nothing and is replaced here.
			If (m_Description Is Nothing) Then
				m_Description = String.Empty
			End If

		End Sub

#End Region

	End Class

End Namespace
