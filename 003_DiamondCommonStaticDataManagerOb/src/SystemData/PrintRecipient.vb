' Represents a print recipient lookup entry, reading both its id and its description text from one
' data row.
Namespace SystemData
	<Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PrintRecipient
		Inherits GenericDescriptionSystemObject
#Region "Fields"
        <System.Runtime.Serialization.DataMember(Name:="PrintRecipientId")> _
        Private m_PrintRecipientId As Integer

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
		''' Sets the inherited Description from printrecipient_dscr, which no other type in these
		''' files does.
		''' </summary>
		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            PrintRecipientId = CType(dr("printrecipient_id"), Integer)
            ' ToString does not throw on a database null, so a null description is tolerated while
            ' a null id throws.
            Description = dr("printrecipient_dscr").ToString()
		End Sub

#End Region

        Public Property PrintRecipientId() As Integer
            Get
                Return m_PrintRecipientId
            End Get
            Set(ByVal value As Integer)
                m_PrintRecipientId = value
            End Set
        End Property

	End Class
End Namespace
