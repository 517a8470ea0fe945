' Represents a quote source lookup entry: an integer id and a ShowOnSubmit flag read from a data
' row, added to the GenericDescriptionSystemObject members.
Namespace SystemData
	<Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class QuoteSource
		Inherits GenericDescriptionSystemObject

#Region "Fields"
        <System.Runtime.Serialization.DataMember(Name:="QuoteSourceId")> _
        Private m_QuoteSourceId As Integer

        <System.Runtime.Serialization.DataMember(Name:="ShowOnSubmit")> _
        Private m_ShowOnSubmit As Boolean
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

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            Me.QuoteSourceId = CType(dr("quotesource_id"), Integer)
            ' Convert.ToBoolean returns a bit column's Boolean as is, maps numbers to False only
            ' for 0 (so 2 gives True), parses the strings True and False case-insensitively, and
            ' throws on a database null or on a string such as 1.
            Me.ShowOnSubmit = Convert.ToBoolean(dr("show_on_submit"))
		End Sub

#End Region

        Public Property QuoteSourceId() As Integer
            Get
                Return m_QuoteSourceId
            End Get
            Set(ByVal value As Integer)
                m_QuoteSourceId = value
            End Set
        End Property

        Public Property ShowOnSubmit() As Boolean
            Get
                Return m_ShowOnSubmit
            End Get
            Set(ByVal value As Boolean)
                m_ShowOnSubmit = value
            End Set
        End Property
	End Class

End Namespace
