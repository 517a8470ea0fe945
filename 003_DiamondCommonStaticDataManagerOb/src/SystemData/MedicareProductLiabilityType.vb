' Represents one Medicare product liability type lookup row with an integer id and an optional
' Code over the inherited description fields. The load override requires the id column but reads
' the code only when the row's table has that column.
Imports System.Runtime.Serialization
Namespace SystemData


    ''' <remarks>[Table(least_specialized_object = "medicareproductliabilitytype_id")]</remarks>

    <Serializable()> _
    <DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class MedicareProductLiabilityType
        Inherits GenericDescriptionSystemObject

        <DataMemberAttribute(Name:="MedicareProductLiabilityTypeId")>
        Private m_MedicareProductLiabilityTypeId As Integer

#Region " Constructors "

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

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            MedicareProductLiabilityTypeId = CType(dr("medicareproductliabilitytype_id"), Integer)
            ' Columns.Contains guards against tables without the code column, giving String.Empty
            ' instead of an ArgumentException. When the column exists, Convert.ToString also turns
            ' DBNull into an empty string, so Code is never Nothing after a row load.
            Code = If(dr.Table.Columns.Contains("medicare_product_liability_code"), Convert.ToString(dr("medicare_product_liability_code")), String.Empty)
        End Sub

#Region " Property Definitions "

        Public Property MedicareProductLiabilityTypeId() As Integer
            Get
                Return m_MedicareProductLiabilityTypeId
            End Get
            Set(ByVal value As Integer)
                m_MedicareProductLiabilityTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' An auto-property whose hidden backing field holds the value; with the parameterless
        ''' constructor it stays Nothing.
        ''' </summary>
        <DataMember()> Public Property Code As String

#End Region

    End Class
End Namespace
