' Turns a prefix lookup row into an object that adds one integer id, PrefixId, to what
' GenericTableOrderDescriptionSystemObject provides, and exposes that id to data-contract
' serialization.
Namespace SystemData
	<Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class Prefix
		Inherits GenericTableOrderDescriptionSystemObject

#Region "Fields"
        <System.Runtime.Serialization.DataMember(Name:="PrefixId")> _
        Private m_PrefixId As Integer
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
        ''' Reads only prefix_id; a missing column makes the DataRow indexer throw
        ''' ArgumentException, and a database null makes the Integer conversion throw
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.PrefixId = CType(dr("prefix_id"), Integer)
		End Sub

#End Region

        Public Property PrefixId() As Integer
            Get
                Return m_PrefixId
            End Get
            Set(ByVal value As Integer)
                m_PrefixId = value
            End Set
        End Property

	End Class

End Namespace
