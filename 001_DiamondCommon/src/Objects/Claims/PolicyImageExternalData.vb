' Maps one row of an external-data table, keyed by policy id and policy image number, onto an
' InsObject that can also be serialized as a data contract. Each value lives in a protected field
' tagged with both its column name and its contract name. Each public property reads its field
' directly but writes through the inherited SetFieldValue, passing the property's name and True.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims
	<Serializable>
	<DataContract(Name:="PolicyImageExternalData", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("connection_company", "PolicyImageExternalData", "", New String() {"policy_id", "policyimage_num"})>
	Public Class PolicyImageExternalData
		Inherits InsObject
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' policy_id and policyimage_num are the two key columns named in the DataTable attribute
		''' above, so together they identify the row this object maps to.
		''' </summary>
		<DataField("policy_id")>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Protected m_PolicyId As Integer
		Public Property PolicyId() As Integer
			Get
				Return Me.m_PolicyId
			End Get

			Set
				' The name string is not tied to the property by the compiler, so renaming a
				' property means updating its literal here as well.
				SetFieldValue(Me.m_PolicyId, Value, "PolicyId", True)
			End Set
		End Property

		<DataField("policyimage_num")>
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Protected m_PolicyImageNum As Integer
		Public Property PolicyImageNum() As Integer
			Get
				Return Me.m_PolicyImageNum
			End Get

			Set
				SetFieldValue(Me.m_PolicyImageNum, Value, "PolicyImageNum", True)
			End Set
		End Property

		<DataField("affiliation_broker_identifier")>
		<DataMember(Name:="AffiliationBrokerID", EmitDefaultValue:=False)>
		Protected m_AffiliationBrokerID As String
		Public Property AffiliationBrokerID() As String
			Get
				Return Me.m_AffiliationBrokerID
			End Get

			Set
				SetFieldValue(Me.m_AffiliationBrokerID, Value, "AffiliationBrokerID", True)
			End Set
		End Property

		<DataField("alternate_affiliation_broker_identifier")>
		<DataMember(Name:="AlternateAffiliationBrokerID", EmitDefaultValue:=False)>
		Protected m_AlternateAffiliationBrokerID As String
		Public Property AlternateAffiliationBrokerID() As String
			Get
				Return Me.m_AlternateAffiliationBrokerID
			End Get

			Set
				SetFieldValue(Me.m_AlternateAffiliationBrokerID, Value, "AlternateAffiliationBrokerID", True)
			End Set
		End Property

		''' <summary>
		''' Booleans with EmitDefaultValue off are dropped from serialized output when False, so a
		''' reader sees an absent member rather than a false value.
		''' </summary>
		<DataField("do_not_share")>
		<DataMember(Name:="DoNotShareInd", EmitDefaultValue:=False)>
		Protected m_DoNotShareInd As Boolean
		Public Property DoNotShareInd() As Boolean
			Get
				Return Me.m_DoNotShareInd
			End Get

			Set
				SetFieldValue(Me.m_DoNotShareInd, Value, "DoNotShareInd", True)
			End Set
		End Property

		<DataField("is_protected_person")>
		<DataMember(Name:="ProtectedPersonInd", EmitDefaultValue:=False)>
		Protected m_ProtectedPersonInd As Boolean
		Public Property ProtectedPersonInd() As Boolean
			Get
				Return Me.m_ProtectedPersonInd
			End Get

			Set
				SetFieldValue(Me.m_ProtectedPersonInd, Value, "ProtectedPersonInd", True)
			End Set
		End Property

		<DataField("unformatted_policy_number")>
		<DataMember(Name:="UnformattedPolicyNumber", EmitDefaultValue:=False)>
		Protected m_UnformattedPolicyNumber As String
		Public Property UnformattedPolicyNumber() As String
			Get
				Return Me.m_UnformattedPolicyNumber
			End Get

			Set
				SetFieldValue(Me.m_UnformattedPolicyNumber, Value, "UnformattedPolicyNumber", True)
			End Set
		End Property

	End Class
End Namespace
