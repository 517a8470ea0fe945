' Holds an EFT transaction type's id and description as a serializable static-data object. A
' DataRow or DataRowView goes to the base constructor. LoadObjectSpecificFromDataRow then reads
' efttransactiontype_id and dscr into the two fields behind their properties, and the DataMember
' names set their serialized form.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LoadEFTTransactionType
        Inherits GenericDescriptionSystemObject

#Region " Private Members "
        <DataMember(Name:="EftTransactionTypeId")> Private m_EftTransactionTypeId As Integer
        <DataMember(Name:="EftTransactionTypeDescription")> Private m_EftTransactionTypeDescription As String
#End Region

#Region " Interface "
        Public Sub New()
        End Sub

#Region "Constructors by DataRowView/DataRow"
        ''' <summary>
        ''' Passes the view's Row, so it behaves as the DataRow overload does.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' Loads object values from DataRow
        ''' </summary>
        ''' <param name="dr"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' efttransactiontype_id converts implicitly and throws on DBNull. dscr goes through
            ' ToString and becomes empty on DBNull.
            Me.EftTransactionTypeId = dr.Item("efttransactiontype_id")
            Me.EftTransactionTypeDescription = dr.Item("dscr").ToString
        End Sub

#Region " Public Properties "

        Public Property EftTransactionTypeId() As Integer
            Get
                Return m_EftTransactionTypeId
            End Get
            Set(ByVal Value As Integer)
                m_EftTransactionTypeId = Value
            End Set
        End Property

        Public Property EftTransactionTypeDescription() As String
            Get
                Return m_EftTransactionTypeDescription
            End Get
            Set(ByVal Value As String)
                m_EftTransactionTypeDescription = Value
            End Set
        End Property

#End Region

#End Region
    End Class
End Namespace
