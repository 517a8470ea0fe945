' Links a user type to an authority group and an authority, with a decimal amount. The
' UserTypeAuthority table attribute lists the three id columns after an empty string, where
' UserType and WorkflowQueue pass their own id column. Every member is Integer or Decimal, so
' there are no serialization callbacks: with EmitDefaultValue:=False a zero is simply left out and
' reads back as zero.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration

	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "UserTypeAuthority", "", "usertype_id", "authoritygroup_id", "authority_id")>
	<DataFieldMissing("pcadded_date", "added_date")>
	Public Class UserTypeAuthority
		Inherits InsObject

#Region "Constructor"
        Public Sub New()
        End Sub
#End Region

#Region "Members"
        <DataField("usertype_id")> _
		<DataMember(Name:="UserTypeId", EmitDefaultValue:=False)> _
		Protected m_UserTypeId As Integer

		<DataField("authoritygroup_id")> _
		<DataMember(Name:="AuthorityGroupId", EmitDefaultValue:=False)> _
		Protected m_AuthorityGroupId As Integer

		<DataField("authority_id")> _
		<DataMember(Name:="AuthorityId", EmitDefaultValue:=False)> _
		Protected m_AuthorityId As Integer

		''' <summary>
		''' A zero amount is omitted from the serialized form, so a receiver cannot tell an explicit
		''' 0 from an absent value.
		''' </summary>
		<DataField("amount")> _
		<DataMember(Name:="Amount", EmitDefaultValue:=False)> _
		Protected m_Amount As Decimal
#End Region

#Region "Public Property"

		Public Property UserTypeId() As Integer
			Get
				Return m_UserTypeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_UserTypeId, value, "UserTypeId", True)
			End Set
		End Property

		Public Property AuthorityGroupId() As Integer
			Get
				Return m_AuthorityGroupId
			End Get
			Set(value As Integer)
				SetFieldValue(m_AuthorityGroupId, value, "AuthorityGroupId", True)
			End Set
		End Property

		Public Property AuthorityId() As Integer
			Get
				Return m_AuthorityId
			End Get
			Set(value As Integer)
				SetFieldValue(m_AuthorityId, value, "AuthorityId", True)
			End Set
		End Property

		Public Property Amount() As Decimal
			Get
				Return m_Amount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_Amount, value, "Amount", True)
			End Set
		End Property

#End Region

    End Class

End Namespace
