' Represents a print sort entry holding only an integer id read from a data row; unlike most
' lookups here it derives from GenericSystemObject, not a description base.
Namespace SystemData
	<Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PrintSort
		Inherits GenericSystemObject
#Region "Fields"
        <System.Runtime.Serialization.DataMember(Name:="PrintSortId")> _
        Private m_PrintSortId As Integer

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
        ''' A null or missing printsort_id throws, so PrintSortId is only set when the column holds
        ''' a convertible value.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.PrintSortId = CType(dr("printsort_id"), Integer)
		End Sub
#End Region

        Public Property PrintSortId() As Integer
            Get
                Return m_PrintSortId
            End Get
            Set(ByVal value As Integer)
                m_PrintSortId = value
            End Set
        End Property
	End Class
End Namespace
