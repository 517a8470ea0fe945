' Represents one versioned extra-answer-type lookup row with a single integer id. The override
' loads it from the row, and it is serialized under the name PolicyUnderwritingExtraAnswerTypeId.
Imports System
Imports System.Runtime.Serialization

Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PolicyUnderwritingExtraAnswerType
		Inherits GenericVersionObject

		<DataMember(Name:="PolicyUnderwritingExtraAnswerTypeId")> _
		Private m_PolicyUnderwritingExtraAnswerTypeId As Integer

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
            ' The column must exist in the row's table and be non-null; otherwise the indexer
            ' throws ArgumentException or the conversion throws InvalidCastException.
            PolicyUnderwritingExtraAnswerTypeId = dr("policyunderwritingextraanswertype_id")
		End Sub

        Public Property PolicyUnderwritingExtraAnswerTypeId() As Integer
            Get
                Return m_PolicyUnderwritingExtraAnswerTypeId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyUnderwritingExtraAnswerTypeId = Value
            End Set
        End Property

	End Class
End Namespace
