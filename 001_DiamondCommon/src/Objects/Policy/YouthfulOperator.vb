' Holds one youthful-operator entry as a serializable detail object mapped to the YouthfulOperator
' table. The entry carries a type id and a count, and its number is created lazily on first read.
' A second YouthfulOperator is held as a data member with no column of its own. That property
' carries a LinkTable description of the PolicyInfoYouthfulOperatorLink table and is registered by
' name in Children.
#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Enums

#End Region

Namespace Objects.Policy

	<Serializable()> _
		<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
		<DataTable("Connection_Company", "YouthfulOperator", "", New String() {"policy_id", "policyimage_num", "youthfuloperator_num"})> _
	Public Class YouthfulOperator
		Inherits InsPolicyDetailTableObject

		<DataField("youthfuloperator_num")> _
		<DataMember(Name:="YouthfulOperatorNum", EmitDefaultValue:=False)> _
		Protected m_YouthfulOperatorNum As IdValue

		<DataField("youthfuloperatortype_id")> _
		<DataMember(Name:="YouthfulOperatorTypeId", EmitDefaultValue:=False)> _
		Protected m_YouthfulOperatorTypeId As Integer

		''' <summary>
		''' The column is operator_count while the contract name is YouthfulOperatorCount, so the
		''' two names differ for this field.
		''' </summary>
		<DataField("operator_count")> _
		<DataMember(Name:="YouthfulOperatorCount", EmitDefaultValue:=False)> _
		Protected m_YouthfulOperatorCount As Integer

		''' <summary>
		''' No DataField is declared, so this member is not a column of the YouthfulOperator table;
		''' it is carried in the data contract and reached through Children.
		''' </summary>
		<DataMember(Name:="YouthfulOperators", EmitDefaultValue:=False)> _
		Protected m_YouthfulOperators As YouthfulOperator

		Public Sub New()
			MyBase.New()
		End Sub

		Public Property YouthfulOperatorNum() As IdValue
			Get
				If m_YouthfulOperatorNum Is Nothing Then m_YouthfulOperatorNum = New IdValue()
				Return m_YouthfulOperatorNum
			End Get
			Set(value As IdValue)
				SetFieldValue(m_YouthfulOperatorNum, value, "YouthfulOperatorNum", True)
			End Set
		End Property

		Public Property YouthfulOperatorTypeId As Integer
			Get
				Return m_YouthfulOperatorTypeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_YouthfulOperatorTypeId, value, "YouthfulOperatorTypeId", True)
			End Set
		End Property

		Public Property YouthfulOperatorCount As Integer
			Get
				Return m_YouthfulOperatorCount
			End Get
			Set(value As Integer)
				SetFieldValue(m_YouthfulOperatorCount, value, "YouthfulOperatorCount", True)
			End Set
		End Property

		''' <summary>
		''' The link table is keyed by policy, image, policyinfo_num and youthfuloperator_num, with
		''' the status and date columns listed separately.
		''' </summary>
		<LinkTable("PolicyInfoYouthfulOperatorLink", New String() {"policy_id", "policyimage_num", "policyinfo_num", "youthfuloperator_num"}, New String() {"detailstatuscode_id", "pcadded_date", "last_modified_date"})> _
		Public Property YouthfulOperators As YouthfulOperator
			Get
				Return m_YouthfulOperators
			End Get
			Set(value As YouthfulOperator)
				SetFieldValue(m_YouthfulOperators, value, "YouthfulOperators", False)
			End Set
		End Property

		''' <summary>
		''' Not binary-serialized and not a data member, so it is rebuilt by Children after
		''' deserialization.
		''' </summary>
		<NonSerialized()> Private m_Children As Children(Of YouthfulOperator)
		Public Overrides ReadOnly Property Children() As Children
			Get
				If m_Children Is Nothing Then
					m_Children = New Children(Of YouthfulOperator)(MyBase.Children)
					' The setter lambda assigns through the property, so a replacement goes
					' through SetFieldValue with False, as the property setter passes.
					m_Children.Add(Of YouthfulOperator)("YouthfulOperators", Function(x) x.YouthfulOperators, Sub(x, y) x.YouthfulOperators = y)
				End If
				Return m_Children
			End Get
		End Property

	End Class

End Namespace
