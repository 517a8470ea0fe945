' Represents a recipient type lookup entry, adding one integer id to the
' GenericDescriptionSystemObject members.
Namespace SystemData
	<Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class RecipientType
		Inherits GenericDescriptionSystemObject
#Region "Fields"
        ''' <summary>
        ''' The field is m_RecipientType but its data-contract name is RecipientTypeId, matching the
        ''' property; the contract name is what travels on the wire.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="RecipientTypeId")> _
        Private m_RecipientType As Integer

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
		''' A null or absent recipienttype_id throws before the id changes.
		''' </summary>
		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.RecipientTypeId = CType(dr("recipienttype_id"), Integer)
		End Sub

#End Region

        Public Property RecipientTypeId() As Integer
            Get
                Return m_RecipientType
            End Get
            Set(ByVal value As Integer)
                m_RecipientType = value
            End Set
        End Property
	End Class
End Namespace
