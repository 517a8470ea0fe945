' Pairs a policy underwriting code id with a classification type id as one versioned row. The
' override copies both columns, and both fields travel as named data-contract members.
Imports System
Imports System.Runtime.Serialization


Namespace VersionData

	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PolicyUnderwritingCodeClassificationTypeVersionLink
		Inherits GenericVersionObject

		<DataMember(Name:="PolicyUnderwritingCodeId")> _
		Private m_PolicyUnderwritingCodeId As Integer

		<DataMember(Name:="ClassificationTypeId")> _
		Private m_ClassificationTypeId As Integer

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
			' Both columns are required in the row's table. A missing name makes the DataRow
			' indexer throw ArgumentException, and DBNull fails the implicit Integer conversion.
			PolicyUnderwritingCodeId = dr("policyunderwritingcode_id")
			ClassificationTypeId = dr("classificationtype_id")
		End Sub

		Public Property PolicyUnderwritingCodeId() As Integer
			Get
				Return m_PolicyUnderwritingCodeId
			End Get
			Set 
				m_PolicyUnderwritingCodeId = value
			End Set
		End Property		

		Public Property ClassificationTypeId() As Integer
			Get
				Return m_ClassificationTypeId
			End Get
			Set 
					m_ClassificationTypeId = value
			End Set
		End Property		

   End Class
End Namespace
