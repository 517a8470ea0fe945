' Holds one classification type category and adds only its id to the base class.
' LoadObjectSpecificFromDataRow reads the id from the classificationtypecategory_id column of a
' row passed in through either row constructor.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <Global.System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClassificationTypeCategory
		Inherits GenericDescriptionSystemObject
		<DataMember(Name:="ClassificationTypeCategoryId")> _
		Private m_ClassificationTypeCategoryId As Integer

        Public Sub New()
            ' NOOP
        End Sub


        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
			' CType throws InvalidCastException when the column holds DBNull. A Long or Decimal
			' value is narrowed to Integer and throws OverflowException if it falls outside the
			' Integer range.
			ClassificationTypeCategoryId = CType(dr("classificationtypecategory_id"), Integer)
		End Sub

		Public Property ClassificationTypeCategoryId() As Integer
			Get
				Return m_ClassificationTypeCategoryId
			End Get
			Set(ByVal Value As Integer)
				m_ClassificationTypeCategoryId = Value
			End Set
		End Property

    End Class

End Namespace
