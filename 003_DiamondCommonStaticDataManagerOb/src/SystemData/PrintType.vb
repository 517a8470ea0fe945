' Represents a print type lookup entry, adding one integer id to the
' GenericDescriptionSystemObject members and serializing it as PrintTypeId.
Namespace SystemData
	<Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PrintType
		Inherits GenericDescriptionSystemObject

#Region "Fields"
        <System.Runtime.Serialization.DataMember(Name:="PrintTypeId")> _
        Private m_PrintTypeId As Integer
#End Region

#Region "Constructors"
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Uses the view's underlying row, so it reads the same columns as the DataRow overload.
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
        ''' printtype_id must be present and non-null, or the conversion throws.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.PrintTypeId = CType(dr("printtype_id"), Integer)
		End Sub

#End Region

        Public Property PrintTypeId() As Integer
            Get
                Return m_PrintTypeId
            End Get
            Set(ByVal value As Integer)
                m_PrintTypeId = value
            End Set
        End Property
	End Class

End Namespace
