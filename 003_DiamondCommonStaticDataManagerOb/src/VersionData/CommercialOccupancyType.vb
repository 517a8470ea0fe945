' Holds one commercial occupancy type row as a serializable version object: its id, a maximum
' eligible rating value, a minimum deductible and a text rating identifier. The DataRow and
' DataRowView constructors defer to GenericVersionObject. The load override reads four columns
' using explicit Convert calls rather than implicit conversion.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class CommercialOccupancyType
        Inherits GenericVersionObject

#Region " Data Transfer Properties "
        <DataMember(Name:="CommercialOccupancyTypeId")> _
        Private m_CommercialOccupancyTypeId As Integer

        ''' <summary>
        ''' Both limits are Integer, so a fractional value in the source column cannot be kept after
        ''' loading.
        ''' </summary>
        <DataMember(Name:="MaxEligibleRatingValue")> _
        Private m_MaxEligibleRatingValue As Integer

        <DataMember(Name:="MinimumDeductible")> _
        Private m_MinimumDeductible As Integer

        <DataMember(Name:="RatingIdentifier")> _
        Private m_RatingIdentifier As String
#End Region

        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Convert.ToInt32 throws InvalidCastException on DBNull, and throws OverflowException when
        ''' the value is outside the Integer range.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            CommercialOccupancyTypeId = Convert.ToInt32(dr("commercialoccupancytype_id"))
            ' A decimal column value is rounded to the nearest integer, with halves going to the
            ' even number: 2.5 becomes 2 and 3.5 becomes 4.
            MaxEligibleRatingValue = Convert.ToInt32(dr("max_eligible_rating_value"))
            MinimumDeductible = Convert.ToInt32(dr("minimum_deductible"))
            ' Convert.ToString turns DBNull into an empty string, so a null rating identifier
            ' loads as "" instead of throwing.
            RatingIdentifier = Convert.ToString(dr("rating_identifier"))
        End Sub

        ''' <summary>
        ''' Value of the CommercialOccupancyTypeId
        ''' </summary>
        Public Property CommercialOccupancyTypeId() As Integer
            Get
                Return m_CommercialOccupancyTypeId
            End Get
            Set(ByVal Value As Integer)
                m_CommercialOccupancyTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the MaxEligibleRatingValue
        ''' </summary>
        Public Property MaxEligibleRatingValue() As Integer
            Get
                Return m_MaxEligibleRatingValue
            End Get
            Set(ByVal Value As Integer)
                m_MaxEligibleRatingValue = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the MinimumDeductible
        ''' </summary>
        Public Property MinimumDeductible() As Integer
            Get
                Return m_MinimumDeductible
            End Get
            Set(ByVal Value As Integer)
                m_MinimumDeductible = Value
            End Set
        End Property

        ''' <summary>
        ''' Value of the RatingIdentifier
        ''' </summary>
        Public Property RatingIdentifier() As String
            Get
                Return m_RatingIdentifier
            End Get
            Set(ByVal Value As String)
                m_RatingIdentifier = Value
            End Set
        End Property
    End Class
End Namespace
