' Represents a claim financial category lookup row with an Integer id and two text values, reserve
' and paid, all serialized under their DataMember names. The row goes to the base constructor, and
' the override reads the three columns.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimFinancialCategory

        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="ClaimFinancialCategoryId")> _
        Private m_ClaimFinancialCategoryId As Integer

        ''' <summary>
        ''' Kept as a String, so a numeric cell such as Decimal 1.5 is stored as its text under the
        ''' current culture, for example "1.5".
        ''' </summary>
        <DataMember(Name:="Reserve")> _
        Private m_Reserve As String

        <DataMember(Name:="Paid")> _
        Private m_Paid As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ClaimFinancialCategoryId = dr("claimfinancialcategory_id")
            ' ToString turns a DBNull cell into an empty string for reserve and paid; the id, by
            ' contrast, throws InvalidCastException on DBNull.
            Reserve = dr("reserve").ToString()
            Paid = dr("paid").ToString()
        End Sub

        Public Property ClaimFinancialCategoryId() As Integer
            Get
                Return m_ClaimFinancialCategoryId
            End Get

            Set(ByVal value As Integer)
                m_ClaimFinancialCategoryId = value
            End Set
        End Property

        Public Property Reserve() As String
            Get
                Return m_Reserve
            End Get

            Set(ByVal value As String)
                m_Reserve = value
            End Set
        End Property

        Public Property Paid() As String
            Get
                Return m_Paid
            End Get

            Set(ByVal value As String)
                m_Paid = value
            End Set
        End Property

    End Class
End Namespace
