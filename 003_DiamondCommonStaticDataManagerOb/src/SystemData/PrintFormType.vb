' Represents a print form type lookup entry, adding one integer id, serialized as PrintFormTypeId,
' to the members of GenericDescriptionSystemObject.
Namespace SystemData
	<Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PrintFormType
		Inherits GenericDescriptionSystemObject

#Region "Fields"
        <System.Runtime.Serialization.DataMember(Name:="PrintFormTypeId")> _
        Private m_PrintFormTypeId As Integer

#End Region

#Region "Constructors"
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv.Row)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub
#End Region

#Region "Public Methods"

        ''' <summary>
        ''' CType accepts any value convertible to Integer, such as a boxed Int16 or the string
        ''' "12", but throws InvalidCastException on a database null and ArgumentException if
        ''' printformtype_id is absent.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.PrintFormTypeId = CType(dr("printformtype_id"), Integer)

		End Sub

#End Region

        Public Property PrintFormTypeId() As Integer
            Get
                Return m_PrintFormTypeId
            End Get
            Set(ByVal value As Integer)
                m_PrintFormTypeId = value
            End Set
        End Property
    End Class

End Namespace
