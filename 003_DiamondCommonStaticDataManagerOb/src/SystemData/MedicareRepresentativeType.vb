' Represents one Medicare representative type lookup row: an integer id plus an optional Code, on
' the inherited description fields. The load override requires the id column and tolerates tables
' that lack the code column.
Imports System.Runtime.Serialization
Namespace SystemData

    ''' <summary>
    ''' Medicare Adjustment Representative Value (SVA) Codes
    ''' </summary>
    ''' <remarks>[Table(least_specialized_object = "medicarerepresentativetype_id")]</remarks>

    <Serializable()> _
    <DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class MedicareRepresentativeType
        Inherits GenericDescriptionSystemObject

        <DataMemberAttribute(Name:="MedicareRepresentativeTypeId")>
        Private m_MedicareRepresentativeTypeId As Integer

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
            ' Read before Code, so a DBNull id throws InvalidCastException before Code is touched.
            MedicareRepresentativeTypeId = CType(dr("medicarerepresentativetype_id"), Integer)
            ' When the table has no medicare_representative_code column, Code is String.Empty. A
            ' DBNull in that column also gives String.Empty through Convert.ToString.
            Code = If(dr.Table.Columns.Contains("medicare_representative_code"), Convert.ToString(dr("medicare_representative_code")), String.Empty)
        End Sub

#Region " Property Definitions "

        Public Property MedicareRepresentativeTypeId() As Integer
            Get
                Return m_MedicareRepresentativeTypeId
            End Get
            Set(ByVal value As Integer)
                m_MedicareRepresentativeTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Representative Value(RSV) Code 
        ''' </summary>
        ''' <value>1-4 char</value>
        <DataMember()> Public Property Code As String
#End Region

    End Class
End Namespace
