' Holds a policy-term record built on UserTypeLinkBase, with the same term fields as PolicyTerm
' but loading only the term id from the row. The row constructors pass their argument to
' UserTypeLinkBase. The override sets PolicyTermId first and then calls the base override, so any
' columns the base reads are loaded after the id.
Imports System
Imports System.Runtime.Serialization


Namespace VersionData

	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PolicyTermUserType
		Inherits UserTypeLinkBase

		''' <summary>
		''' Every field carries DataMember, so all eight are serialized even when only PolicyTermId
		''' came from the row.
		''' </summary>
		<DataMember(Name:="PolicyTermId")> _
		Private m_PolicyTermId As Enums.PolicyTermLengthType
		<DataMember(Name:="Months")> _
		Private m_Months As Integer
		<DataMember(Name:="PolicyTermTypeId")> _
		Private m_PolicyTermTypeId As Enums.PolicyTermType
		<DataMember(Name:="GuaranteedRatePeriodMonths")> _
		Private m_GuaranteedRatePeriodMonths As Integer
		<DataMember(Name:="UsedByCompany")> _
		Private m_UsedByCompany As String
		<DataMember(Name:="RenewalPolicyTermId")> _
		Private m_RenewalPolicyTermId As Integer
		<DataMember(Name:="ProratePolicyTermId")> _
		Private m_ProratePolicyTermId As Integer
		<DataMember(Name:="DefaultSelection")> _
		Private m_DefaultSelection As Boolean

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

		''' <summary>
		''' Months, PolicyTermTypeId, GuaranteedRatePeriodMonths, UsedByCompany, the renewal and
		''' prorate ids and DefaultSelection are not read here. They keep their defaults (0,
		''' Nothing, False) unless set through their properties or by deserialization.
		''' </summary>
		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
			' The Object column is converted implicitly to PolicyTermLengthType; a DBNull throws
			' InvalidCastException before the base loader runs.
			PolicyTermId = dr("policyterm_id")
			MyBase.LoadObjectSpecificFromDataRow(dr)
		End Sub

		Public Property PolicyTermId() As enums.PolicyTermLengthType
			Get
				Return m_PolicyTermId
			End Get
			Set

				m_PolicyTermId = value
			End Set
		End Property
		
		Public Property Months() As Integer
			Get
				Return m_Months
			End Get
			Set

				m_Months = value
			End Set
		End Property
		
		Public Property PolicyTermTypeId() As enums.PolicyTermType
			Get
				Return m_PolicyTermTypeId
			End Get
			Set

				m_PolicyTermTypeId = value
			End Set
		End Property
		
		Public Property GuaranteedRatePeriodMonths() As Integer
			Get
				Return m_GuaranteedRatePeriodMonths
			End Get
			Set

				m_GuaranteedRatePeriodMonths = value
			End Set
		End Property
		
		Public Property UsedByCompany() As String
			Get
				Return m_UsedByCompany
			End Get
			Set

				m_UsedByCompany = value
			End Set
		End Property
		
		Public Property RenewalPolicyTermId() As Integer
			Get
				Return m_RenewalPolicyTermId
			End Get
			Set

				m_RenewalPolicyTermId = value
			End Set
		End Property
		
		Public Property ProratePolicyTermId() As Integer
			Get
				Return m_ProratePolicyTermId
			End Get
			Set

				m_ProratePolicyTermId = value
			End Set
		End Property
		
		Public Property DefaultSelection() As Boolean
			Get
				Return m_DefaultSelection
			End Get
			Set

				m_DefaultSelection = value
			End Set
		End Property
		
	End Class
End Namespace
