' Represents the link between one authority template and one authority, with the authority's group
' and an amount held as text. The DataTable attribute leaves its third argument empty and lists
' authoritytemplate_id and authority_id after it. Setters go through SetFieldValue. The callbacks
' leave a blank Amount out of serialized output while the live object keeps String.Empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "AuthorityTemplateAuthority", "", "authoritytemplate_id", "authority_id")>
	Public Class AuthorityTemplateAuthority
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

		<DataField("authority_id")>
		<DataMember(Name:="AuthorityId", EmitDefaultValue:=False)>
		Protected m_AuthorityId As Integer
		Public Property AuthorityId As Integer
			Get
				Return m_AuthorityId
			End Get
			Set
				SetFieldValue(m_AuthorityId, Value, "AuthorityId", True)
			End Set
		End Property

		<DataField("authoritygroup_id")>
		<DataMember(Name:="AuthorityGroupId", EmitDefaultValue:=False)>
		Protected m_AuthorityGroupId As Integer
		Public Property AuthorityGroupId As Integer
			Get
				Return m_AuthorityGroupId
			End Get
			Set
				SetFieldValue(m_AuthorityGroupId, Value, "AuthorityGroupId", True)
			End Set
		End Property

		''' <summary>
		''' Amount is a String here, whereas AuthorityTemplateAllAuthorities holds a Decimal Amount,
		''' so moving a value between the two needs a conversion.
		''' </summary>
		<DataField("amount")>
		<DataMember(Name:="Amount", EmitDefaultValue:=False)>
		Protected m_Amount As String
		Public Property Amount As String
			Get
				Return m_Amount
			End Get
			Set
				SetFieldValue(m_Amount, Value, "Amount", True)
			End Set
		End Property

#End Region

#Region " Constructors "

		Public Sub New()

			Me.m_Amount = String.Empty

		End Sub

#End Region

#Region " OnSerialization / OnDeserialization methods "
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)

			' An Amount of "" or "  " becomes Nothing and is omitted, while text such as "250" is
			' written unchanged.
			If (String.IsNullOrWhiteSpace(m_Amount)) Then
				m_Amount = Nothing
			End If


		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)

			If (m_Amount Is Nothing) Then
				m_Amount = String.Empty
			End If

		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)

			' An omitted Amount arrives as Nothing, since deserialization skips the constructor,
			' and is set to String.Empty here.
			If (m_Amount Is Nothing) Then
				m_Amount = String.Empty
			End If

		End Sub

#End Region

	End Class

End Namespace
