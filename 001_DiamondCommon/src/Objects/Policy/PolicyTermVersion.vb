' Maps one row, keyed by policytermversion_id alone, to five integer ids: its own, a policy term
' id, a pro-rate and a renewal policy term id, and a version id. Each setter routes through
' SetFieldValue with its data-member name. There is no constructor and no serialization hook, so
' every field starts at zero, and any zero is left out of serialized output under
' EmitDefaultValue:=False and reads back as zero.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

	''' <summary>
	''' The single name after the empty string is the same column that m_PolicyTermVersionId maps.
	''' </summary>
	<Serializable()> _
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	<DataTable("Connection_Company", "PolicyTermVersion", "", "policytermversion_id")> _
	Public Class PolicyTermVersion
		Inherits InsPolicyObject

#Region "Fields"

		<DataField("policytermversion_id")> _
		<DataMember(Name:="PolicyTermVersionId", EmitDefaultValue:=False)> _
		Private m_PolicyTermVersionId As Integer

		<DataField("policyterm_id")> _
		<DataMember(Name:="PolicyTermId", EmitDefaultValue:=False)> _
		Private m_PolicyTermId As Integer

		<DataField("proratepolicyterm_id")> _
		<DataMember(Name:="ProRatePolicyTermId", EmitDefaultValue:=False)> _
		Private m_ProRatePolicyTermId As Integer

		<DataField("renewalpolicyterm_id")> _
		<DataMember(Name:="RenewalPolicyTermId", EmitDefaultValue:=False)> _
		Private m_RenewalPolicyTermId As Integer

		<DataField("version_id")> _
		<DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
		Private m_VersionId As Integer

#End Region

#Region "Properties"

		Public Property PolicyTermVersionId As Integer
			Get
				Return Me.m_PolicyTermVersionId
			End Get
			Set(ByVal value As Integer)
				' Zero is both the starting value and an omitted member, so an id of zero cannot
				' be told apart from an unset one once serialized.
				Me.SetFieldValue(Of Integer)(Me.m_PolicyTermVersionId, value, "PolicyTermVersionId")
			End Set
		End Property

		Public Property PolicyTermId As Integer
			Get
				Return Me.m_PolicyTermId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(Me.m_PolicyTermId, value, "PolicyTermId")
			End Set
		End Property

		Public Property ProRatePolicyTermId As Integer
			Get
				Return Me.m_ProRatePolicyTermId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(Me.m_ProRatePolicyTermId, value, "ProRatePolicyTermId")
			End Set
		End Property

		Public Property RenewalPolicyTermId As Integer
			Get
				Return Me.m_RenewalPolicyTermId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(Me.m_RenewalPolicyTermId, value, "RenewalPolicyTermId")
			End Set
		End Property

		Public Property VersionId As Integer
			Get
				Return Me.m_VersionId
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(Me.m_VersionId, value, "VersionId")
			End Set
		End Property

#End Region

	End Class

End Namespace
