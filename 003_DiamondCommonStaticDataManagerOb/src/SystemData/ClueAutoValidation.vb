' Holds one ClueAutoValidation record, which adds only an integer id to the base class. The row
' constructors forward the DataRow to the base class, and the override reads the id from the
' cluevalidation_id column.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <Global.System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClueAutoValidation
		Inherits GenericDescriptionSystemObject
		<DataMember(Name:="ClueAutoValidationId")> _
		Private m_ClueAutoValidationId As Integer

        Public Sub New()
            ' NOOP
        End Sub


        Public Sub New(ByVal drv As DataRowView)
            ' Call the parent class
            MyBase.New(drv.Row)
        End Sub
        Public Sub New(ByVal dr As DataRow)
            ' Call the parent class
            MyBase.New(dr)
        End Sub
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
			' The column name is cluevalidation_id, not a name built from the class name, so this
			' string must change along with the table column whenever either is renamed.
			ClueAutoValidationId = CType(dr("cluevalidation_id"), Integer)
		End Sub

		Public Property ClueAutoValidationId() As Integer
			Get
				Return m_ClueAutoValidationId
			End Get
			Set(ByVal Value As Integer)
				m_ClueAutoValidationId = Value
			End Set
		End Property

    End Class

End Namespace
