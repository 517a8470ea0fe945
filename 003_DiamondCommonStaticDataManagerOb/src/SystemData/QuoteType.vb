' Represents a quote type lookup entry, adding one integer id read from quotetype_id to the
' GenericDescriptionSystemObject members.
Namespace SystemData
	<Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class QuoteType
		Inherits GenericDescriptionSystemObject

#Region "Fields"
        <System.Runtime.Serialization.DataMember(Name:="QuoteTypeId")> _
        Private m_QuoteTypeId As Integer

#End Region

#Region "Constructors"
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Reads through drv.Row, so the view's sort or filter has no effect on what is loaded.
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
        ''' A null quotetype_id throws InvalidCastException before QuoteTypeId is set.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.QuoteTypeId = CType(dr("quotetype_id"), Integer)

		End Sub

#End Region

        Public Property QuoteTypeId() As Integer
            Get
                Return m_QuoteTypeId
            End Get
            Set(ByVal value As Integer)
                m_QuoteTypeId = value
            End Set
        End Property
	End Class

End Namespace
