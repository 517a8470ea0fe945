' Describes one excess limit record: a coverage number, a coverage limit id and a hypothetical
' premium. DataField attributes pair each field with a column, and DataMember attributes expose it
' in the data contract. The DataTable attribute lists policy_id, policyimage_num, coverage_num and
' coveragelimit_id as key columns, two of which are fields here. DataFieldMissing names two
' further columns that this type does not carry.
Imports System
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Ralrolor.Common.Interfaces
Imports Diamond.Common.Attributes
Namespace Objects.Policy

	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	<DataTable("Connection_Company", "ExcessLimit", "", New String() {"policy_id", "policyimage_num", "coverage_num", "coveragelimit_id"})> _
	<DataFieldMissing(New String() {"added_date", "detailstatuscode_id"})> _
	 <Serializable()> _
	  Public Class ExcessLimit
		Inherits InsPolicyDetailTableObject
#Region " Data Elements "

		<DataField("coverage_num")> <DataMember(Name:="CoverageNum", EmitDefaultValue:=False)> Protected m_CoverageNum As IdValue
		<DataField("coveragelimit_id")> <DataMember(Name:="CoverageLimitId", EmitDefaultValue:=False)> Protected m_CoverageLimitId As Integer
		''' <summary>
		''' A zero premium is the Decimal default and is left out of serialized output because of
		''' EmitDefaultValue:=False.
		''' </summary>
		<DataField("premium_hypothetical")> <DataMember(Name:="PremiumHypothetical", EmitDefaultValue:=False)> Protected m_PremiumHypothetical As Decimal
#End Region

#Region " Constructors "

		''' <summary>
		''' Instantiates a new ExcessLimit object.
		''' </summary>
		Public Sub New()
			MyBase.New()

		End Sub

#End Region

#Region " Public Properties "

		Public Property CoverageNum() As IdValue
			Get
				'lazy initialized under get to avoid serializing out an unused object,
				If (m_CoverageNum Is Nothing) Then
					'but we need a new one if serialization didn't populate it
					m_CoverageNum = New IdValue
				End If
				Return m_CoverageNum
			End Get
			Set(ByVal value As IdValue)
				' The setter bypasses the lazy creation in the getter, so assigning Nothing leaves
				' the field empty until the next get creates a fresh IdValue.
				SetFieldValue(Of IdValue)(m_CoverageNum, value, "CoverageNum")
			End Set
		End Property

		Public Property CoverageLimitId() As Integer
			Get
				Return m_CoverageLimitId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_CoverageLimitId, value, "CoverageLimitId")
			End Set
		End Property

		Public Property PremiumHypothetical() As Decimal
			Get
				Return m_PremiumHypothetical
			End Get
			Set(ByVal value As Decimal)
				SetFieldValue(Of Decimal)(m_PremiumHypothetical, value, "PremiumHypothetical")
			End Set
		End Property

#End Region

	End Class
End Namespace
