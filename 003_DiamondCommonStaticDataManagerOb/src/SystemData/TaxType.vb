' Maps one tax type row to a serializable object that adds an id, a code and a country id to the
' table-order description base. The DataRowView constructor passes drv.Row on, so both row
' constructors follow the same base path, and the override reads the three extra columns.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TaxType
        Inherits GenericTableOrderDescriptionSystemObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            TaxTypeId = CType(dr("taxtype_id"), Integer)
            ' ToString on DBNull yields an empty string, so a missing code loads as empty instead
            ' of failing, unlike the two integer casts beside it.
            Code = dr("code").ToString
            ' A DBNull or non-numeric country_id throws here, after TaxTypeId and Code are already
            ' set.
            CountryId = CType(dr("country_id"), Integer)
        End Sub

        <DataMember(Name:="TaxTypeId")> Private m_TaxTypeId As Integer
        Public Property TaxTypeId() As Integer
            Get
                Return m_TaxTypeId
            End Get
            Set(ByVal value As Integer)
                m_TaxTypeId = value
            End Set
        End Property

        <DataMember(Name:="Code")> Private m_Code As String
        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                m_Code = value
            End Set
        End Property

        <DataMember(Name:="CountryId")> Private m_CountryId As Integer
        Public Property CountryId() As Integer
            Get
                Return m_CountryId
            End Get
            Set(ByVal value As Integer)
                m_CountryId = value
            End Set
        End Property

    End Class
End Namespace
