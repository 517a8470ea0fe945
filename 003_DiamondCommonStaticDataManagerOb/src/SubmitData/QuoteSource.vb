' Maps one quote source row, an integer id and a description, into a data contract named
' SubmitDataQuoteSource. The DataRow and DataRowView constructors pass the row to
' SubmitDataObjectBase, and the override below reads this type's own columns.
Imports System.Runtime.Serialization

Namespace SubmitData

    <Serializable()> <DataContract(Name:="SubmitDataQuoteSource", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class QuoteSource
        Inherits SubmitDataObjectBase

#Region " Class Members "

        <DataMember(Name:="QuoteSourceId")> Private m_QuoteSourceId As Integer
        <DataMember(Name:="Description")> Private m_Description As String

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

            ' The Object value is converted implicitly, so a DBNull or non-numeric quotesource_id
            ' throws instead of giving 0, and a missing column throws ArgumentException.
            QuoteSourceId = dr("quotesource_id")
            ' ToString turns a DBNull dscr into an empty string, so Description is not Nothing
            ' after a load.
            Description = dr("dscr").ToString()

        End Sub

        Public Property QuoteSourceId() As Integer
            Get
                Return m_QuoteSourceId
            End Get
            Set(ByVal value As Integer)

                m_QuoteSourceId = value

            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)

                m_Description = value

            End Set
        End Property

    End Class

End Namespace
