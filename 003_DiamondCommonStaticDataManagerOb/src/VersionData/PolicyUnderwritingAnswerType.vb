' Represents one versioned answer-type lookup row identified by a single integer, serialized under
' the data-contract name PolicyUnderwritingAnswerTypeId. Row construction defers to
' GenericVersionObject.
Imports System
Imports System.Runtime.Serialization

Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PolicyUnderwritingAnswerType
		Inherits GenericVersionObject

		<DataMember(Name:="PolicyUnderwritingAnswerTypeId")> _
		Private m_PolicyUnderwritingAnswerTypeId As Integer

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
            ' The implicit Object-to-Integer conversion accepts a numeric column of any width.
            ' DBNull throws InvalidCastException, and a value past Integer range throws
            ' OverflowException.
            PolicyUnderwritingAnswerTypeId = dr("policyunderwritinganswertype_id")
		End Sub

        Public Property PolicyUnderwritingAnswerTypeId() As Integer
            Get
                Return m_PolicyUnderwritingAnswerTypeId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyUnderwritingAnswerTypeId = Value
            End Set
        End Property

	End Class
End Namespace
