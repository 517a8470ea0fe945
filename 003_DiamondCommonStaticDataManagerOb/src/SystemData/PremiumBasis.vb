' Represents a premium basis lookup entry: an id and a status id read from a data row, added to
' the members of GenericDescriptionSystemObject, both serialized under explicit data-contract
' names.
Namespace SystemData
	<Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PremiumBasis
		Inherits GenericDescriptionSystemObject

#Region "Fields"
        <System.Runtime.Serialization.DataMember(Name:="PremiumBasisId")> _
        Private m_PremiumBasisId As Integer

        <System.Runtime.Serialization.DataMember(Name:="StatusId")> _
        Private m_StatusId As Integer

#End Region

#Region "Constructors"
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Hands the view's underlying row to the base, so both row constructors take the same
		''' path.
		''' </summary>
		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv.Row)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub
#End Region

#Region "Public Methods"

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' premiumbasis_id is read first; if its conversion throws, StatusId is never assigned
            ' and keeps its previous value.
            Me.PremiumBasisId = CType(dr("premiumbasis_id"), Integer)
            Me.StatusId = CType(dr("status_id"), Integer)
		End Sub

#End Region

        Public Property PremiumBasisId() As Integer
            Get
                Return m_PremiumBasisId
            End Get
            Set(ByVal value As Integer)
                m_PremiumBasisId = value
            End Set
        End Property

        Public Property StatusId() As Integer
            Get
                Return m_StatusId
            End Get
            Set(ByVal Value As Integer)
                m_StatusId = Value
            End Set
        End Property
	End Class

End Namespace
