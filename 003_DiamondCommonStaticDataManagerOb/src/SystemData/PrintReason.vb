' Represents a print reason lookup entry: one integer id read from a data row on top of the
' GenericDescriptionSystemObject members, serialized under the contract name PrintReasonId.
Namespace SystemData
	<Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PrintReason
		Inherits GenericDescriptionSystemObject

#Region "Fields"
        <System.Runtime.Serialization.DataMember(Name:="PrintReasonId")> _
        Private m_PrintReasonId As Integer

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
        ''' Fills only the id; the row must carry printreason_id with a non-null value or the read
        ''' throws before the property changes.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.PrintReasonId = CType(dr("printreason_id"), Integer)

		End Sub

#End Region

        Public Property PrintReasonId() As Integer
            Get
                Return m_PrintReasonId
            End Get
            Set(ByVal value As Integer)
                m_PrintReasonId = value
            End Set
        End Property
    End Class

End Namespace
