' Represents a recoupment type lookup entry, adding one integer id to the
' GenericDescriptionSystemObject members.
Namespace SystemData
    <Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class RecoupmentType
        Inherits GenericDescriptionSystemObject

#Region "Fields"
        <System.Runtime.Serialization.DataMember(Name:="RecoupmentTypeId")> _
        Private m_RecoupmentTypeId As Integer

#End Region

#Region "Constructors"
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Unwraps the view so both row constructors share one path to the base.
		''' </summary>
		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv.Row)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub
#End Region

#Region "Public Methods"

		''' <summary>
		''' CInt converts numeric values and numeric strings, rounding fractions to even (2.5 gives
		''' 2); a database null throws InvalidCastException.
		''' </summary>
		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            RecoupmentTypeId = CInt(dr("recoupmenttype_id"))
		End Sub

#End Region

#Region "Properties"
        Public Property RecoupmentTypeId() As Integer
            Get
                Return m_RecoupmentTypeId
            End Get
            Set(ByVal value As Integer)
                m_RecoupmentTypeId = value
            End Set
        End Property
#End Region
    End Class
End Namespace
